' Pay, deductions and taxes through PayrollCalcs as frmPayroll.CalcPayrollAll uses it: both files
' open, one TempWageData or PayrollArchive row, the members called in the caller's forms.
Public Class PayrollCalcsTests
    Inherits PayrollFileTest

    ' The program's OleDb stand-in, which this project can't name beside System.Data's.
    Private ReadOnly cnPayroll As Object = Open(dbh.strCnnPayroll)
    ''' <summary>
    ''' Field initializers run after PayrollFileTest's constructor, so both connections open on the
    ''' fresh copy of the payroll file.
    ''' </summary>
    Private ReadOnly cnTaxTable As Object = Open(dbh.strCnnTaxtable)
    Private ReadOnly dtEnd As Date = #3/6/2026#

    ''' <summary>
    ''' Builds the connection class of the assembly that holds DBHelper by its name; Open here and
    ''' Close in Dispose run late-bound through Object.
    ''' </summary>
    Private Shared Function Open(ByVal strCnn As String) As Object
        Open = Activator.CreateInstance(GetType(DBHelper).Assembly.GetType("System.Data.OleDb.OleDbConnection"), strCnn)
        Open.Open()
    End Function

    ''' <summary>
    ''' Closes the connections before the base Dispose deletes the file they were opened on.
    ''' </summary>
    Public Overrides Sub Dispose()
        cnPayroll.Close()
        cnTaxTable.Close()
        MyBase.Dispose()
    End Sub

    ' Employee 111-22-3333's weekly pending row ending dtEnd, with the given columns set.
    Private Function Pending(ByVal columns As String, ByVal values As String) As DataRow
        ' Columns and values are spliced into the SQL as written, so text values carry their own
        ' quotes; returning the first row relies on each test inserting only one pending row.
        Exec("INSERT INTO TempWageData (SSN, PayPeriodDesc, DateEndPeriod, DateSubmitted, " & columns & ") VALUES ('111-22-3333', 'Weekly', '2026-03-06 00:00:00', '2026-03-09 10:00:00', " & values & ")")
        Return Table("SELECT * FROM TempWageData").Rows(0)
    End Function

    ''' <summary>
    ''' Another strSSN adds a row that this employee's year-to-date sums are expected to skip.
    ''' </summary>
    Private Sub Archive(ByVal strEnd As String, ByVal columns As String, ByVal values As String, Optional ByVal strSSN As String = "111-22-3333")
        Exec("INSERT INTO PayrollArchive (SSN, PayPeriodDesc, DateEndPeriod, DateSubmitted, " & columns & ") VALUES ('" & strSSN & "', 'Weekly', '" & strEnd & " 00:00:00', '" & strEnd & " 10:00:00', " & values & ")")
    End Sub

    Private Function Calcs(ByVal row As DataRow) As PayrollCalcs
        Return New PayrollCalcs(cnPayroll, cnTaxTable, row)
    End Function

    <Fact>
    Public Sub HourlyPayWithOvertime()
        ' At 20 an hour: 40 h = 800, 5 OT h x 1.5 = 150, 8 sick h = 160, 4 vacation h = 80; Salary
        ' is not set, so salary pay is 0.
        Dim pr As PayrollCalcs = Calcs(Pending("PayRate_HR, OTMultiplier, HrsRegular, HrsOT, HrsSick, HrsVacation", "20, 1.5, 40, 5, 8, 4"))
        Assert.Equal(New Single() {0, 800, 150, 160, 80}, {pr.CalcPaySalary, pr.CalcPayRegular, pr.CalcPayOT, pr.CalcPaySick, pr.CalcPayVacation})
    End Sub

    ' A half cent goes up, whether the product is exact in binary (0.5 h at 20.25) or not (1.45%
    ' of 950).
    <Fact>
    Public Sub HalfCentRoundsUp()
        ' 0.5 x 20.25 = 10.125 and 950 x 1.45% = 13.775, each ending on a half cent.
        Dim pr As PayrollCalcs = Calcs(Pending("PayRate_HR, HrsRegular, CollectMedicareTax", "20.25, 0.5, 1"))
        Assert.Equal(10.13F, pr.CalcPayRegular)
        Assert.Equal(13.78F, pr.CalcMedicareTax(950, dtEnd))
    End Sub

    <Fact>
    Public Sub SalaryPerPeriodForEachPayPeriod()
        ' The expected amounts are 52000 over 260, 52, 26, 24 and 12, to the cent; overtime is 2 x
        ' 25 x 1.5 = 75.
        Dim row As DataRow = Pending("Salary, SalaryAnnual, PayRate_HR, OTMultiplier, HrsRegular, HrsOT, HrsSick", "1, 52000, 25, 1.5, 40, 2, 8")
        Dim expected As New Dictionary(Of String, Single) From {{"Daily", 200}, {"Weekly", 1000}, {"Biweekly", 2000}, {"Semimonthly", 2166.67}, {"Monthly", 4333.33}}
        For Each period As String In expected.Keys
            row("PayPeriodDesc") = period
            Dim pr As PayrollCalcs = Calcs(row)
            Assert.Equal(expected(period), pr.CalcPaySalary)
            ' the salary covers the hours; overtime is still paid
            Assert.Equal(New Single() {0, 75, 0}, {pr.CalcPayRegular, pr.CalcPayOT, pr.CalcPaySick})
        Next
    End Sub

    <Fact>
    Public Sub DeductionsByPercentAndAnnualLimitThenTaxablePay()
        Exec("INSERT INTO UDPayrollDeductions VALUES (1, '401(k)', 0, 1, 0, 1), (2, 'Loan', 500, 0, 1, 1), (3, 'Health', 0, 0, 0, 0)")
        ' 400 taken this year leaves 100 of Loan's 500; the 300 of December 2025 falls in another
        ' year.
        Archive("2026-02-27", "UD2Val", "400")
        Archive("2025-12-26", "UD2Val", "300")
        Dim pr As PayrollCalcs = Calcs(Pending("UD1Input, UD2Input, UD3Input, UDTaxableBits, UDFICATaxableBits", "5, 200, 50, '00010', '00011'"))
        ' 5% of gross; 200 stopped at what is left of 500 this year; 50 fixed
        Assert.Equal(New Single() {50, 100, 50}, {pr.CalcDeduction(1, 1000, dtEnd), pr.CalcDeduction(2, 1000, dtEnd), pr.CalcDeduction(3, 1000, dtEnd)})
        ' 900 and 950 fit each bit string read from its right end, deduction 1 last, with a 0
        ' taking that deduction out: 1000 - 50 - 50 for income tax and 1000 - 50 for FICA.
        Assert.Equal(900, pr.CalcGrossTaxable(1000, 50, 100, 50, 0, 0))
        Assert.Equal(950, pr.CalcGrossFICATaxable(1000, 50, 100, 50, 0, 0, dtEnd))
        ' 50 - 50 - 50 would be -50; the taxable base is expected to stop at 0.
        Assert.Equal(0, pr.CalcGrossTaxable(50, 50, 100, 50, 0, 0))
    End Sub

    <Fact>
    Public Sub SocialSecurityStopsAtWageBase()
        Dim cols As String = "CollectSocialSecurityTax, CollectMedicareTax, GrossSSTaxableIncome"
        ' Only this employee's 2026 rows count toward the 180000 below; the 2025 row and the
        ' 999-88-7777 row are left out.
        Archive("2026-01-30", cols, "1, 1, 90000")
        Archive("2026-02-27", cols, "1, 1, 90000")
        Archive("2025-12-26", cols, "1, 1, 100000")
        Archive("2026-02-27", cols, "1, 1, 100000", "999-88-7777")
        Dim pr As PayrollCalcs = Calcs(Pending("CollectSocialSecurityTax, CollectMedicareTax, UDFICATaxableBits", "1, 1, '11111'"))
        ' 184500 - 180000 leaves 4500 under the base: 6.2% of it is 279, while Medicare takes
        ' 1.45% of all 10000, which is 145.
        Assert.Equal(4500, pr.CalcGrossSSTaxable(10000, 0, 0, 0, 0, 0, dtEnd))
        Assert.Equal(279, pr.CalcSSTax(10000, dtEnd))
        Assert.Equal(145, pr.CalcMedicareTax(10000, dtEnd))

        ' edit mode: the archived row is recalculated against the others of its year
        Dim row As DataRow = Table("SELECT * FROM PayrollArchive WHERE DateEndPeriod = #2/27/2026# AND SSN = '111-22-3333'").Rows(0)
        pr = Calcs(row)
        Assert.Equal(180000, pr.GrossSSIncomeYTD(2026))
        Assert.Equal(184500, pr.SSIncomeLimit(2026))
        ' 6.2% of the whole 90000: without this row's own 90000 only January's counts, and 184500
        ' - 90000 = 94500 covers it.
        Assert.Equal(5580, pr.CalcSSTax(90000, #2/27/2026#))
        ' a year before the tax tables' first takes their first
        Assert.Equal(184500, pr.SSIncomeLimit(2025))
    End Sub

    <Fact>
    Public Sub FederalWithholdingFromBracketAndAllowances()
        ' 1200 - 100 - 165.38 = 934.62; 23.90 + 12% x 551.62 = 90.09, plus the 10 additional, is
        ' 100.09.
        Dim row As DataRow = Pending("CollectFedIncomeTax, MaritalStatus, NumOfAllowances, FedIncomeTaxAdditional, UD1Val, UDTaxableBits", "1, 'S', 2, 10, 100, '00000'")
        ' (1200 - 100 pre-tax - 2 x 82.69): 23.90 + 12% over 383, plus 10
        Assert.Equal(100.09F, Calcs(row).CalcFedIncometax(1200, dtEnd))
        ' Monthly: 5000 - 100 - 358.33 = 4541.67; 12% of the 866.67 over 3675 is 104.00, plus
        ' 206.70.
        row("PayPeriodDesc") = "Monthly"
        row("MaritalStatus") = "M"
        row("NumOfAllowances") = 1
        row("FedIncomeTaxAdditional") = 0
        ' (5000 - 100 - 358.33): 206.70 + 12% over 3675
        Assert.Equal(310.7F, Calcs(row).CalcFedIncometax(5000, dtEnd))
    End Sub

    <Fact>
    Public Sub StateTaxFollowsTheStateRules()
        Dim row As DataRow = Pending("CollectStateIncomeTax, FedIncomeTaxAdditional, StateTaxPctFedTax, UDTaxableBits", "1, 10, 25, '11111'")
        ' Each call writes into the same row and builds a new PayrollCalcs, so fields set between
        ' calls, such as EmploymentCounty, carry into the later ones.
        Dim tax = Function(state As String, status As String, allowances As Integer, allowances1 As Integer)
                      row("EmploymentState") = state
                      row("MaritalStatusState") = status
                      row("NumOfAllowancesState") = allowances
                      row("NumOfAllowancesState1") = allowances1
                      ' 110 is the federal tax with its additional 10; 62 and 14.5 are 6.2% and
                      ' 1.45% of the weekly 1000.
                      Return Calcs(row).CalcStateIncomeTax(1000, 110, 62, 14.5, dtEnd)
                  End Function
        ' The expected amounts are the yearly tax over 52: NJ 900 / 52 = 17.31, AL 2075 / 52 =
        ' 39.90, CA (1377.78 - 316.80) / 52 = 20.40.
        Assert.Equal(0, tax("FL", "", 0, 0))
        ' 25% of the federal tax without its additional 10
        Assert.Equal(25, tax("VT", "", 0, 0))
        ' NJ letter B: 52000 - 2 x 1000 = 50000 -> 900 a year
        Assert.Equal(17.31F, tax("NJ", "B", 2, 0))
        ' AL: 52000 - 4000 - 500 - federal 100 x 52 -> 2075 a year
        Assert.Equal(39.9F, tax("AL", "S", 1, 0))
        ' CA: 52000 - 5706 - 1000 -> 1377.78, less 2 credits of 158.40
        Assert.Equal(20.4F, tax("CA", "S", 2, 1))
        ' MD: 52000 - 3350 - 3200 = 45450 -> 2106.38 + Baltimore City's 3.2% (non-resident 2.25%)
        row("EmploymentCounty") = "BC"
        row("ResidentStatusState") = "R"
        ' Resident 3.2% of 45450 = 1454.40, and (2106.38 + 1454.40) / 52 = 68.48; non-resident
        ' 2.25% = 1022.63, and (2106.38 + 1022.63) / 52 = 60.17.
        Assert.Equal(68.48F, tax("MD", "S", 1, 0))
        row("ResidentStatusState") = "N"
        Assert.Equal(60.17F, tax("MD", "S", 1, 0))
    End Sub

    <Fact>
    Public Sub UnemploymentTaxesStopAtWageLimits()
        ' 6500 paid this year leaves 700 under the state's 7200 and 500 under the federal 7000;
        ' the 20000 of 2025 falls in another year.
        Archive("2026-02-27", "GrossIncome", "6500")
        Archive("2025-12-26", "GrossIncome", "20000")
        Dim pr As PayrollCalcs = Calcs(Pending("CollectFedUnempTax, CollectStateUnempTax, StateUnEmpTaxRate, StateUnEmpWageLimit", "1, 1, 2.7, 7200"))
        ' 0.6% of 500 = 3; 2.7% of 700 = 18.90.
        Assert.Equal(3, pr.CalcFedUnempTax(1000, dtEnd))
        Assert.Equal(18.9F, pr.CalcStateUnempTax(1000, dtEnd))
    End Sub

    <Fact>
    Public Sub CollectFlagOffGivesZero()
        ' No Collect column is set, so each tax is expected to be 0 even though additional
        ' amounts, a state, a status and rates are filled in.
        Dim pr As PayrollCalcs = Calcs(Pending("MaritalStatus, FedIncomeTaxAdditional, StateIncomeTaxAdditional, EmploymentState, MaritalStatusState, StateUnEmpTaxRate, StateUnEmpWageLimit, UDTaxableBits",
                                               "'S', 10, 5, 'NJ', 'A', 2.7, 7000, '11111'"))
        Assert.Equal(New Single() {0, 0, 0, 0, 0, 0}, {pr.CalcSSTax(1000, dtEnd), pr.CalcMedicareTax(1000, dtEnd), pr.CalcFedIncometax(1000, dtEnd),
                                          pr.CalcStateIncomeTax(1000, 100, 62, 14.5, dtEnd), pr.CalcFedUnempTax(1000, dtEnd), pr.CalcStateUnempTax(1000, dtEnd)})
    End Sub
End Class
