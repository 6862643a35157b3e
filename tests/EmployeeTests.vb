' Employees added, edited, browsed and deleted, their state tax options, their manual payroll and an
' SSN replaced, through frmEmployee, frmSSNReplace and frmManualData as the user drives them.
Public Class EmployeeTests
    Inherits PayrollFileTest

    Private Sub AddEmployee(ByVal lname As String, ByVal ssn As String, ByVal state As String)
        Exec("INSERT INTO Employee (LName, FName, SSN, PayRate_Hr, OTMultiplier, MaritalStatus, NumOfAllowances, EmploymentState) VALUES ('" & lname & "', 'Ann', '" & ssn & "', 15, 1.5, 'S', 1, '" & state & "')")
    End Sub

    Private Function Employees() As DataTable
        Return Table("SELECT * FROM Employee ORDER BY LName")
    End Function

    ' Fills in a new employee in the add dialog and saves it with Home (Yes).
    Private Sub FillInAndSave(ByVal dlg As frmEmployee, ByVal ssn As String)
        Enter(dlg.txtLname, "Smith", dlg.txtFName)
        Enter(dlg.txtFName, "Ann", dlg.txtMInit)
        Enter(dlg.txtSSN, ssn, dlg.txtAddress)
        Enter(dlg.txtPayHourly, "15", dlg.txtOTMultiplier)
        Enter(dlg.txtOTMultiplier, "1.5", dlg.txtUD1Input)
        dlg.TabControl1.SelectedIndex = 1
        Enter(dlg.cboMaritalStatus, "Married", dlg.txtNumOfAllowances)
        Enter(dlg.txtNumOfAllowances, "2", dlg.txtFedIncomeTaxAdditional)
        Answers.Enqueue(DialogResult.Yes)
        dlg.btnHome.PerformClick()
    End Sub

    ' With no employees the add dialog opens at once; an SSN a digit short is marked and keeps the
    ' dialog open, unsaved. The new employee goes from the pending row into Employee and shows in
    ' the list, with no work state (AA) while the company has none. A second one with the same SSN
    ' is refused and not saved.
    <Fact>
    Public Sub AddedEmployeeIsSavedAndDuplicateSSNRefused()
        Dim frm As New frmEmployee
        OnDialog(Of frmEmployee)(Sub(dlg)
                                     FillInAndSave(dlg, "11122333")
                                     Assert.Equal("Must enter a 9 digit Social Security Number", dlg.ErrorProvider1.GetError(dlg.txtSSN))
                                     Assert.True(dlg.Visible)
                                     Assert.Equal(0, Employees().Rows.Count)
                                     FillInAndSave(dlg, "123-45-6789")
                                 End Sub)
        frm.Show()
        Check()
        Dim row As DataRow = Employees().Rows.Cast(Of DataRow).Single
        Assert.Equal({"Smith", "123-45-6789", "M", "AA"}, {row("LName"), row("SSN"), row("MaritalStatus"), row("EmploymentState")})
        Assert.Equal({15.0F, 1.5F}, {row("PayRate_Hr"), row("OTMultiplier")})
        Assert.Equal(2, row("NumOfAllowances"))
        Assert.IsType(Of DBNull)(row("DateOfBirth"))
        Assert.Equal(0, Table("SELECT * FROM TempEmployee").Rows.Count)
        Raise(frm, "OnActivated")
        Assert.Equal({"1 of 1", "Smith"}, {frm.lblRecord.Text, frm.txtLname.Text})

        OnDialog(Of frmEmployee)(Sub(dlg)
                                     FillInAndSave(dlg, "123-45-6789")
                                     Assert.True(dlg.Visible)
                                     Answers.Enqueue(DialogResult.No)
                                     dlg.btnHome.PerformClick()
                                 End Sub)
        frm.btnAdd.PerformClick()
        Check()
        Assert.Contains("already exists", Messages(4))
        Assert.Equal(6, Messages.Count)
        Assert.Equal(1, Employees().Rows.Count)
        Assert.Equal(0, Table("SELECT * FROM TempEmployee").Rows.Count)
    End Sub

    ' Home saves an edit (here to a salaried employee with a deduction set up for the company)
    ' without asking, to Employee and to the employee's pending payroll row, and leaves the dates
    ' that were not filled in empty.
    <Fact>
    Public Sub EditIsSavedToEmployeeAndPendingPayroll()
        AddEmployee("Smith", "123-45-6789", "FL")
        Exec("INSERT INTO TempWageData (SSN, City) VALUES ('123-45-6789', 'Miami')")
        Exec("INSERT INTO UDPayrollDeductions (ID, Description, PctOfIncome) VALUES (1, '401(k)', 1), (2, NULL, 0), (3, NULL, 0), (4, NULL, 0), (5, NULL, 0)")
        Dim frm As New frmEmployee
        frm.Show()
        Assert.Equal({"Smith", "15", "Florida", "Single"}, {frm.txtLname.Text, frm.txtPayHourly.Text, frm.cboEmploymentState.Text, frm.cboMaritalStatus.Text})
        Assert.Equal({"401(k)", "%"}, {frm.lblUD1.Text, frm.lblUD1Symbol.Text})
        Assert.Equal({True, False}, {frm.txtUD1Input.Visible, frm.txtUD2Input.Visible})
        Enter(frm.txtCity, "Tampa", frm.txtState)
        Assert.False(frm.txtSalaryAnnual.Enabled)
        frm.chkSalary.Focus()
        frm.chkSalary.Checked = True
        Enter(frm.txtSalaryAnnual, "52000", frm.txtPayHourly)
        Enter(frm.txtUD1Input, "5", frm.txtPayHourly)
        frm.btnHome.PerformClick()
        Assert.Empty(Messages)
        Assert.False(frm.Visible)
        For Each row As DataRow In {Employees().Rows(0), Table("SELECT * FROM TempWageData").Rows(0)}
            Assert.Equal({"Tampa", True, 52000D, 5.0F}, {row("City"), row("Salary"), row("SalaryAnnual"), row("UD1Input")})
            Assert.IsType(Of DBNull)(row("HireDate"))
        Next
    End Sub

    ' A pay rate that is not a number is marked and keeps the form open, unsaved, until it is
    ' corrected; Cancel undoes an edit.
    <Fact>
    Public Sub NonNumericPayRateIsRefusedAndCancelUndoesEdits()
        AddEmployee("Smith", "123-45-6789", "FL")
        Dim frm As New frmEmployee
        frm.Show()
        Enter(frm.txtPayHourly, "abc", frm.txtOTMultiplier)
        Assert.Equal("Must be greater than or equal to zero", frm.ErrorProvider1.GetError(frm.txtPayHourly))
        frm.btnHome.PerformClick()
        Assert.True(frm.Visible)
        Enter(frm.txtPayHourly, "16", frm.txtOTMultiplier)
        Assert.Equal("", frm.ErrorProvider1.GetError(frm.txtPayHourly))
        Enter(frm.txtCity, "Tampa", frm.txtState)
        frm.btnCancel.PerformClick()
        Assert.Equal({"", "15"}, {frm.txtCity.Text, frm.txtPayHourly.Text})
        frm.btnHome.PerformClick()
        Assert.False(frm.Visible)
        Assert.Equal({DBNull.Value, 15.0F}, {Employees().Rows(0)("City"), Employees().Rows(0)("PayRate_Hr")})
    End Sub

    ' The close box with an edit pending saves it as Home does, but not while an entry is wrong,
    ' and the main window behind works again.
    <Fact>
    Public Sub CloseBoxSavesTheEditAndFreesTheMainWindow()
        AddEmployee("Smith", "123-45-6789", "FL")
        Dim main As New frmMain
        main.Show()
        OnDialog(Of frmEmployee)(Sub(dlg)
                                     Enter(dlg.txtCity, "Tampa", dlg.txtPayHourly)
                                     Enter(dlg.txtPayHourly, "abc", dlg.txtOTMultiplier)
                                     dlg.Close()
                                     Assert.True(dlg.Visible)
                                     Enter(dlg.txtPayHourly, "16", dlg.txtOTMultiplier)
                                     dlg.Close()
                                 End Sub)
        main.btnEmployee.PerformClick()
        Check()
        Assert.True(main.Enabled)
        Assert.Equal({"Tampa", 16.0F}, {Employees().Rows(0)("City"), Employees().Rows(0)("PayRate_Hr")})
    End Sub

    ' Next and the list move through the employees (an SSN stored without dashes shows with its
    ' leading zero); Delete asks, removes the one shown, and the form moves to the one left.
    <Fact>
    Public Sub EmployeesAreBrowsedAndDeleted()
        AddEmployee("Adams", "111-11-1111", "FL")
        AddEmployee("Baker", "022222222", "FL")
        Dim frm As New frmEmployee
        frm.Show()
        frm.btnNext.PerformClick()
        Assert.Equal({"2 of 2", "Baker", "022-22-2222"}, {frm.lblRecord.Text, frm.txtLname.Text, frm.txtSSN.Text})
        frm.cboEmployeeSelect.SelectedIndex = 0
        Assert.Equal({"1 of 2", "Adams"}, {frm.lblRecord.Text, frm.txtLname.Text})
        Answers.Enqueue(DialogResult.Yes)
        frm.btnDelete.PerformClick()
        Assert.Contains("delete this record", Messages.Single)
        Dim row As DataRow = Employees().Rows.Cast(Of DataRow).Single
        Assert.Equal({"Baker", "022-22-2222"}, {row("LName"), row("SSN")})
        Assert.Equal({"1 of 1", "Baker"}, {frm.lblRecord.Text, frm.txtLname.Text})
    End Sub

    ' Adding and deleting rebind the screen: the employee shown keeps the stored work state and
    ' its options, and moving on or leaving without an edit changes no row.
    <Fact>
    Public Sub RebindingKeepsTheStoredWorkState()
        Exec("INSERT INTO Employee (LName, FName, SSN, OTMultiplier, MaritalStatus, NumOfAllowances, EmploymentState, EmploymentCounty, MaritalStatusState, ResidentStatusState) VALUES ('Adams', 'Ann', '111-11-1111', 1.5, 'S', 1, 'MD', 'MO', 'M', 'N')")
        Dim stored As Object() = Employees().Rows(0).ItemArray
        Dim frm As New frmEmployee
        frm.Show()
        OnDialog(Of frmEmployee)(Sub(dlg) FillInAndSave(dlg, "123-45-6789"))
        frm.btnAdd.PerformClick()
        Check()
        For Each rebind As Action In {Sub() Raise(frm, "OnActivated"), Sub() frm.btnDelete.PerformClick()}
            rebind()
            Assert.Equal({"Adams", "Maryland", "Montgomery", "Married", "Non Resident"}, {frm.txtLname.Text, frm.cboEmploymentState.Text, frm.cboEmploymentCounty.Text, frm.cboMaritalStatusState.Text, frm.cboResidentStatusState.Text})
            frm.btnNext.PerformClick()
            Answers.Enqueue(DialogResult.Yes)
        Next
        frm.btnHome.PerformClick()
        Assert.Equal(stored, Employees().Rows(0).ItemArray)
        Assert.Equal(1, Employees().Rows.Count)
    End Sub

    ' The employee's state options show as stored; a state with county tax lists its counties, CT
    ' and NJ offer letter statuses (A-F, A-E), and the choice is saved.
    <Fact>
    Public Sub WorkStateOffersItsOptions()
        AddEmployee("Smith", "123-45-6789", "CA")
        Exec("UPDATE Employee SET MaritalStatusState = 'H'")
        Dim frm As New frmEmployee
        frm.Show()
        Assert.Equal("Head of Houshold", frm.cboMaritalStatusState.Text)
        frm.TabControl1.SelectedIndex = 1
        Assert.False(frm.cboEmploymentCounty.Enabled)
        Enter(frm.cboEmploymentState, "Maryland", frm.cboEmploymentCounty)
        Assert.True(frm.cboEmploymentCounty.Enabled)
        Assert.Equal({"Anne Arundel", "Baltimore City", "Montgomery", "Prince George's"}, frm.cboEmploymentCounty.Items.Cast(Of DataRowView).Select(Function(r) r("CountyName")))
        Enter(frm.cboEmploymentState, "Connecticut", frm.cboMaritalStatusState)
        Assert.Equal("ABCDEF", String.Concat(frm.cboMaritalStatusState.Items.Cast(Of DataRowView).Select(Function(r) r("StatusAbbr"))))
        Enter(frm.cboEmploymentState, "New Jersey", frm.cboMaritalStatusState)
        Assert.False(frm.cboEmploymentCounty.Enabled)
        Assert.Equal("ABCDE", String.Concat(frm.cboMaritalStatusState.Items.Cast(Of DataRowView).Select(Function(r) r("StatusAbbr"))))
        Enter(frm.cboMaritalStatusState, "C", frm.txtNumofAllowancesState)
        frm.btnHome.PerformClick()
        Assert.Empty(Messages)
        Dim row As DataRow = Employees().Rows(0)
        Assert.Equal({"NJ", "C"}, {row("EmploymentState"), row("MaritalStatusState")})
        Assert.IsType(Of DBNull)(row("EmploymentCounty"))
    End Sub

    ' Manual payroll opens the manual-entry screen for the employee: asking first while the
    ' employee has no manual (year-to-date) records, straight away once there are some.
    <Fact>
    Public Sub ManualPayrollOpensManualEntryForTheEmployee()
        AddEmployee("Smith", "123-45-6789", "FL")
        Dim frm As New frmEmployee
        frm.Show()
        Dim seen As New List(Of String)
        For Each manualRows As Boolean In {False, True}
            If manualRows Then Exec("INSERT INTO PayrollArchive (SSN, LName, PayPeriodDesc, DateEndPeriod, DateSubmitted) VALUES ('123-45-6789', 'Smith', 'Manual', '2026-03-06 00:00:00', '2026-03-06 10:00:00')")
            OnDialog(Of frmManualData)(Sub(dlg)
                                           seen.Add(dlg.txtLname.Text)
                                           dlg.BtnEmployee.PerformClick()
                                       End Sub)
            Answers.Enqueue(DialogResult.Yes)
            frm.btnManualPayroll.PerformClick()
            Check()
        Next
        Assert.Equal({"Smith", "Smith"}, seen)
        Assert.Contains("Y-T-D payroll data does not currently exist", Messages.Single)
    End Sub

    ' Clicking the SSN label opens the replace dialog: an SSN of fewer than nine digits or one
    ' already used in payroll is refused, a free one replaces the old in Employee, PayrollArchive
    ' and TempWageData.
    <Fact>
    Public Sub SSNIsReplacedInEmployeeArchiveAndPendingWages()
        AddEmployee("Smith", "123-45-6789", "FL")
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, DateSubmitted) VALUES ('123-45-6789', '2026-03-06 00:00:00', '2026-03-06 10:00:00')")
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, DateSubmitted) VALUES ('555-55-5555', '2026-03-06 00:00:00', '2026-03-06 10:00:00')")
        Exec("INSERT INTO TempWageData (SSN) VALUES ('123-45-6789')")
        Dim frm As New frmEmployee
        frm.Show()
        OnDialog(Of frmSSNReplace)(Sub(dlg)
                                       Assert.Equal("123-45-6789", dlg.txtSSN.Text)
                                       Enter(dlg.txtSSNRename, "12345", dlg.btnReplace)
                                       dlg.btnReplace.PerformClick()
                                       Assert.True(dlg.Visible)
                                       Enter(dlg.txtSSNRename, "555555555", dlg.btnReplace)
                                       Assert.Equal("555-55-5555", dlg.txtSSNRename.Text)
                                       dlg.btnReplace.PerformClick()
                                       Enter(dlg.txtSSNRename, "087654321", dlg.btnReplace)
                                       dlg.btnReplace.PerformClick()
                                   End Sub)
        Raise(frm.lblSSN, "OnClick")
        Check()
        Assert.Equal({"SSN must enter a 9 digit Social Security Number", "SSN must enter a 9 digit Social Security Number"}, Messages.Take(2))
        Assert.Contains("used in payroll processing", Messages(2))
        Assert.Equal({"SSN was updated successfully"}, Messages.Skip(3))
        For Each tbl As String In {"Employee", "PayrollArchive", "TempWageData"}
            Assert.Equal(1, Table("SELECT SSN FROM " & tbl & " WHERE SSN = '087-65-4321'").Rows.Count)
            Assert.Equal(0, Table("SELECT SSN FROM " & tbl & " WHERE SSN = '123-45-6789'").Rows.Count)
        Next
        Raise(frm, "OnActivated")
        Assert.Equal("087-65-4321", frm.txtSSN.Text)
    End Sub
End Class
