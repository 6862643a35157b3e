Option Compare Text
Public Class frmLogin

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Filled once when the form loads; btnOK_Click compares the typed password against it.
    ''' </summary>
    Private strDBPassword As String
    Private dbh As New DBHelper
    Private WithEvents tmr As New Timer
    Private frmsplash1 As frmSplash

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        strDBPassword = dbh.ReadDBPW()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' A blank entry only sets an error on the password box and leaves the form open.
        If Me.txtPassword.Text = "" Then
            Me.ErrorProvider1.SetError(Me.txtPassword, "Password must be entered")
            Exit Sub
        End If

        ' String.Equals compares letter case too, which Option Compare Text would ignore.
        If Not String.Equals(Me.txtPassword.Text, strDBPassword) Then
            Me.ErrorProvider1.SetError(Me.txtPassword, "Password Invalid")
            Exit Sub
        End If

        ' The form closes first. frmMain is then created only if the splash form stored in Module1
        ' is still visible.
        Me.Close()

        If Module1.frmSplash.Visible Then
            Dim frm As New frmMain
            frm.Visible = True
        End If
    End Sub

    Private Sub txtCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCancel.Click
        Me.Close()
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control and then runs the OK handler. The KeyEventArgs
            ' is passed in as its EventArgs argument.
            Me.ProcessTabKey(True)
            btnOK_Click(sender, e)
        End If
    End Sub
End Class
