' Payroll entry: the pay date, employees loaded into the pending payroll, hours entered, the
' payroll submitted into the archive, and an archived payroll edited, through frmPayroll as the
' user drives it.
Public Class PayrollTests
    Inherits PayrollFileTest

    ''' <summary>
    ''' The company pays weekly with '6 - Friday' as its period info; IDs 1 to 5 exist in both item
    ''' tables, and only deductions 1 and 3 and wage 1 get a description.
    ''' </summary>
    Public Sub New()
        Exec("INSERT INTO Company (ID, State, StateUnempTaxRate, StateUnempWageLimit, PayPeriodDesc, PayPeriodInfo) VALUES (1, 'FL', 2.7, 7000, 'Weekly', '6 - Friday')")
        For i As Integer = 1 To 5
            Exec("INSERT INTO UDPayrollDeductions (ID) VALUES (" & i & ")")
            Exec("INSERT INTO UDPayrollWages (ID) VALUES (" & i & ")")
        Next
        ' 401(k): a percent of gross, taken before income tax but not before FICA
        Exec("UPDATE UDPayrollDeductions SET Description = '401(k)', PctOfIncome = 1, FICATaxable = 1 WHERE ID = 1")
        ' Dues only gives slot 3 a percent sign; no employee enters an amount for it.
        Exec("UPDATE UDPayrollDeductions SET Description = 'Dues', PctOfIncome = 1, Taxable = 1, FICATaxable = 1 WHERE ID = 3")
        Exec("UPDATE UDPayrollWages SET Description = 'Bonus' WHERE ID = 1")
        ' Adams is hourly with every Collect flag set and UD1Input 5, the 401(k) percent; Baker
        ' below is salaried at 52000 without the unemployment flags.
        Exec("INSERT INTO Employee (SSN, LName, FName, PayRate_Hr, OTMultiplier, MaritalStatus, EmploymentState, CollectFedIncomeTax, CollectSocialSecurityTax, CollectMedicareTax, CollectFedUnempTax, CollectStateUnempTax, UD1Input) " &
             "VALUES ('111-11-1111', 'Adams', 'Ann', 20, 1.5, 'S', 'FL', 1, 1, 1, 1, 1, 5)")
        Exec("INSERT INTO Employee (SSN, LName, FName, Salary, SalaryAnnual, MaritalStatus, EmploymentState, CollectFedIncomeTax, CollectSocialSecurityTax, CollectMedicareTax) " &
             "VALUES ('222-22-2222', 'Baker', 'Bob', 1, 52000, 'M', 'FL', 1, 1, 1)")
    End Sub

    ''' <summary>
    ''' blnEdit and strDate are set before Show raises the form's Load; an empty date opens the
    ''' pending payroll, and any other date opens the archived payroll for editing.
    ''' </summary>
    Private Shared Function OpenPayroll(Optional ByVal strDate As String = "") As frmPayroll
        Dim frm As New frmPayroll
        frm.blnEdit = strDate <> ""
        frm.strDate = strDate
        frm.Show()
        Return frm
    End Function

    ' The payroll for Friday 3/6/2026, or the end date given, with all employees loaded, Adams
    ' (hourly) showing.
    Private Shared Function LoadedPayroll(Optional ByVal strDateEnd As String = "03/06/2026") As frmPayroll
        ' Index 0 of cboEmployees is All Employees, so the load brings every employee into
        ' TempWageData.
        Dim frm As frmPayroll = OpenPayroll()
        Enter(frm.cboDateSelected, strDateEnd, frm.cboEmployees)
        frm.cboEmployees.SelectedIndex = 0
        frm.btnLoadEmployee.PerformClick()
        Return frm
    End Function

    ''' <summary>
    ''' Each test that calls this archives at most one row per SSN, so the first row is the only
    ''' one.
    ''' </summary>
    Private Function Archived(ByVal ssn As String) As DataRow
        Return Table("SELECT * FROM PayrollArchive WHERE SSN = '" & ssn & "'").Rows(0)
    End Function

    ''' <summary>
    ''' Formats as the current culture's currency, the same text the form's money boxes are expected
    ''' to hold.
    ''' </summary>
    Private Shared Function Money(ByVal amount As Double) As String
        Return amount.ToString("C")
    End Function

    <Fact>
    Public Sub PayrollIsEnteredAndSubmitted()
        Dim frm As frmPayroll = LoadedPayroll()
        Assert.Equal("All Employees", frm.cboEmployees.Text)
        Assert.Equal({"111-11-1111", "222-22-2222"}, Table("SELECT SSN FROM TempWageData ORDER BY SSN").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Assert.Equal("1 of 2", frm.lblRecord.Text)
        ' The weekly period starts six days before the Friday end.
        Assert.Equal("02/28/2026", frm.txtDateStartPeriod.Text)
        Assert.Equal(Money(0), frm.txtGrossIncome.Text)

        ' 40 regular and 2 overtime hours: 800 + 60; the 401(k) takes 5% = 43 before income tax
        Enter(frm.txtHrsRegular, "40", frm.txtHrsOT)
        Enter(frm.txtHrsOT, "2", frm.txtHrsVacation)
        ' 860 - 43 = 817 is the income-tax base, while FICA and unemployment use all 860.
        Assert.Equal(Money(860), frm.txtGrossIncome.Text)
        Assert.Equal(Money(43), frm.txtUD1Val.Text)
        ' 675.23 = 860 - 43 - 53.32 SS - 12.47 Medicare - 75.98 income tax; the 5.16 and 23.22
        ' unemployment taxes are not taken from net.
        Assert.Equal(Money(675.23), frm.txtNetIncome.Text)
        frm.btnNext.PerformClick()
        Assert.Equal("2 of 2", frm.lblRecord.Text)
        Assert.Equal(Money(1000), frm.txtPaySalary.Text)

        ' Answers the print-checks question that follows a clean submission.
        Answers.Enqueue(DialogResult.No)
        frm.btnSubmitPayroll.PerformClick()
        Assert.Contains("Would you like to print checks now?", Messages.Single())
        Assert.False(frm.Visible)
        Assert.Equal(0, Table("SELECT * FROM TempWageData").Rows.Count)
        Assert.Equal(0, Table("SELECT * FROM TempPayrollDate").Rows.Count)
        Dim adams As DataRow = Archived("111-11-1111")
        Assert.Equal(New Object() {#3/6/2026#, #2/28/2026#, "Weekly", "* 401(k)", "Bonus"},
                     {adams("DateEndPeriod"), adams("DateStartPeriod"), adams("PayPeriodDesc"), adams("UD1Desc"), adams("UDPay1Desc")})
        ' 53.32, 12.47, 5.16 and 23.22 are 6.2%, 1.45%, 0.6% and 2.7% of 860; FL takes no state
        ' income tax.
        Assert.Equal(New Decimal() {800, 60, 860, 817, 860, 53.32D, 12.47D, 75.98D, 0, 5.16D, 23.22D, 675.23D},
                     {adams("PayRegular"), adams("PayOT"), adams("GrossIncome"), adams("GrossTaxableIncome"), adams("GrossFICATaxableIncome"),
                      adams("SSTax"), adams("MedicareTax"), adams("IncomeTax"), adams("StateIncomeTax"), adams("FederalUnEmpTax"), adams("StateUnEmpTax"), adams("NetIncome")})
        ' For Baker, 1000 - 62 - 14.50 = 923.50, so 857.56 leaves 65.94 of income tax.
        Assert.Equal(857.56D, Archived("222-22-2222")("NetIncome"))
    End Sub

    ' The close box with hours typed saves them as Home does, and the main window works again.
    <Fact>
    Public Sub CloseBoxSavesTheHoursAndFreesTheMainWindow()
        ' frmMain's Payroll button shows frmPayroll as the modal form OnDialog waits for: it loads
        ' everyone, types 40 hours, then closes by the close box.
        Dim main As New frmMain
        main.Show()
        OnDialog(Of frmPayroll)(Sub(dlg)
                                    Enter(dlg.cboDateSelected, "03/06/2026", dlg.cboEmployees)
                                    dlg.cboEmployees.SelectedIndex = 0
                                    dlg.btnLoadEmployee.PerformClick()
                                    Enter(dlg.txtHrsRegular, "40", dlg.txtHrsOT)
                                    dlg.Close()
                                End Sub)
        main.btnPayroll.PerformClick()
        ' Rethrows any error met in the dialog, or fails if the dialog never showed.
        Check()
        Assert.True(main.Enabled)
        Assert.Equal(40.0F, Table("SELECT HrsRegular FROM TempWageData WHERE SSN = '111-11-1111'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SecondPayrollForTheSameDateMeetsTheDuplicateCheck()
        ' The first No answers the first submission's print question; after it TempWageData is
        ' empty, and the second LoadedPayroll fills it again for the same date.
        Answers.Enqueue(DialogResult.No)
        LoadedPayroll().btnSubmitPayroll.PerformClick()
        Dim frm As frmPayroll = LoadedPayroll()
        ' This No answers the duplicate warning, Messages(1), so the submission stops: both
        ' pending rows stay, the archive keeps its two rows and the form stays open.
        Answers.Enqueue(DialogResult.No)
        frm.btnSubmitPayroll.PerformClick()
        Assert.Contains("POTENTIAL DUPLICATE CHECKS!", Messages(1))
        Assert.Contains("Adams, Ann", Messages(1))
        Assert.True(frm.Visible)
        Assert.Equal(2, Table("SELECT * FROM TempWageData").Rows.Count)
        Assert.Equal(2, Table("SELECT * FROM PayrollArchive").Rows.Count)
    End Sub

    <Fact>
    Public Sub NegativePayIsNotSubmitted()
        ' UD1Input 200 makes the 401(k) take 200% of pay for both employees, so 1 hour at 20
        ' leaves Adams a negative net; the refusal is the only message shown.
        Exec("UPDATE Employee SET UD1Input = 200")
        Dim frm As frmPayroll = LoadedPayroll()
        Enter(frm.txtHrsRegular, "1", frm.txtHrsOT)
        frm.btnSubmitPayroll.PerformClick()
        Assert.Contains("negative net incomes", Messages.Single())
        Assert.Contains("Adams, Ann 111-11-1111", Messages.Single())
        Assert.Equal(0, Table("SELECT * FROM PayrollArchive").Rows.Count)
    End Sub

    <Fact>
    Public Sub WrongEntriesAreRefused()
        Dim frm As frmPayroll = LoadedPayroll()
        ' An impossible date puts an error on the box; a valid one clears it and gives the pending
        ' rows the new end date, as the first row shows.
        Enter(frm.cboDateSelected, "13/45/2026", frm.cboEmployees)
        Assert.Equal("Invalid Date", frm.ErrorProvider1.GetError(frm.cboDateSelected))
        Enter(frm.cboDateSelected, "03/13/2026", frm.cboEmployees)
        Assert.Equal("", frm.ErrorProvider1.GetError(frm.cboDateSelected))
        Assert.Equal(#3/13/2026#, Table("SELECT * FROM TempWageData").Rows(0)("DateEndPeriod"))

        ' Text that is no number gets the error, and while it stands Next shows an input-errors
        ' message and stays on record 1.
        Enter(frm.txtHrsRegular, "abc", frm.txtHrsOT)
        Assert.Equal("Must be greater than or equal to zero", frm.ErrorProvider1.GetError(frm.txtHrsRegular))
        frm.btnNext.PerformClick()
        Assert.Contains("input errors", Messages.Single())
        Assert.Equal("1 of 2", frm.lblRecord.Text)
        ' An emptied hours box is shown as 0.00.
        Enter(frm.txtHrsRegular, "", frm.txtHrsOT)
        Assert.Equal("0.00", frm.txtHrsRegular.Text)
        ' Hours cleared after they were entered count as none.
        Enter(frm.txtHrsRegular, "40", frm.txtHrsOT)
        Enter(frm.txtHrsOT, "2", frm.txtHrsVacation)
        Enter(frm.txtHrsRegular, "", frm.txtHrsOT)
        Enter(frm.txtHrsOT, "", frm.txtHrsVacation)
        Assert.Equal(Money(0), frm.txtGrossIncome.Text)
    End Sub

    <Fact>
    Public Sub PendingRowsAreDeletedAndEditsCancelled()
        Dim frm As frmPayroll = LoadedPayroll()
        ' Changing UD1Input enables Cancel, which restores the 5.00 shown before the change.
        Enter(frm.txtUD1Input, "10", frm.txtHrsRegular)
        Assert.True(frm.btnCancel.Enabled)
        frm.btnCancel.PerformClick()
        Assert.Equal("5.00", frm.txtUD1Input.Text)
        ' Yes answers the delete question, and only the shown Adams row goes.
        Answers.Enqueue(DialogResult.Yes)
        frm.btnDelete.PerformClick()
        Assert.Equal("222-22-2222", Table("SELECT SSN FROM TempWageData").Rows.Cast(Of DataRow).Single()(0))
        ' Yes to delete all empties TempWageData, which leaves nothing to submit.
        Answers.Enqueue(DialogResult.Yes)
        frm.btnDeleteAll.PerformClick()
        Assert.Equal(0, Table("SELECT * FROM TempWageData").Rows.Count)
        Assert.False(frm.btnSubmitPayroll.Enabled)
    End Sub

    <Fact>
    Public Sub ArchivedPayrollIsEditedAndSaved()
        ' Adams is archived with 40 hours, 800, before the edit.
        Dim frm As frmPayroll = LoadedPayroll()
        Enter(frm.txtHrsRegular, "40", frm.txtHrsOT)
        Answers.Enqueue(DialogResult.No)
        frm.btnSubmitPayroll.PerformClick()

        frm = OpenPayroll("3/6/2026")
        Assert.Equal("Payroll History (Edit)", frm.lblTitle.Text)
        Assert.False(frm.btnSubmitPayroll.Enabled)
        ' Slots 1 and 3 are set as percents; slot 2, not set as a percent, shows $.
        Assert.Equal({"%", "$", "%"}, {frm.lblUD1Symbol.Text, frm.lblUD2Symbol.Text, frm.lblUD3Symbol.Text})
        Assert.Equal(Money(800), frm.txtGrossIncome.Text)
        Enter(frm.txtHrsRegular, "30", frm.txtHrsOT)
        Assert.Equal(Money(600), frm.txtGrossIncome.Text)
        ' Home writes the edit back: 30 h x 20 = 600, the 401(k) takes 5% of it, 30, and taxable
        ' is 600 - 30 = 570.
        frm.btnHome.PerformClick()
        Assert.False(frm.Visible)
        Dim adams As DataRow = Archived("111-11-1111")
        Assert.Equal(New Decimal() {600, 30, 570}, {adams("PayRegular"), adams("UD1Val"), adams("GrossTaxableIncome")})
        Assert.Equal(30.0F, adams("HrsRegular"))
    End Sub

    ' A monthly period starts on the 1st of the month it ends, whatever the month before holds;
    ' a typed end that is no month end still gets the month that ends on it.
    <Fact>
    Public Sub MonthlyPeriodStartsOnTheFirst()
        ' With PayPeriodInfo cleared, the monthly start comes from the end date alone.
        Exec("UPDATE Company SET PayPeriodDesc = 'Monthly', PayPeriodInfo = NULL")
        Dim frm As frmPayroll = LoadedPayroll("02/28/2027")
        Assert.Equal("02/01/2027", frm.txtDateStartPeriod.Text)
        ' 11/15 is no month end, so the start is the day after 10/15, one month back.
        Enter(frm.cboDateSelected, "11/15/2026", frm.cboEmployees)
        Assert.Equal("10/16/2026", frm.txtDateStartPeriod.Text)
        Enter(frm.cboDateSelected, "11/30/2026", frm.cboEmployees)
        Assert.Equal("11/01/2026", frm.txtDateStartPeriod.Text)
        ' Submitting keeps the 11/1 start in Baker's archived row.
        Answers.Enqueue(DialogResult.No)
        frm.btnSubmitPayroll.PerformClick()
        Assert.Equal(#11/1/2026#, Archived("222-22-2222")("DateStartPeriod"))
    End Sub

    ' Items set up past the fifth are left out, as the five slots of the payroll have no room.
    <Fact>
    Public Sub ItemsPastTheFifthAreLeftOut()
        ' Items 6 and 7 get descriptions, yet slot 1 still shows item 1's.
        For i As Integer = 6 To 7
            Exec("INSERT INTO UDPayrollDeductions (ID, Description) VALUES (" & i & ", 'Extra')")
            Exec("INSERT INTO UDPayrollWages (ID, Description) VALUES (" & i & ", 'Extra')")
        Next
        LoadedPayroll()
        Dim adams As DataRow = Table("SELECT * FROM TempWageData WHERE SSN = '111-11-1111'").Rows(0)
        Assert.Equal({"* 401(k)", "Bonus"}, {adams("UD1Desc"), adams("UDPay1Desc")})
    End Sub

    <Fact>
    Public Sub SSNKeepsItsLeadingZero()
        ' The SSN is stored without dashes and starts with 0; the box must show all nine digits
        ' with the dashes.
        Exec("UPDATE Employee SET SSN = '012345678' WHERE LName = 'Adams'")
        Assert.Equal("012-34-5678", LoadedPayroll().txtSSN.Text)
    End Sub
End Class
