' The program behind its licence check: the main window, the password and the login, About, and
' the payroll files (new, open, backup, rename, delete, tax tables import, and closing).
Public Class MainTests
    Inherits PayrollFileTest

    ''' <summary>
    ''' The folder of user payroll files, and the name under which an import keeps the old tax
    ''' tables, stamped with today in MMddyyyy.
    ''' </summary>
    Private ReadOnly Folder As String = dbh.AppPath & "\UserDataBase\"
    Private ReadOnly TaxTablesBackup As String = dbh.AppPath & "\ProgramDataBase\TaxTables_" & Format(Now, "MMddyyyy") & ".mde"

    ''' <summary>
    ''' Removes every file these tests may create. Dir returns an empty string for a missing file,
    ''' so Kill only runs on files that exist.
    ''' </summary>
    Public Overrides Sub Dispose()
        MyBase.Dispose()
        For Each strFile As String In {Folder & "Acme.mde", Folder & "Acme_Backup.mde", Folder & "Payroll.mde", Folder & "Closing.mde", TaxTablesBackup}
            If Dir(strFile) <> "" Then Kill(strFile)
        Next
    End Sub

    ' The main window, shown and activated as the program shows it.
    Private Shared Function OpenMain() As frmMain
        Dim frm As New frmMain
        frm.Show()
        ' Raise runs the form's OnActivated, so whatever the window does on activation has
        ' happened before the test reads it.
        Raise(frm, "OnActivated")
        Return frm
    End Function

    ''' <summary>
    ''' Reads the whole Employee table of any payroll file, not only the current one.
    ''' </summary>
    Private Function Employees(ByVal strFile As String) As DataTable
        Employees = New DataTable
        dbh.GetTable(Employees, "SELECT * FROM Employee", dbh(strFile))
    End Function

    <Fact>
    Public Sub MainWindowShowsTheFileAndWarnsOfOldTaxTables()
        ' Keeps the tax tables' year so the Finally can put it back for the tests that follow.
        Dim intYear As Integer = dbh.ReadTaxTabledbYear()
        Try
            DBHelper.DBExecuteNonQuery("UPDATE IncomeTaxRatesWeekly SET [Year] = " & Year(Now), dbh.strCnnTaxtable)
            Dim frm As frmMain = OpenMain()
            Assert.Equal("Current Payroll File: Test.mde", frm.Text)
            Assert.False(frm.lblWarning.Visible)
            ' Moving the tables one year back makes the next opened window show the warning naming
            ' that year.
            DBHelper.DBExecuteNonQuery("UPDATE IncomeTaxRatesWeekly SET [Year] = " & Year(Now) - 1, dbh.strCnnTaxtable)
            frm = OpenMain()
            Assert.True(frm.lblWarning.Visible)
            Assert.Contains("tax tables from the year " & Year(Now) - 1, frm.lblWarning.Text)
        Finally
            DBHelper.DBExecuteNonQuery("UPDATE IncomeTaxRatesWeekly SET [Year] = " & intYear, dbh.strCnnTaxtable)
        End Try
    End Sub

    <Fact>
    Public Sub TrialBuildLeavesOnlyExit()
        ' blnTrial is shared state, so the Finally always clears it again.
        Module1.blnTrial = True
        Try
            Dim frm As frmMain = OpenMain()
            ' In a trial, only Exit is left enabled among the file menu items.
            Assert.Equal({False, False, False, False, False, False, True},
                         {frm.mnuNew.Enabled, frm.mnuOpen.Enabled, frm.mnuBackup.Enabled, frm.mnuRename.Enabled, frm.mnuDelete.Enabled, frm.mnuImportTaxTables.Enabled, frm.mnuExitProgram.Enabled})
        Finally
            Module1.blnTrial = False
        End Try
    End Sub

    <Fact>
    Public Sub ScreensOpenFromTheMainWindow()
        Dim frm As frmMain = OpenMain()
        frm.btnPayroll.PerformClick()
        ' Payroll is refused until the company setup is complete.
        Assert.Contains("Company setup information must be completed", Messages.Single())
        OnDialog(Of formreport)(Sub(dlg)
                                    Assert.IsType(Of crptW2Summary)(dlg.CrystalReportViewer1.ReportSource)
                                    dlg.Close()
                                End Sub)
        frm.mnuW2Rpt.PerformClick()
        Check()
        OnDialog(Of frmAbout)(Sub(dlg)
                                  Assert.Equal("Payroll 2005 version 1.0", dlg.lblProgram.Text)
                                  Assert.Equal("TaxDB version 2026.1 ,  UserDB version 1.0", dlg.lblDBVersion.Text)
                                  dlg.btnOk.PerformClick()
                              End Sub)
        frm.mnuAbout.PerformClick()
        Check()
    End Sub

    <Fact>
    Public Sub PasswordSetIsAskedForAtLogin()
        ' Sets a first password, so the current-password box is hidden, then needs it to open a
        ' file.
        Dim frm As frmMain = OpenMain()
        OnDialog(Of frmLoginSetup)(Sub(dlg)
                                       Assert.False(dlg.txtPassword.Visible)
                                       dlg.txtPassword1.Text = "Secret"
                                       dlg.txtPassword2.Text = "Secret"
                                       dlg.btnOK.PerformClick()
                                   End Sub)
        frm.mnuPassword.PerformClick()
        Check()
        Assert.Equal("Your password has been changed.", Messages.Single())
        Assert.Equal("Secret", dbh.ReadDBPW())

        ' The password differs from the one stored in letter case only.
        OnDialog(Of frmLogin)(Sub(dlg)
                                  dlg.txtPassword.Text = "secret"
                                  dlg.btnOK.PerformClick()
                                  ' Passwords are compared case-sensitively, so a difference in
                                  ' case alone is refused.
                                  Assert.Equal("Password Invalid", dlg.ErrorProvider1.GetError(dlg.txtPassword))
                                  dlg.txtPassword.Text = "Secret"
                                  dlg.btnOK.PerformClick()
                              End Sub)
        ' Opening the file prompts for the login that the handler above answers.
        FileNames.Enqueue(PayrollFile)
        frm.mnuOpen.PerformClick()
        Check()

        ' A wrong current password, then a new one that does not verify, each wrong by case alone,
        ' are marked and refused, and the dialog stays open (it is not closed) until a right entry
        ' changes the password.
        OnDialog(Of frmLoginSetup)(Sub(dlg)
                                       ' blnClosed records whether the dialog closed during the
                                       ' wrong entries.
                                       Dim blnClosed As Boolean
                                       AddHandler dlg.FormClosed, Sub() blnClosed = True
                                       dlg.txtPassword.Text = "secret"
                                       dlg.txtPassword1.Text = "New"
                                       dlg.txtPassword2.Text = "New"
                                       dlg.btnOK.PerformClick()
                                       Assert.Equal("Password Incorrect", dlg.ErrorProvider1.GetError(dlg.txtPassword))
                                       dlg.txtPassword.Text = "Secret"
                                       dlg.txtPassword2.Text = "new"
                                       dlg.btnOK.PerformClick()
                                       Assert.Equal("Password don't match", dlg.ErrorProvider1.GetError(dlg.txtPassword2))
                                       Assert.False(blnClosed)
                                       dlg.txtPassword2.Text = "New"
                                       dlg.btnOK.PerformClick()
                                       Assert.Equal(DialogResult.OK, dlg.DialogResult)
                                   End Sub)
        frm.mnuPassword.PerformClick()
        Check()
        Assert.Equal("New", dbh.ReadDBPW())
    End Sub

    ' The names are typed as the user types them, into the folder the dialog opens at.
    <Fact>
    Public Sub PayrollFilesAreMadeOpenedBackedUpRenamedAndDeleted()
        ' A name typed without an extension becomes a .mde file that is made current at user
        ' database version 1.0. The backup copies the employee added after it was made.
        Dim frm As frmMain = OpenMain()
        FileNames.Enqueue("Acme")
        frm.mnuNew.PerformClick()
        Assert.Equal("Current Payroll File: Acme.mde", frm.Text)
        Assert.Equal("1.0", dbh.ReadUserdbVersion())
        Exec("INSERT INTO Employee (SSN, LName) VALUES ('111-11-1111', 'Adams')")
        FileNames.Enqueue("Acme_Backup")
        frm.mnuBackup.PerformClick()
        Assert.Equal("Adams", Employees(Folder & "Acme_Backup.mde").Rows(0)("LName"))

        ' Opening the file by name makes it current again.
        FileNames.Enqueue("Test.mde")
        frm.mnuOpen.PerformClick()
        Assert.Equal("Current Payroll File: Test.mde", frm.Text)
        OnDialog(Of frmDelFile)(Sub(dlg)
                                    ' up to the program's folder and back into its payroll files
                                    For Each strFolder As String In {dbh.AppPath, "UserDataBase"}
                                        ' Selects the directory entry ending with each name and
                                        ' double-clicks it: first the program folder, then its
                                        ' payroll files folder.
                                        dlg.dirList.SelectedItem = dlg.dirList.Items.Cast(Of String).First(Function(f) f.EndsWith(strFolder))
                                        Raise(dlg.dirList, "OnDoubleClick")
                                    Next
                                    ' The open file can't be deleted.
                                    dlg.filList.SelectedItem = "Test.mde"
                                    dlg.btnDelFile.PerformClick()
                                    Assert.Equal("This file is currently in use. It cannot be deleted.", Messages.Last)
                                    ' A name typed as a pattern names no file.
                                    dlg.txtfile.Text = "Acme*.mde"
                                    Answers.Enqueue(DialogResult.Yes)
                                    dlg.btnDelFile.PerformClick()
                                    ' The file that the pattern seems to cover still exists after
                                    ' the Yes.
                                    Assert.Equal("Acme.mde", Dir(Folder & "Acme.mde"))
                                    dlg.filList.SelectedItem = "Acme_Backup.mde"
                                    Answers.Enqueue(DialogResult.Yes)
                                    dlg.btnDelFile.PerformClick()
                                End Sub)
        frm.mnuDelete.PerformClick()
        Check()
        Assert.Equal("File Acme_Backup.mde was deleted.", Messages.Last)
        Assert.Equal("", Dir(Folder & "Acme_Backup.mde"))
        ' The current file survives every delete in the dialog.
        Assert.Equal("Test.mde", Dir(PayrollFile))

        OnDialog(Of frmDelFile)(Sub(dlg)
                                    ' The list holds the folder's payroll files, so the deleted
                                    ' backup is gone from it.
                                    Assert.Equal({"Acme.mde", "PayrollTrial.mde", "Test.mde"}, dlg.filList.Items.Cast(Of String))
                                    dlg.filList.SelectedItem = "Acme.mde"
                                    Assert.Equal("Acme", dlg.txtfile.Text)
                                    dlg.txtRename.Text = "Payroll"
                                    dlg.btnRename.PerformClick()
                                End Sub)
        frm.mnuRename.PerformClick()
        Check()
        Assert.Equal("File rename was successful.", Messages.Last)
        Assert.Equal("", Dir(Folder & "Acme.mde"))
        ' Renaming a file that isn't open leaves strPath on the current file, and the renamed file
        ' keeps its data.
        Assert.Equal(Folder & "Test.mde", strPath)
        Assert.Equal("Adams", Employees(Folder & "Payroll.mde").Rows(0)("LName"))
    End Sub

    <Fact>
    Public Sub TaxTablesAreImportedKeepingTheOldOnes()
        ' A copy of the tax tables, raised to a newer version, serves as the file to import.
        Dim strNew As String = IO.Path.Combine(IO.Path.GetTempPath(), "TaxTables.mde")
        FileCopy(dbh.AppPath & "\ProgramDataBase\TaxTables.mde", strNew)
        DBHelper.DBExecuteNonQuery("UPDATE Version SET TaxTableDBVersion = '2027.1'", dbh(strNew))
        Try
            ' The current file, as the dialog gives it, is refused and kept.
            FileNames.Enqueue(Replace(dbh.AppPath & "\ProgramDataBase\TaxTables.mde", "\", "/"))
            FileNames.Enqueue(strNew)
            Dim frm As frmMain = OpenMain()
            frm.mnuImportTaxTables.PerformClick()
            Assert.Equal("The file you selected is the current Taxtable database file.", Messages.Single())
            Assert.Equal("2026.1", dbh.ReadTaxTabledbVersion())
            frm.mnuImportTaxTables.PerformClick()
            Assert.Equal("Tax tables imported successfully", Messages.Last())
            Assert.Equal("2027.1", dbh.ReadTaxTabledbVersion())
        Finally
            ' If the import kept a backup, it is renamed back over the imported file, so the last
            ' assert finds the original version again.
            If Dir(TaxTablesBackup) <> "" Then
                Kill(dbh.AppPath & "\ProgramDataBase\TaxTables.mde")
                Rename(TaxTablesBackup, dbh.AppPath & "\ProgramDataBase\TaxTables.mde")
            End If
            Kill(strNew)
        End Try
        Assert.Equal("2026.1", dbh.ReadTaxTabledbVersion())
    End Sub

    ' Closing the main window compacts the file and ends the program, so a second run of this test,
    ' told the file, closes it; this one then finds the file compacted under its own name.
    <Fact>
    Public Sub ClosingCompactsTheFileAndKeepsItsData()
        ' When the environment variable is set, this run is the child process. It makes the given
        ' file current and clicks End, which should end the process. Getting past the click
        ' throws, so the child fails.
        Dim strClosing As String = Environment.GetEnvironmentVariable("DORNEVIA_CLOSING")
        If strClosing <> "" Then
            Module1.strPath = strClosing
            OpenMain().BtnEnd.PerformClick()
            Throw New Exception("the program did not end")
        End If
        strClosing = Folder & "Closing.mde"
        ' Two hundred wide rows, all but one then deleted, leave the file holding free space that
        ' compacting can give back.
        For i As Integer = 1 To 200
            Exec("INSERT INTO Employee (SSN, LName) VALUES ('" & i & "', '" & New String("x"c, 500) & "')")
        Next
        Exec("Delete * from Employee WHERE SSN <> '1'")
        FileCopy(PayrollFile, strClosing)
        Dim lngBefore As Long = FileLen(strClosing)

        ' Runs this one test again in a new mono process, with the same runner and assembly, and
        ' tells it the file to close through the environment variable.
        Dim psi As New ProcessStartInfo("mono", """" & Environment.GetCommandLineArgs()(0) & """ """ & GetType(MainTests).Assembly.Location & """ -noshadow -method " & GetType(MainTests).FullName & ".ClosingCompactsTheFileAndKeepsItsData")
        psi.UseShellExecute = False
        psi.EnvironmentVariables("DORNEVIA_CLOSING") = strClosing
        Dim run As Process = Process.Start(psi)
        ' The child must exit within a minute with code 0. The file must then be smaller but not
        ' empty, with no _New or _Old file left behind, and must still hold the one kept employee.
        Assert.True(run.WaitForExit(60000))
        Assert.Equal(0, run.ExitCode)
        Assert.InRange(FileLen(strClosing), 1, lngBefore - 1)
        Assert.Equal("", Dir(Folder & "Closing_New.mde") & Dir(Folder & "Closing_Old.mde"))
        Assert.Equal("1", Employees(strClosing).Rows.Cast(Of DataRow).Single()("SSN"))
    End Sub
End Class
