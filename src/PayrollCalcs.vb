' Pay, deductions and taxes of one payroll row (TempWageData or PayrollArchive), for
' frmPayroll.CalcPayrollAll. The employee's settings come from the row; the deduction settings and
' the year-to-date totals from the payroll file; the rates from the tax tables file. Both
' connections are the caller's, open, and stay open. Amounts are rounded to cents.
Friend Class PayrollCalcs
    Private mcnPayroll As OleDb.OleDbConnection
    Private mcnTaxTable As OleDb.OleDbConnection
    Private mdrPayroll As DataRow
    Private dbh As New DBHelper

    Public Sub New(ByVal cnPayroll As OleDb.OleDbConnection, ByVal cnTaxTable As OleDb.OleDbConnection, ByVal drPayroll As DataRow)
        mcnPayroll = cnPayroll
        mcnTaxTable = cnTaxTable
        mdrPayroll = drPayroll
    End Sub

    Protected Friend Function CalcPaySalary() As Single
        If Not mdrPayroll.Item("Salary") Then Return 0
        Return Cents(Value("SalaryAnnual") / PeriodsPerYear())
    End Function

    Protected Friend Function CalcPayRegular() As Single
        Return HourlyPay("HrsRegular")
    End Function

    ' Overtime is paid to salaried employees too, at the hourly rate they have.
    Protected Friend Function CalcPayOT() As Single
        Return Cents(Value("HrsOT") * Value("PayRate_HR") * Value("OTMultiplier"))
    End Function

    Protected Friend Function CalcPaySick() As Single
        Return HourlyPay("HrsSick")
    End Function

    Protected Friend Function CalcPayVacation() As Single
        Return HourlyPay("HrsVacation")
    End Function

    ''' <summary>
    ''' The UDnInput amount, or that percent of gross when the deduction is set as a percent of
    ''' income, and no more than what is left of its annual limit (0 means none) this year.
    ''' </summary>
    Protected Friend Function CalcDeduction(ByVal intItem As Integer, ByVal sngGross As Single, ByVal dtPayroll As Date) As Single
        Dim sngDeduct As Single = Value("UD" & intItem & "Input")
        With GetRows("SELECT PctOfIncome, AnnualLimit FROM UDPayrollDeductions WHERE ID = ?", mcnPayroll, intItem)
            If .Rows.Count > 0 Then
                If .Rows(0).Item("PctOfIncome") Then sngDeduct = sngDeduct * sngGross / 100
                If .Rows(0).Item("AnnualLimit") > 0 Then
                    sngDeduct = WithinLimit(sngDeduct, .Rows(0).Item("AnnualLimit"), ArchiveYTD("UD" & intItem & "Val", dtPayroll.Year, True))
                End If
            End If
        End With
        Return Cents(sngDeduct)
    End Function

    Protected Friend Function CalcFedUnempTax(ByVal sngGross As Single, ByVal dtPayroll As Date) As Single
        If Not mdrPayroll.Item("CollectFedUnempTax") Then Return 0
        Dim sngWage As Single = WithinLimit(sngGross, FederalRate("FUTAWageLimit", dtPayroll.Year), ArchiveYTD("GrossIncome", dtPayroll.Year, True))
        Return Cents(sngWage * FederalRate("FUTARate", dtPayroll.Year) / 100)
    End Function

    ' The rate (in percent) and wage limit are the company's, copied into the row.
    Protected Friend Function CalcStateUnempTax(ByVal sngGross As Single, ByVal dtPayroll As Date) As Single
        If Not mdrPayroll.Item("CollectStateUnempTax") Then Return 0
        Dim sngWage As Single = WithinLimit(sngGross, Value("StateUnEmpWageLimit"), ArchiveYTD("GrossIncome", dtPayroll.Year, True))
        Return Cents(sngWage * Value("StateUnEmpTaxRate") / 100)
    End Function

    Protected Friend Function CalcGrossTaxable(ByVal sngGross As Single, ByVal sngDeduct1 As Single, ByVal sngDeduct2 As Single, ByVal sngDeduct3 As Single, ByVal sngDeduct4 As Single, ByVal sngDeduct5 As Single) As Single
        Return LessDeductions(sngGross, "UDTaxableBits", sngDeduct1, sngDeduct2, sngDeduct3, sngDeduct4, sngDeduct5)
    End Function

    Protected Friend Function CalcGrossFICATaxable(ByVal sngGross As Single, ByVal sngDeduct1 As Single, ByVal sngDeduct2 As Single, ByVal sngDeduct3 As Single, ByVal sngDeduct4 As Single, ByVal sngDeduct5 As Single, ByVal dtPayroll As Date) As Single
        Return LessDeductions(sngGross, "UDFICATaxableBits", sngDeduct1, sngDeduct2, sngDeduct3, sngDeduct4, sngDeduct5)
    End Function

    ' The FICA taxable pay, as far as it stays under the Social Security wage base this year.
    Protected Friend Function CalcGrossSSTaxable(ByVal sngGross As Single, ByVal sngDeduct1 As Single, ByVal sngDeduct2 As Single, ByVal sngDeduct3 As Single, ByVal sngDeduct4 As Single, ByVal sngDeduct5 As Single, ByVal dtPayroll As Date) As Single
        Return UnderSSWageBase(CalcGrossFICATaxable(sngGross, sngDeduct1, sngDeduct2, sngDeduct3, sngDeduct4, sngDeduct5, dtPayroll), dtPayroll.Year)
    End Function

    ' The archived SS taxable pay of the year, this row's own archived record included (edit mode
    ' takes the row's amount off itself).
    Protected Friend Function GrossSSIncomeYTD(ByVal intYear As Integer) As Single
        Return ArchiveYTD("GrossSSTaxableIncome", intYear, False)
    End Function

    Protected Friend Function SSIncomeLimit(ByVal intYear As Integer) As Single
        Return FederalRate("SSIncomeLimit", intYear)
    End Function

    ' The caller passes the FICA taxable pay: only the part under the wage base is taxed.
    Protected Friend Function CalcSSTax(ByVal sngFICATaxable As Single, ByVal dtPayroll As Date) As Single
        If Not mdrPayroll.Item("CollectSocialSecurityTax") Then Return 0
        Return Cents(UnderSSWageBase(sngFICATaxable, dtPayroll.Year) * FederalRate("SSRate", dtPayroll.Year) / 100)
    End Function

    Protected Friend Function CalcMedicareTax(ByVal sngFICATaxable As Single, ByVal dtPayroll As Date) As Single
        If Not mdrPayroll.Item("CollectMedicareTax") Then Return 0
        Return Cents(sngFICATaxable * FederalRate("MedicareRate", dtPayroll.Year) / 100)
    End Function

    ''' <summary>
    ''' The taxable pay (the caller passes gross) less the allowances, through the brackets of the
    ''' pay period's IncomeTaxRates table for the federal marital status, plus the additional
    ''' amount the employee asked for.
    ''' </summary>
    Protected Friend Function CalcFedIncometax(ByVal sngGross As Single, ByVal dtPayroll As Date) As Single
        If Not mdrPayroll.Item("CollectFedIncomeTax") Then Return 0
        Dim strPeriod As String = mdrPayroll.Item("PayPeriodDesc").ToString
        Dim sngWage As Single = TaxablePay(sngGross) - Value("NumOfAllowances") * FederalRate("Allowance" & strPeriod, dtPayroll.Year)
        Dim sngTax As Single = BracketTax("IncomeTaxRates" & strPeriod & " WHERE WageOver <= ? AND Year = ? AND MaritalStatus = ?", _
                                          sngWage, TaxYear(dtPayroll.Year), mdrPayroll.Item("MaritalStatus").ToString)
        Return Cents(sngTax + Value("FedIncomeTaxAdditional"))
    End Function

    ''' <summary>
    ''' By the employment state's row in States: no income tax gives 0; a percent of federal tax
    ''' takes that percent of the federal tax before its additional amount; otherwise the annual
    ''' taxable pay less the state's deductions goes through the state's brackets for the state
    ''' marital status, less the allowance credits, plus the county's rate on it, per period. The
    ''' employee's additional state amount is added. No state here deducts the SS and Medicare tax.
    ''' </summary>
    Protected Friend Function CalcStateIncomeTax(ByVal sngGross As Single, ByVal sngFedIncomeTax As Single, ByVal sngSSTax As Single, ByVal sngMedicareTax As Single, ByVal dtPayroll As Date) As Single
        If Not mdrPayroll.Item("CollectStateIncomeTax") Then Return 0
        Dim strState As String = mdrPayroll.Item("EmploymentState").ToString
        Dim strStatus As String = mdrPayroll.Item("MaritalStatusState").ToString
        Dim sngFedTax As Single = sngFedIncomeTax - Value("FedIncomeTaxAdditional")
        With GetRows("SELECT IncomeTax, FixedPctOfFedTax FROM States WHERE StateAbbr = ?", mcnTaxTable, strState)
            If .Rows.Count = 0 OrElse Not .Rows(0).Item("IncomeTax") Then Return 0
            If .Rows(0).Item("FixedPctOfFedTax") Then
                Return Cents(sngFedTax * Value("StateTaxPctFedTax") / 100 + Value("StateIncomeTaxAdditional"))
            End If
        End With

        Dim intYear As Integer = TaxYear(dtPayroll.Year)
        Dim intPeriods As Integer = PeriodsPerYear()
        Dim sngWage As Single = TaxablePay(sngGross) * intPeriods
        Dim sngCredit As Single
        With GetRows("SELECT * FROM StateIncomeTaxSettings WHERE Year = ? AND StateAbbr = ? AND MaritalStatusState = ?", mcnTaxTable, intYear, strState, strStatus)
            If .Rows.Count > 0 Then
                sngWage = sngWage - .Rows(0).Item("StdDeduction") - Value("NumOfAllowancesState") * .Rows(0).Item("Allowance") _
                          - Value("NumOfAllowancesState1") * .Rows(0).Item("AllowanceAdditional")
                If .Rows(0).Item("FedTaxDeductible") Then sngWage = sngWage - sngFedTax * intPeriods
                sngCredit = Value("NumOfAllowancesState") * .Rows(0).Item("AllowanceCredit")
            End If
        End With
        If sngWage < 0 Then sngWage = 0

        Dim sngTax As Single = BracketTax("StateIncomeTaxRates WHERE WageOver <= ? AND Year = ? AND StateAbbr = ? AND MaritalStatusState = ?", _
                                          sngWage, intYear, strState, strStatus) - sngCredit
        If sngTax < 0 Then sngTax = 0
        With GetRows("SELECT ResidentRate, NonResidentRate FROM CountyTaxRates WHERE Year = ? AND StateAbbr = ? AND CountyCode = ?", mcnTaxTable, intYear, strState, mdrPayroll.Item("EmploymentCounty").ToString)
            If .Rows.Count > 0 Then
                If mdrPayroll.Item("ResidentStatusState").ToString = "N" Then
                    sngTax = sngTax + sngWage * .Rows(0).Item("NonResidentRate") / 100
                Else
                    sngTax = sngTax + sngWage * .Rows(0).Item("ResidentRate") / 100
                End If
            End If
        End With
        Return Cents(sngTax / intPeriods + Value("StateIncomeTaxAdditional"))
    End Function

    ' An amount to the nearest cent, a half cent up. It comes as a Decimal, so that a product
    ' worked out in Single (13.775 is 13.7749996 there) counts at the seven digits Single holds.
    Private Function Cents(ByVal decAmount As Decimal) As Single
        Return Math.Round(decAmount, 2, MidpointRounding.AwayFromZero)
    End Function

    ' A number of the row; empty (rows copied from Employee lack the pay columns) gives 0.
    Private Function Value(ByVal strColumn As String) As Single
        Return dbh.NumberCheck(mdrPayroll.Item(strColumn))
    End Function

    ' Hours at the hourly rate; a salaried employee's salary covers them.
    Private Function HourlyPay(ByVal strHours As String) As Single
        If mdrPayroll.Item("Salary") Then Return 0
        Return Cents(Value(strHours) * Value("PayRate_HR"))
    End Function

    Private Function PeriodsPerYear() As Integer
        Select Case mdrPayroll.Item("PayPeriodDesc").ToString
            Case "Daily" : Return 260
            Case "Weekly" : Return 52
            Case "Biweekly" : Return 26
            Case "Semimonthly" : Return 24
            Case "Monthly" : Return 12
        End Select
    End Function

    ' Gross less the deductions whose flag in the bit string column is 0 (deduction 1 is the last
    ' character, as StringToByteArray reads it), never below 0.
    Private Function LessDeductions(ByVal sngGross As Single, ByVal strBitsColumn As String, ByVal ParamArray sngDeduct() As Single) As Single
        Dim i As Integer
        LessDeductions = sngGross
        For i = 1 To 5
            If Mid(mdrPayroll.Item(strBitsColumn).ToString, 6 - i, 1) = "0" Then LessDeductions = LessDeductions - sngDeduct(i - 1)
        Next
        If LessDeductions < 0 Then LessDeductions = 0
    End Function

    ' The income taxable pay, from the deductions already in the row.
    Private Function TaxablePay(ByVal sngGross As Single) As Single
        Return LessDeductions(sngGross, "UDTaxableBits", Value("UD1Val"), Value("UD2Val"), Value("UD3Val"), Value("UD4Val"), Value("UD5Val"))
    End Function

    ' The part of an amount that still fits under a yearly limit of which sngYTD is used.
    Private Function WithinLimit(ByVal sngAmount As Single, ByVal sngLimit As Single, ByVal sngYTD As Single) As Single
        Return Math.Max(0, Math.Min(sngAmount, sngLimit - sngYTD))
    End Function

    ' The part of the FICA taxable pay that the archived SS taxable pay of the year leaves under
    ' the Social Security wage base.
    Private Function UnderSSWageBase(ByVal sngFICATaxable As Single, ByVal intYear As Integer) As Single
        Return WithinLimit(sngFICATaxable, SSIncomeLimit(intYear), ArchiveYTD("GrossSSTaxableIncome", intYear, True))
    End Function

    ' This employee's total of a PayrollArchive column over the calendar year, Manual records
    ' included; blnOthers leaves out the row's own archived record.
    Private Function ArchiveYTD(ByVal strColumn As String, ByVal intYear As Integer, ByVal blnOthers As Boolean) As Single
        Dim strQuery As String = "SELECT SUM(" & strColumn & ") AS Total FROM PayrollArchive WHERE SSN = ? AND DateEndPeriod >= ? AND DateEndPeriod < ?"
        Dim values As New ArrayList
        values.Add(mdrPayroll.Item("SSN"))
        values.Add(New Date(intYear, 1, 1))
        values.Add(New Date(intYear + 1, 1, 1))
        If blnOthers Then
            strQuery = strQuery & " AND NOT (DateEndPeriod = ? AND DateSubmitted = ?)"
            values.Add(mdrPayroll.Item("DateEndPeriod"))
            values.Add(mdrPayroll.Item("DateSubmitted"))
        End If
        Return dbh.NumberCheck(GetRows(strQuery, mcnPayroll, values.ToArray).Rows(0).Item("Total"))
    End Function

    ' The year whose rates serve intYear: the latest up to it, or else the earliest in the file.
    Private Function TaxYear(ByVal intYear As Integer) As Integer
        Dim dr As DataRow
        For Each dr In GetRows("SELECT DISTINCT Year FROM IncomeTaxRatesWeekly ORDER BY Year", mcnTaxTable).Rows
            If TaxYear = 0 Or dr.Item("Year") <= intYear Then TaxYear = dr.Item("Year")
        Next
    End Function

    Private Function FederalRate(ByVal strColumn As String, ByVal intYear As Integer) As Single
        With GetRows("SELECT " & strColumn & " FROM FederalTaxRates WHERE Year = ?", mcnTaxTable, TaxYear(intYear))
            If .Rows.Count > 0 Then Return .Rows(0).Item(strColumn)
        End With
    End Function

    ' BaseTax plus Pct percent of the wage over WageOver, from the highest bracket of the table and
    ' conditions given (the wage is their first value) that the wage reaches.
    Private Function BracketTax(ByVal strTableWhere As String, ByVal ParamArray values() As Object) As Single
        With GetRows("SELECT TOP 1 WageOver, BaseTax, Pct FROM " & strTableWhere & " ORDER BY WageOver DESC", mcnTaxTable, values)
            If .Rows.Count > 0 Then Return .Rows(0).Item("BaseTax") + (values(0) - .Rows(0).Item("WageOver")) * .Rows(0).Item("Pct") / 100
        End With
    End Function

    ' The rows of a query whose ? markers take the values in turn.
    Private Function GetRows(ByVal strQuery As String, ByVal cnn As OleDb.OleDbConnection, ByVal ParamArray values() As Object) As DataTable
        Dim da As New OleDb.OleDbDataAdapter(strQuery, cnn)
        Dim i As Integer
        For i = 0 To values.Length - 1
            da.SelectCommand.Parameters.AddWithValue("@P" & i, values(i))
        Next
        GetRows = New DataTable
        da.Fill(GetRows)
    End Function
End Class
