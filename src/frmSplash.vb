Option Compare Text
Imports System.IO
<System.ComponentModel.LicenseProvider(GetType(LicWindowsFileLicenseProvider))> Public Class frmSplash

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The license check runs before InitializeComponent. `End` stops the whole process if no valid
    ''' license is found. blnTrial is set here, and tmr_Tick reads it to choose the startup path.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If blnBuildTrialVersion Then
            blnTrial = True
            ' LicenseManager.Validate uses the LicenseProvider attribute on this class and keeps
            ' the returned License in lic. It throws if validation fails.
            lic = System.ComponentModel.LicenseManager.Validate(GetType(frmSplash), Me)
            If Not System.ComponentModel.LicenseManager.IsValid(GetType(frmLicenseTrial)) Then
                End
            End If
        Else
            blnTrial = False
            If Not System.ComponentModel.LicenseManager.IsValid(GetType(frmLicense)) Then
                End
            End If
        End If

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private strDBPassword As String
    Private dbh As New DBHelper
    Private FH As New FileHelper
    Private WithEvents tmr As New System.Windows.Forms.Timer
    Private strSourceName As String
    ''' <summary>
    ''' This initializer runs before the rest of the constructor body, so it decides both the
    ''' license branch in New and the menu disabling in Load.
    ''' </summary>
    Private blnBuildTrialVersion As Boolean = True
    Private lic As System.ComponentModel.License = Nothing

    ''' <summary>
    ''' Runs the splash as the application's main form, so closing it ends the message loop.
    ''' </summary>
    Shared Sub Main()
        Application.Run(New frmSplash)
    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers this instance in Module1 so frmLogin can check whether it is still visible.
        Module1.frmSplash = Me
        If blnBuildTrialVersion Then
            mnuNew.Enabled = False
            mnuOpen.Enabled = False
            mnuRename.Enabled = False
            mnuDelete.Enabled = False
            mnuImportTaxTables.Enabled = False
        End If
        Me.lblMessage.Text = "Welcome to DorneVia." & ControlChars.CrLf & _
        "Please used the File menu to create a new payroll file or select an existing file."
        Me.lblMessage.Visible = False

        ' The one-second timer lets the form appear before any startup file checks or dialogs run.
        tmr.Interval = 1000
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmr.Tick

        ' The timer is stopped first so the startup logic runs only once.
        tmr.Stop()

        Select Case blnTrial
            Case False
                ' In the full version, a missing settings file or a stored payroll path that no
                ' longer exists leaves the welcome message visible. The user then works from the
                ' File menu.
                If Dir((dbh.AppPath() & "\ProgramDataBase\UserSettings.xml")) = "" Then
                    Me.lblMessage.Visible = True
                Else
                    Me.strSourceName = FH.ReadPayrollDBPath()
                    If Not Dir(Me.strSourceName) = "" Then
                        strPath = Me.strSourceName
                        LoginToPayrollDatabase()
                    Else
                        Me.lblMessage.Visible = True
                    End If
                End If
            Case True
                ' The trial version always uses the fixed path from DBHelper. If that file is
                ' missing, the program shows a message and ends.
                strSourceName = dbh.TrialPayrollPathandName
                strPath = strSourceName
                If Dir(strSourceName) = "" Then
                    MsgBox("Unable to find valid Payroll database")
                    End
                Else
                    LoginToPayrollDatabase()
                End If

        End Select
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        If FH.SelectPayrollFileToOpen Then
            LoginToPayrollDatabase()
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If FH.CreateNewPayrollFile Then
            LoginToPayrollDatabase()
        End If
    End Sub

    Private Sub mnuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRename.Click
        Dim frm As New frmDelFile
        ' Rename and delete share frmDelFile. Setting blnRename before ShowDialog selects rename
        ' mode.
        frm.blnRename = True
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Dim frm As New frmDelFile
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub mnuImportTaxTables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportTaxTables.Click
        FH.ImportTaxtableFile()
    End Sub

    Private Sub mnuExitProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitProgram.Click
        ' `End` terminates the process even if other forms are still open.
        Me.Close()
        End
    End Sub

    ''' <summary>
    ''' Tax tables must exist before any login. When that check fails, a message is shown and
    ''' nothing else happens.
    ''' </summary>
    Private Sub LoginToPayrollDatabase()

        If Not dbh.TaxTablesFound Then
            MsgBox("Tax tables for this program could not be found.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' If ReadDBPW returns Nothing, neither form opens and the message label stays as it was.
        ' Otherwise a stored password leads to the modal frmLogin; without one, frmMain opens
        ' directly.
        If Not IsNothing(dbh.ReadDBPW) Then
            strDBPassword = dbh.ReadDBPW
            If Not strDBPassword = "" Then
                Dim frm As New frmLogin
                frm.ShowDialog()
                frm.Dispose()

            Else
                Dim frm As New frmMain
                frm.Show()
            End If
            Me.lblMessage.Visible = False
        End If
    End Sub
End Class
