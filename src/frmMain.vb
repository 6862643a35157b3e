' Main menu window for the payroll program. On load it disables the file-management menu items
' when blnTrial is set, and it shows a warning if the stored tax-table year is older than the
' current year. Each toolbar button opens a modal form with a wait cursor around ShowDialog, and
' most menu items forward to the matching button handler so both paths behave the same. Opening or
' creating a payroll file through FH is followed by a password check and a title refresh. Closing
' compacts the database through dbh and then ends the process.
Option Compare Text

Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared by load, the title refresh, closing, exit and the login check, so they all work
    ''' against the same payroll database helper.
    ''' </summary>
    Private dbh As New DBHelper
    Private FH As New FileHelper
    Private WithEvents tmr As New Timer
    Private blnLoad As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When blnTrial is set, the items that create, open, back up, rename or delete payroll
        ' files or import tax tables are disabled. The menus that only open forms stay enabled.
        If blnTrial Then
            mnuNew.Enabled = False
            mnuBackup.Enabled = False
            mnuOpen.Enabled = False
            mnuImportTaxTables.Enabled = False
            mnuRename.Enabled = False
            mnuDelete.Enabled = False
        End If
        Module1.frmSplash.Hide()

        'check for updated tax table values
        Dim dbyear As Integer = dbh.ReadTaxTabledbYear()
        Dim strWarning As String
        ' The label is hidden first so it only appears when the check below finds outdated tables.
        lblWarning.Visible = False
        ' Example: if the stored year is one less than Year(Now), the label shows both years. An
        ' equal or later year leaves it hidden.
        If dbyear < Year(Now) Then
            strWarning = "Warning: This program contains tax tables from the year " & dbyear.ToString & ". " & _
                        "Tax witholding calculations may not be accurate for the current " & Year(Now) & " tax year."
            lblWarning.Text = strWarning
            lblWarning.Visible = True
        End If

    End Sub

    Private Sub frmMain_Activate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time the window regains focus, so the title picks up a file changed
        ' through a dialog. The file name and extension are joined with a dot.
        Text = "Current Payroll File: " & dbh.PayrollFileName + "." + dbh.DBExtension
    End Sub

    Private Sub frmMain_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) _
                    Handles MyBase.Closing
        ' The database is compacted on every close path. End then terminates the whole application
        ' at once, so nothing after this handler runs.
        dbh.CompactPayrollDB()
        End
    End Sub


    Private Sub btnEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployee.Click
        Dim iResult As Integer
        Dim msg As String
        ' A zero or negative count asks first, and only Yes opens frmEmployee. No or Cancel do
        ' nothing. With existing employees, the form opens directly.
        If dbh.GetEmployeeCount() <= 0 Then
            msg = "There is no employee data at this time."
            msg += vbCrLf + "Would you like to add an employee now?"
            iResult = MsgBox(msg, MsgBoxStyle.YesNoCancel)
            If iResult = MsgBoxResult.Yes Then
                Dim frm As New frmEmployee
                ' ShowDialog blocks until the dialog is dismissed, so the arrow cursor is restored
                ' only after the user closes the form.
                Cursor = Cursors.WaitCursor
                frm.ShowDialog()
                Cursor = Cursors.Arrow
            End If
        Else
            Dim frm As New frmEmployee
            Cursor = Cursors.WaitCursor
            frm.ShowDialog()
            Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub btnCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompany.Click
        Dim frm As New frmCompany
        Cursor = Cursors.WaitCursor
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnPayroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayroll.Click
        ' An empty pay period description is taken to mean company setup has not been saved, so
        ' payroll is refused until it is.
        If dbh.ReadPayPeriodDesc() = "" Then
            MsgBox("Company setup information must be completed before payroll processing can begin.")
            Exit Sub
        End If
        Dim frm As New frmPayroll
        Cursor = Cursors.WaitCursor
        ' blnEdit is cleared before the dialog opens, so frmPayroll is shown with its edit flag
        ' off.
        frm.blnEdit = False
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistory.Click
        Dim frm As New frmHistory
        Cursor = Cursors.WaitCursor
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnChecks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChecks.Click
        Dim frm As New frmPrintCheck
        Cursor = Cursors.WaitCursor
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim frm As New frmHelp
        Cursor = Cursors.WaitCursor
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnPayrollRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPayrollRpt.Click
        Dim frm As New formreport
        Cursor = Cursors.WaitCursor
        ' The report is chosen only by this name string. The name is assigned before ShowDialog so
        ' it is in place when the modal form opens. The other report buttons differ only in this
        ' value.
        frm.mstrRptname = "QuarterlyTaxRpt"
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDeductionRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeductionRpt.Click
        Dim frm As New formreport
        Cursor = Cursors.WaitCursor
        frm.mstrRptname = "DeductionsRpt"
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnW2Rpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnW2Rpt.Click
        Dim frm As New formreport
        Cursor = Cursors.WaitCursor
        frm.mstrRptname = "W2SummaryRpt"
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnWageRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWageRpt.Click
        Dim frm As New formreport
        Cursor = Cursors.WaitCursor
        frm.mstrRptname = "WagesRpt"
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnEmployeeRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployeeRpt.Click
        Dim frm As New formreport
        Cursor = Cursors.WaitCursor
        frm.mstrRptname = "EmployeeRpt"
        frm.ShowDialog()
        Cursor = Cursors.Arrow
    End Sub

    Private Sub BtnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnd.Click
        ' Close runs frmMain_Closing, which compacts the database and calls End itself.
        Me.Close()
        End
    End Sub

    'related menu event handlers
    Private Sub mnuCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompany.Click
        btnCompany_Click(sender, e)
    End Sub

    Private Sub mnuEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployee.Click
        ' Goes through the same empty-employee prompt as the button.
        btnEmployee_Click(sender, e)
    End Sub

    Private Sub mnuInputs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInputs.Click
        btnPayroll_Click(sender, e)
    End Sub

    Private Sub mnuHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistory.Click
        btnHistory_Click(sender, e)
    End Sub

    Private Sub mnuChecks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChecks.Click
        btnChecks_Click(sender, e)
    End Sub

    Private Sub mnuQuartelyRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuartelyRpt.Click
        btnPayrollRpt_Click(sender, e)
    End Sub

    Private Sub mnuW2Rpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuW2Rpt.Click
        btnW2Rpt_Click(sender, e)
    End Sub

    Private Sub mnuWageRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWageRpt.Click
        btnWageRpt_Click(sender, e)
    End Sub

    Private Sub mnuDeductionRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeductionRpt.Click
        btnDeductionRpt_Click(sender, e)
    End Sub

    Private Sub mnuEmployeeRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployeeRpt.Click
        btnEmployeeRpt_Click(sender, e)
    End Sub

    Private Sub mnuHelpfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpfile.Click
        btnHelp_Click(sender, e)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' About and password setup open without the wait cursor that the toolbar forms use.
        Dim frm As New frmAbout
        frm.ShowDialog()
    End Sub

    Private Sub mnuPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPassword.Click
        Dim frm As New frmLoginSetup
        frm.ShowDialog()
    End Sub

    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        FH.CreateBackupPayrollFile()
    End Sub

    Private Sub mnuImportTaxTables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportTaxTables.Click
        FH.ImportTaxtableFile()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' The login check and title update run only when a file was actually chosen.
        ' frmMain_Activate is called directly because the window stays active and Activated would
        ' not fire again.
        If FH.SelectPayrollFileToOpen() Then
            LoginToPayrollDatabase()
            frmMain_Activate(sender, e)
        End If
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        If FH.CreateNewPayrollFile() Then
            ' Same sequence as opening a file: a new file may carry a password, so the login check
            ' runs before the title shows the new name.
            LoginToPayrollDatabase()
            frmMain_Activate(sender, e)
        End If
    End Sub

    Private Sub mnuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRename.Click
        Dim frm As New frmDelFile
        ' Setting blnRename switches frmDelFile to renaming. The delete item below leaves it
        ' unset.
        frm.blnRename = True
        frm.ShowDialog()
    End Sub


    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Dim frm As New frmDelFile
        frm.ShowDialog()
    End Sub

    Private Sub mnuExitProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitProgram.Click
        ' Compacts and then calls Close, which raises Closing, where the compaction runs again
        ' before End.
        dbh.CompactPayrollDB()
        Me.Close()
    End Sub

    Private Sub LoginToPayrollDatabase()
        Dim strPassword As String
        ' ReadDBPW is read once to test for Nothing and again for the value. When it returns
        ' Nothing, no prompt or repaint happens. A non-empty password shows the modal frmLogin,
        ' and an empty one only repaints the main window.
        If Not IsNothing(dbh.ReadDBPW()) Then
            strPassword = dbh.ReadDBPW
            If strPassword <> "" Then
                Dim frm As New frmLogin
                frm.ShowDialog()
            Else
                Refresh()
            End If
        End If
    End Sub
End Class
