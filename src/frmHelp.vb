''' <summary>
''' Shows help topics from RTF files picked in a list, and prints the loaded text. Picking a list
''' entry maps its index to a file name, and LoadFile reads that file from the HelpFiles folder
''' under dbh.AppPath() into rtfHelp. Printing runs through PrintDocument1: BeginPrint resets
''' checkPrint to zero, then each PrintPage passes it to rtfHelp.Print and keeps the returned
''' offset, asking for another page while that offset is below the text length.
''' </summary>
Public Class frmHelp
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    'VARIABLES
    Dim dbh As New DBHelper
    ''' <summary>
    ''' Character offset where the next printed page starts; it is reset for each print job, so a
    ''' second job starts again from the top.
    ''' </summary>
    Dim checkPrint As Integer

#Region " Form Events & Functions "

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmHelp_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If IsNothing(Me.PrintPreviewDialog1) = False Then
            Me.PrintPreviewDialog1.Close()
            Me.PrintPreviewDialog1 = Nothing
        End If

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        checkPrint = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' For example, with 5000 characters of text, a first call that returns 2100 leads to
        ' another page, which starts at offset 2100.
        checkPrint = rtfHelp.Print(checkPrint, rtfHelp.TextLength, e)
        'Check for more pages
        If checkPrint < rtfHelp.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Me.PrintDialog1.ShowDialog = DialogResult.OK Then
            Me.PrintDocument1.Print()
        End If
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click

        Me.Close()

    End Sub

    Private Sub lstFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFiles.SelectedIndexChanged
        ' Any index other than 0 to 7 loads nothing and leaves the current text shown.
        Select Case lstFiles.SelectedIndex
            Case 0
                LoadFile("PayrollHelp_CompanySetup.rtf")
            Case 1
                LoadFile("PayrollHelp_EmployeeSetup.rtf")
            Case 2
                LoadFile("PayrollHelp_PayrollEntry.rtf")
            Case 3
                LoadFile("PayrollHelp_History.rtf")
            Case 4
                LoadFile("PayrollHelp_PrintChecks.rtf")
            Case 5
                LoadFile("PayrollHelp_Reports.rtf")
            Case 6
                LoadFile("PayrollHelp_Password.rtf")
            Case 7
                LoadFile("PayrollHelp_Managing.rtf")
            Case 8

        End Select
    End Sub

    Private Sub LoadFile(ByVal strFilename)
        Dim strFile As String
        ' The path is joined by plain concatenation, so the file name must not begin with a
        ' backslash.
        strFile = dbh.AppPath() & "\HelpFiles\" & strFilename
        rtfHelp.Clear()
        rtfHelp.LoadFile(strFile)
    End Sub

#End Region

End Class
