' Payroll history and the manual (year-to-date) payroll entries, through frmHistory and
' frmManualData as the user drives them.
Public Class HistoryTests
    Inherits PayrollFileTest

    ''' <summary>
    ''' Every test in this class starts with one employee row, whose SSN is the one the manual-entry
    ''' screens below are opened with.
    ''' </summary>
    Public Sub New()
        Exec("INSERT INTO Employee (SSN, LName, FName) VALUES ('123-45-6789', 'Adams', 'Ann')")
    End Sub

    ' An archived record of Adams (or of Baker, 987-65-4321) for the period ending on the date.
    Private Sub Archive(ByVal period As String, ByVal ending As String, ByVal lname As String, ByVal gross As Integer, ByVal tax As Integer)
        ' Any last name other than the first employee's gets the second SSN. PayRegular and
        ' GrossIncome both take gross, and NetIncome is gross minus tax, so gross 1000 with tax
        ' 100 stores a net of 900. The record is submitted at ten o'clock on its end date.
        Exec("INSERT INTO PayrollArchive (SSN, LName, FName, PayPeriodDesc, DateStartPeriod, DateEndPeriod, DateSubmitted, PayRegular, GrossIncome, IncomeTax, NetIncome, UDPctOfIncomeBits, UDTaxableBits, UDFICATaxableBits) VALUES ('" & _
             If(lname = "Adams", "123-45-6789", "987-65-4321") & "', '" & lname & "', 'Ann', '" & period & "', '2026-01-01 00:00:00', '" & ending & " 00:00:00', '" & ending & " 10:00:00', " & _
             gross & ", " & gross & ", " & tax & ", " & (gross - tax) & ", '00000', '00000', '00000')")
    End Sub

    ''' <summary>
    ''' Opens the manual-entry screen for an SSN. With add True it starts on a new record, and with
    ''' add False it starts on the archived ones. Both fields are set before Show, and DoEvents lets
    ''' pending messages run before the caller reads any control.
    ''' </summary>
    Private Shared Function Manual(ByVal ssn As String, Optional ByVal add As Boolean = False) As frmManualData
        Manual = New frmManualData
        Manual.strSSN = ssn
        Manual.blnAdd = add
        Manual.Show()
        Application.DoEvents()
    End Function

    ''' <summary>
    ''' Adds a manual record through the form and checks what reaches PayrollArchive.
    ''' </summary>
    <Fact>
    Public Sub ManualRecordIsAddedToTheArchive()
        ' Items past the fifth are left out.
        For i As Integer = 1 To 7
            ' Only item 1 of each list has a description, so the first deduction box shows and the
            ' second stays hidden.
            Exec("INSERT INTO UDPayrollDeductions (ID, Description, Taxable) VALUES (" & i & ", '" & If(i = 1, "Union", "") & "', 0)")
            Exec("INSERT INTO UDPayrollWages (ID, Description) VALUES (" & i & ", '" & If(i = 1, "Bonus", "") & "')")
        Next
        ' Opening in add mode still fills in the employee's name from the Employee row.
        Dim frm As frmManualData = Manual("123-45-6789", True)
        Assert.Equal("Adams", frm.txtLname.Text)
        Assert.True(frm.txtUD1Val.Visible)
        Assert.False(frm.txtUD2Val.Visible)
        frm.dtpStartPeriod.Value = #1/1/2026#
        frm.dtpEndPeriod.Value = #3/31/2026#
        ' Each Enter leaves its box for the control given third, so every amount is checked and
        ' the totals are recomputed before the next step.
        Enter(frm.txtHrsRegular, "40", frm.txtPayRegular)
        Enter(frm.txtPayRegular, "1000", frm.txtUDPay1Val)
        Enter(frm.txtUDPay1Val, "50", frm.txtIncomeTax)
        Enter(frm.txtIncomeTax, "100", frm.txtUD1Val)
        Enter(frm.txtUD1Val, "20", frm.BtnEmployee)
        ' Gross is 1000 regular plus the 50 bonus, giving 1050. Net is 1050 less the 100 income
        ' tax and the 20 union deduction, giving 930.
        Assert.Equal("1050.00", frm.txtGrossIncome.Text)
        Assert.Equal("930.00", frm.txtNetIncome.Text)
        ' The queued Yes answers the save question that the employee button raises for a new
        ' record.
        Answers.Enqueue(DialogResult.Yes)
        frm.BtnEmployee.PerformClick()
        Application.DoEvents()

        Assert.Equal({"Would you like to save your changes?"}, Messages)
        Assert.True(frm.IsDisposed)
        ' Exactly one archive row must exist. The deduction's description is stored with a leading
        ' asterisk, and the temporary edit table is left empty.
        Dim row As DataRow = Table("SELECT * FROM PayrollArchive").Rows.Cast(Of DataRow).Single
        Assert.Equal("Manual", row("PayPeriodDesc"))
        Assert.Equal(1050D, row("GrossIncome"))
        Assert.Equal(930D, row("NetIncome"))
        Assert.Equal(40.0F, row("HrsRegular"))
        Assert.Equal(#3/31/2026#, row("DateEndPeriod"))
        Assert.Equal("*Union", row("UD1Desc"))
        Assert.Equal("Bonus", row("UDPay1Desc"))
        Assert.Empty(Table("SELECT * FROM TempArchiveEditAdd").Rows)
    End Sub

    ''' <summary>
    ''' Edits an archived record, and saves it without being asked.
    ''' </summary>
    <Fact>
    Public Sub EditedManualValueIsSaved()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As frmManualData = Manual("123-45-6789")
        Assert.Equal("1 of 1", frm.lblRecord.Text)
        Enter(frm.txtIncomeTax, "150", frm.BtnEmployee)
        ' Net follows the changed tax: 1000 less 150 is 850.
        Assert.Equal("850.00", frm.txtNetIncome.Text)
        ' An amount of eight digits keeps its cents.
        Enter(frm.txtPayRegular, "123456.78", frm.BtnEmployee)
        ' 123456.78 less the 150 tax gives a net of 123306.78, with the cents kept in both boxes.
        Assert.Equal({"123456.78", "123306.78"}, {frm.txtPayRegular.Text, frm.txtNetIncome.Text})
        frm.BtnEmployee.PerformClick()
        Application.DoEvents()

        ' Closing after an edit asks nothing, unlike closing after an add.
        Assert.Empty(Messages)
        Assert.True(frm.IsDisposed)
        Dim row As DataRow = Table("SELECT * FROM PayrollArchive").Rows(0)
        Assert.Equal(150D, row("IncomeTax"))
        Assert.Equal(New Decimal() {123456.78D, 123456.78D, 123306.78D}, {row("PayRegular"), row("GrossIncome"), row("NetIncome")})
    End Sub

    ' The close box with a changed amount saves it as the Employee button does, and the employee
    ' screen behind works again.
    <Fact>
    Public Sub CloseBoxSavesTheAmountAndFreesTheEmployeeScreen()
        ' Gives the employee a rate, overtime multiplier, marital status, allowances and state
        ' before the employee screen opens.
        Exec("UPDATE Employee SET PayRate_Hr = 15, OTMultiplier = 1.5, MaritalStatus = 'S', NumOfAllowances = 1, EmploymentState = 'FL'")
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As New frmEmployee
        frm.Show()
        ' The handler changes the tax, then leaves with the close box instead of the employee
        ' button.
        OnDialog(Of frmManualData)(Sub(dlg)
                                       Enter(dlg.txtIncomeTax, "150", dlg.BtnEmployee)
                                       dlg.Close()
                                   End Sub)
        frm.btnManualPayroll.PerformClick()
        Check()
        ' Once the manual screen closes, the employee screen is enabled again and the new tax is
        ' stored.
        Assert.True(frm.Enabled)
        Assert.Equal(150D, Table("SELECT IncomeTax FROM PayrollArchive").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' A non-numeric amount marks the box, keeps the focus there, and blocks the close.
    ''' </summary>
    <Fact>
    Public Sub NonNumericEntryIsRefused()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As frmManualData = Manual("123-45-6789")
        Enter(frm.txtIncomeTax, "ten", frm.BtnEmployee)
        Assert.Equal("Must be greater than or equal to zero", frm.ErrorProvider1.GetError(frm.txtIncomeTax))
        Assert.Same(frm.txtIncomeTax, frm.ActiveControl)
        frm.BtnEmployee.PerformClick()
        Application.DoEvents()

        ' The form stays open and the stored tax keeps its archived value.
        Assert.False(frm.IsDisposed)
        Assert.Equal(100D, Table("SELECT * FROM PayrollArchive").Rows(0)("IncomeTax"))
    End Sub

    ''' <summary>
    ''' Two manual records are listed in end-date order, so the second is the later one. Deleting it
    ''' after a Yes leaves only the earlier record.
    ''' </summary>
    <Fact>
    Public Sub ManualRecordsAreMovedThroughAndDeleted()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Archive("Manual", "2026-06-30", "Adams", 2000, 200)
        Dim frm As frmManualData = Manual("123-45-6789")
        Assert.Equal("1 of 2", frm.lblRecord.Text)
        frm.btnNext.PerformClick()
        Assert.Equal("2 of 2", frm.lblRecord.Text)
        Assert.Equal(#6/30/2026#, frm.dtpEndPeriod.Value)
        Assert.Equal("2000.00", frm.txtGrossIncome.Text)
        Answers.Enqueue(DialogResult.Yes)
        frm.btnDelete.PerformClick()

        Assert.Equal("1 of 1", frm.lblRecord.Text)
        Assert.Equal(#3/31/2026#, Table("SELECT * FROM PayrollArchive").Rows.Cast(Of DataRow).Single()("DateEndPeriod"))
    End Sub

    ''' <summary>
    ''' Cancel becomes usable once an amount changes, and it brings back the stored value, so the
    ''' later close has nothing to save.
    ''' </summary>
    <Fact>
    Public Sub CancelledEditIsNotSaved()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As frmManualData = Manual("123-45-6789")
        Enter(frm.txtIncomeTax, "150", frm.txtMedicareTax)
        Assert.True(frm.btnCancel.Enabled)
        frm.btnCancel.PerformClick()
        Application.DoEvents()
        Assert.Equal("100.00", frm.txtIncomeTax.Text)
        frm.BtnEmployee.PerformClick()

        Assert.Equal(100D, Table("SELECT * FROM PayrollArchive").Rows(0)("IncomeTax"))
    End Sub

    ''' <summary>
    ''' Lists payroll end dates latest first, with one entry per date even when two records share
    ''' it. The manual record is left out until the Manual option is chosen.
    ''' </summary>
    <Fact>
    Public Sub HistoryShowsTheArchivedRecordsOfTheChosenDate()
        Archive("Weekly", "2026-03-06", "Adams", 1000, 100)
        Archive("Weekly", "2026-03-06", "Baker", 800, 80)
        Archive("Weekly", "2026-03-13", "Adams", 1100, 110)
        Archive("Manual", "2026-03-31", "Adams", 5000, 500)
        Dim frm As New frmHistory
        frm.Show()
        Application.DoEvents()
        ' The function rereads the combo box on each call, so it shows the list as it stands after
        ' the option changes.
        Dim dates = Function() frm.cboPayrollDates.Items.Cast(Of DataRowView).Select(Function(r) r("DateEnd").ToString)
        Assert.Equal({"3/13/2026", "3/6/2026"}, dates())
        Assert.Equal("1 of 1", frm.lblRecord.Text)
        Assert.Equal("03/13/2026", frm.txtDateEndPeriod.Text)
        ' Currency is formatted with the current culture, so the expected text matches whatever
        ' the form displays.
        Assert.Equal(1100D.ToString("C"), frm.txtGrossIncome.Text)
        frm.cboPayrollDates.SelectedIndex = 1
        Assert.Equal("1 of 2", frm.lblRecord.Text)
        Assert.Equal("Adams", frm.txtLname.Text)
        frm.btnNext.PerformClick()
        Assert.Equal("2 of 2", frm.lblRecord.Text)
        Assert.Equal("Baker", frm.txtLname.Text)
        ' The second employee's net is 800 less 80, which is 720.
        Assert.Equal(720D.ToString("C"), frm.txtNetIncome.Text)

        frm.optManual.Checked = True
        Assert.Equal({"3/31/2026"}, dates())
        Assert.Equal("Manual", frm.txtPayperiodDesc.Text)
        Assert.Equal(5000D.ToString("C"), frm.txtGrossIncome.Text)
        frm.BntHome.PerformClick()
        Application.DoEvents()
        Assert.True(frm.IsDisposed)
    End Sub

    <Fact>
    Public Sub EditOpensTheChosenDate()
        ' Gives the company a state and a weekly pay period before a payroll record is opened for
        ' editing.
        Exec("INSERT INTO Company (ID, State, PayPeriodDesc, PayPeriodInfo) VALUES (1, 'FL', 'Weekly', '6 - Friday')")
        Archive("Manual", "2026-03-31", "Adams", 5000, 500)
        Archive("Weekly", "2026-03-06", "Adams", 1000, 100)
        Dim frm As New frmHistory
        frm.Show()
        Application.DoEvents()
        frm.optManual.Checked = True
        OnDialog(Of frmManualData)(Sub(dlg)
                                       ' Editing a manual record opens it with Add disabled.
                                       Assert.Equal("Adams 1 of 1 03/31/2026 False", dlg.txtLname.Text & " " & dlg.lblRecord.Text & " " & dlg.txtEndPeriod.Text & " " & dlg.btnAdd.Enabled)
                                       dlg.BtnEmployee.PerformClick()
                                   End Sub)
        frm.btnEdit.PerformClick()
        Check()
        frm.optPayroll.Checked = True
        OnDialog(Of frmPayroll)(Sub(dlg)
                                    ' A payroll record opens in the payroll screen under the
                                    ' history-edit title.
                                    Assert.Equal("Payroll History (Edit) Adams 03/06/2026", dlg.lblTitle.Text & " " & dlg.txtLname.Text & " " & dlg.txtDateEndPeriod.Text)
                                    dlg.btnHome.PerformClick()
                                End Sub)
        frm.btnEdit.PerformClick()
        Check()
        Assert.Empty(Messages)
    End Sub

    ' Amounts left empty in the archive show blank in history and as 0.00 in the manual entries,
    ' and an SSN stored without dashes keeps its leading zero.
    <Fact>
    Public Sub EmptyAmountsAndBareSSNsShow()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        ' Stores the SSN without dashes and empties three amount columns.
        Exec("UPDATE PayrollArchive SET SSN = '012345678', PaySalary = NULL, PayRate_HR = NULL, UD1Val = NULL")
        Dim frm As New frmHistory
        frm.Show()
        frm.optManual.Checked = True
        ' History shows the SSN with dashes and its leading zero, and leaves the empty hourly rate
        ' blank.
        Assert.Equal({"1 of 1", "012-34-5678", "", 1000D.ToString("C")}, {frm.lblRecord.Text, frm.txtSSN.Text, frm.txtPayHourly.Text, frm.txtGrossIncome.Text})
        Dim manualForm As frmManualData = Manual("012345678")
        ' The manual screen shows the empty salary as 0.00.
        Assert.Equal({"1 of 1", "0.00", "1000.00"}, {manualForm.lblRecord.Text, manualForm.txtPaySalary.Text, manualForm.txtGrossIncome.Text})
    End Sub
End Class
