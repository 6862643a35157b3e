' Recalculates one payroll row's pay, deductions and taxes, and builds the pay-period date lists
' from the Company table's PayPeriodDesc. CalcPayrollAll takes state unemployment settings from
' the first Company row and hands the chosen mdtReadDB row and two open connections to a
' PayrollCalcs object. It then writes every result back into that same row, which bmb positions
' over for LoadText, CancelRowUpdate and Columnchanged. LoadPayrollDates picks one LoadDates
' routine per period description to fill cboDateSelected, newest date first, and each routine then
' selects the date from ReadTempPayrollDate; GetDateStart works back from that same saved date to
' the period's first day. LoadAllEmployees and LoadEmployee copy Employee rows into TempWageData
' when absent. Option Compare Text makes every string comparison here, including the Select Case
' on period names, ignore letter case.
Option Compare Text

Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports RichTextBoxPrintCtrl


Imports System.IO.IsolatedStorage

Imports System.Convert
Imports System.Array


Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This recalculates one row of mdtReadDB, at index intRow, and writes every pay, deduction
    ''' and tax amount back into it. An index outside the table leaves the row untouched, but both
    ''' connections are still opened and closed.
    ''' </summary>
    Private Sub CalcPayrollAll(ByVal intRow As Integer)
        'Recalculate and/or save payroll calculations
        If bmb.Count <= 0 Then Exit Sub

        ' Both connections are opened before the row index is checked and passed open to
        ' PayrollCalcs; they are closed only after the whole calculation has run.
        Dim mcnPayroll As New OleDb.OleDbConnection(dbh.strCnnPayroll)
        Dim mcnTaxTable As New OleDb.OleDbConnection(dbh.strCnnTaxtable)
        Dim dt As New DataTable
        Dim strSQL As String = "SELECT TOP 1 *  FROM Company "
        ' Only the first Company row is used, and dt.Rows(0) below requires that the Company table
        ' holds at least one row.
        dbh.GetTable(dt, strSQL, dbh.strCnnPayroll)

        mcnPayroll.Open()
        mcnTaxTable.Open()

        ' Every amount is kept as Single, so all sums and products here run in single precision
        ' before being stored in the row.
        Dim dblNetIncome, dblGrossIncome, _
            dblSSTax, dblMedicareTax, _
            dblIncomeTax, dblStateIncomeTax, _
            dblGrossTaxableIncome, dblGrossFICATaxableIncome, _
            dblPayVacation, dblPaySick, _
            dblPaySalary, dblPayOT, dblPayRegular As Single
        Dim dblPayUserDef1, _
            dblPayUserDef2, dblPayUserDef3, dblPayUserDef4, dblPayUserDef5 As Single
        Dim dblDeductUserDef1, dblDeductUserDef2, dblDeductUserDef3, dblDeductUserDef4, dblDeductUserDef5 As Single
        Dim dblStateUnEmpTax, dblFederalUnEmpTax As Single
        Dim dblGrossSSTaxableIncome As Single

        'temp payroll table
        With mdtReadDB
            ' Only the upper bound of intRow is tested, so callers must pass a non-negative index.
            If .Rows.Count > 0 AndAlso intRow <= .Rows.Count - 1 Then

                ' The state rate and wage limit are written into the row before PayrollCalcs is
                ' constructed over that same row.
                With .Rows(intRow)
                    '------------------------------------------------------
                    'Get State UE Tax Rate and Wage Limit from company
                    '------------------------------------------------------
                    .Item("StateUnempTaxRate") = dt.Rows(0).Item("StateUnempTaxRate")
                    .Item("StateUnempWageLimit") = dt.Rows(0).Item("StateUnempWageLimit")

                    '------------------------------------------------------
                    'Create class object
                    '------------------------------------------------------
                    Dim pr As PayrollCalcs
                    ' DataRow is a reference type, so the calculator holds the same row object
                    ' that this method goes on writing into.
                    pr = New PayrollCalcs(mcnPayroll, mcnTaxTable, mdtReadDB.Rows(intRow))
                    Dim dtPayrollDate As DateTime
                    ' The end-of-period text box supplies the date passed to every date-dependent
                    ' calculation; when its text is not a valid date, the current date is used.
                    If IsDate(Me.txtDateEndPeriod.Text) Then
                        dtPayrollDate = Format(Me.txtDateEndPeriod.Text, "Short Date")
                    Else
                        dtPayrollDate = Format(Now, "Short Date")
                    End If

                    '-----------------------------------------------------------------------------
                    'Regular
                    '-----------------------------------------------------------------------------
                    dblPaySalary = pr.CalcPaySalary
                    ' Salary, regular, overtime, sick and vacation pay come from PayrollCalcs and
                    ' are stored before the user-defined pays are read.
                    dblPayRegular = pr.CalcPayRegular
                    dblPayOT = pr.CalcPayOT
                    dblPaySick = pr.CalcPaySick
                    dblPayVacation = pr.CalcPayVacation
                    .Item("PaySalary") = dblPaySalary
                    .Item("PayRegular") = dblPayRegular
                    .Item("PayOT") = dblPayOT
                    .Item("PaySick") = dblPaySick
                    .Item("PayVacation") = dblPayVacation

                    '-----------------------------------------------------------------------------------
                    'User defined pays 1-5 ($ amounts)
                    '-----------------------------------------------------------------------------------
                    dblPayUserDef1 = dbh.NumberCheck(.Item("UDPay1Val"))
                    ' User-defined pays are not calculated; each is the UDPayNVal column read as a
                    ' number through dbh.NumberCheck.
                    dblPayUserDef2 = dbh.NumberCheck(.Item("UDPay2Val"))
                    dblPayUserDef3 = dbh.NumberCheck(.Item("UDPay3Val"))
                    dblPayUserDef4 = dbh.NumberCheck(.Item("UDPay4Val"))
                    dblPayUserDef5 = dbh.NumberCheck(.Item("UDPay5Val"))

                    '--------------------------------------------------------------
                    'Calc Gross Income
                    '--------------------------------------------------------------
                    dblGrossIncome = 0
                    ' Gross is the plain sum of all ten pays, e.g. regular 800 + overtime 120 + UD
                    ' pay 1 of 50 with the rest zero gives 970.
                    dblGrossIncome = dblPaySalary + dblPayRegular + dblPayOT _
                                     + dblPayVacation + dblPaySick + _
                                     dblPayUserDef1 + dblPayUserDef2 + dblPayUserDef3 + _
                                     dblPayUserDef4 + dblPayUserDef5

                    .Item("GrossIncome") = dblGrossIncome

                    '---------------------------------------
                    'Deductions----------------------------------------------
                    If mblnEdit = False Then
                        'if employee data is not being editted - then recalc deductions
                        dblDeductUserDef1 = pr.CalcDeduction(1, dblGrossIncome, dtPayrollDate)
                        ' When not editing, each of the five deductions is computed by
                        ' PayrollCalcs from gross income and the payroll date, using deduction
                        ' numbers 1 to 5.
                        dblDeductUserDef2 = pr.CalcDeduction(2, dblGrossIncome, dtPayrollDate)
                        dblDeductUserDef3 = pr.CalcDeduction(3, dblGrossIncome, dtPayrollDate)
                        dblDeductUserDef4 = pr.CalcDeduction(4, dblGrossIncome, dtPayrollDate)
                        dblDeductUserDef5 = pr.CalcDeduction(5, dblGrossIncome, dtPayrollDate)
                        .Item("UD1Val") = dblDeductUserDef1
                        .Item("UD2Val") = dblDeductUserDef2
                        .Item("UD3Val") = dblDeductUserDef3
                        .Item("UD4Val") = dblDeductUserDef4
                        .Item("UD5Val") = dblDeductUserDef5
                        ' The three flag strings are rebuilt from the form here, and the edit
                        ' branch later decodes whatever these calls stored.
                        .Item("UDPctOfIncomeBits") = GetDeductByPctBlnByteString()
                        .Item("UDTaxableBits") = GetTaxableBlnByteString()
                        .Item("UDFICATaxableBits") = GetFICATaxableBlnByteString()
                    Else
                        ' In edit mode the raw UDnInput values are used, and each is treated as
                        ' either a fixed amount or a percentage of gross according to
                        ' UDPctOfIncomeBits.
                        dblDeductUserDef1 = dbh.NumberCheck(.Item("UD1Input"))
                        dblDeductUserDef2 = dbh.NumberCheck(.Item("UD2Input"))
                        dblDeductUserDef3 = dbh.NumberCheck(.Item("UD3Input"))
                        dblDeductUserDef4 = dbh.NumberCheck(.Item("UD4Input"))
                        dblDeductUserDef5 = dbh.NumberCheck(.Item("UD5Input"))

                        'Determine if the deduction is a percent--------
                        '
                        'The flag determines if the user defined amount is percent or fixed amount
                        'The UD1Value passed by parameter shouldn't be used in the procedure
                        '-----------------------------------------------

                        Dim tempArr(7) As Byte
                        ' Bytes 0 to 4 of the decoded string pair with deductions 1 to 5, so the
                        ' column must hold a string and StringToByteArray must yield at least five
                        ' bytes; a nonzero byte marks a percentage.
                        Dim strTemp As String = CType(.Item("UDPctOfIncomeBits"), String)
                        tempArr = StringToByteArray(strTemp)

                        'Does UD deduction need to be calculated percent
                        If tempArr(0) <> 0 Then
                            ' Example: an input of 5 with gross 970 becomes 5 * 970 / 100 = 48.5.
                            dblDeductUserDef1 = dblDeductUserDef1 * dblGrossIncome / 100
                        Else
                            dblDeductUserDef1 = dblDeductUserDef1
                        End If
                        If tempArr(1) <> 0 Then
                            dblDeductUserDef2 = dblDeductUserDef2 * dblGrossIncome / 100
                        Else
                            dblDeductUserDef2 = dblDeductUserDef2
                        End If
                        If tempArr(2) <> 0 Then
                            dblDeductUserDef3 = dblDeductUserDef3 * dblGrossIncome / 100
                        Else
                            dblDeductUserDef3 = dblDeductUserDef3
                        End If
                        If tempArr(3) <> 0 Then
                            dblDeductUserDef4 = dblDeductUserDef4 * dblGrossIncome / 100
                        Else
                            dblDeductUserDef4 = dblDeductUserDef4
                        End If
                        If tempArr(4) <> 0 Then
                            dblDeductUserDef5 = dblDeductUserDef5 * dblGrossIncome / 100
                        Else
                            dblDeductUserDef5 = dblDeductUserDef5
                        End If

                        ' Only the stored values are rounded to cents; the unrounded amounts are
                        ' what feed the taxable and net figures below.
                        .Item("UD1Val") = Math.Round(dblDeductUserDef1, 2)
                        .Item("UD2Val") = Math.Round(dblDeductUserDef2, 2)
                        .Item("UD3Val") = Math.Round(dblDeductUserDef3, 2)
                        .Item("UD4Val") = Math.Round(dblDeductUserDef4, 2)
                        .Item("UD5Val") = Math.Round(dblDeductUserDef5, 2)
                    End If

                    'Recalc the the unemployment taxes
                    dblFederalUnEmpTax = pr.CalcFedUnempTax(dblGrossIncome, dtPayrollDate)
                    ' Both branches make the same call, so state unemployment tax is calculated
                    ' identically whether or not editing.
                    If mblnEdit Then
                        dblStateUnEmpTax = pr.CalcStateUnempTax(dblGrossIncome, dtPayrollDate)
                    Else
                        dblStateUnEmpTax = pr.CalcStateUnempTax(dblGrossIncome, dtPayrollDate)
                    End If

                    'if user is working with fresh data then recalc taxables
                    If mblnEdit = False Then 'Not in Edit all or Edit
                        '----------------------------------------------------
                        'Calc taxable amount Gross, Gross Fica, Gross SS
                        '----------------------------------------------------
                        dblGrossTaxableIncome = pr.CalcGrossTaxable(dblGrossIncome, dblDeductUserDef1, dblDeductUserDef2, dblDeductUserDef3, dblDeductUserDef4, dblDeductUserDef5)
                        ' Outside edit mode all three taxable bases come from PayrollCalcs, which
                        ' also receives the payroll date for the FICA and Social Security bases.
                        dblGrossFICATaxableIncome = pr.CalcGrossFICATaxable(dblGrossIncome, dblDeductUserDef1, dblDeductUserDef2, dblDeductUserDef3, dblDeductUserDef4, dblDeductUserDef5, dtPayrollDate)
                        dblGrossSSTaxableIncome = pr.CalcGrossSSTaxable(dblGrossIncome, dblDeductUserDef1, dblDeductUserDef2, dblDeductUserDef3, dblDeductUserDef4, dblDeductUserDef5, dtPayrollDate)
                    Else
                        ' In edit mode taxable income is rebuilt here: a zero byte in
                        ' UDTaxableBits means that deduction is subtracted from gross. Example:
                        ' gross 970, deduction 1 of 48.5 with flag 0 and deduction 2 of 20 with
                        ' flag 1 give 921.5.
                        dblGrossTaxableIncome = dblGrossIncome
                        Dim tempArr(7) As Byte
                        Dim strTemp As String = CType(.Item("UDTaxableBits"), String)
                        tempArr = StringToByteArray(strTemp)
                        If tempArr(0) = 0 Then
                            dblGrossTaxableIncome = dblGrossTaxableIncome - dblDeductUserDef1
                        End If
                        If tempArr(1) = 0 Then
                            dblGrossTaxableIncome = dblGrossTaxableIncome - dblDeductUserDef2
                        End If
                        If tempArr(2) = 0 Then
                            dblGrossTaxableIncome = dblGrossTaxableIncome - dblDeductUserDef3
                        End If
                        If tempArr(3) = 0 Then
                            dblGrossTaxableIncome = dblGrossTaxableIncome - dblDeductUserDef4
                        End If
                        If tempArr(4) = 0 Then
                            dblGrossTaxableIncome = dblGrossTaxableIncome - dblDeductUserDef5
                        End If
                        ' A negative result, when deductions exceed gross, is floored at zero.
                        If dblGrossTaxableIncome < 0 Then dblGrossTaxableIncome = 0

                        ' The FICA base follows the same rule using UDFICATaxableBits,
                        ' independently of the income-tax flags.
                        dblGrossFICATaxableIncome = dblGrossIncome
                        Dim tempArr2(7) As Byte
                        Dim strTemp2 As String = CType(.Item("UDFICATaxableBits"), String)
                        tempArr2 = StringToByteArray(strTemp2)
                        If tempArr2(0) = 0 Then
                            dblGrossFICATaxableIncome = dblGrossFICATaxableIncome - dblDeductUserDef1
                        End If
                        If tempArr2(1) = 0 Then
                            dblGrossFICATaxableIncome = dblGrossFICATaxableIncome - dblDeductUserDef2
                        End If
                        If tempArr2(2) = 0 Then
                            dblGrossFICATaxableIncome = dblGrossFICATaxableIncome - dblDeductUserDef3
                        End If
                        If tempArr2(3) = 0 Then
                            dblGrossFICATaxableIncome = dblGrossFICATaxableIncome - dblDeductUserDef4
                        End If
                        If tempArr2(4) = 0 Then
                            dblGrossFICATaxableIncome = dblGrossFICATaxableIncome - dblDeductUserDef5
                        End If
                        If dblGrossFICATaxableIncome < 0 Then dblGrossFICATaxableIncome = 0

                        ' The Social Security base starts equal to the FICA base and is then
                        ' capped by the yearly wage limit for the payroll date's year.
                        dblGrossSSTaxableIncome = dblGrossFICATaxableIncome
                        Dim dblGrsSSIncome As Single
                        Dim dblPrevSSTaxableIncome As Single
                        ' The row's previously stored SS taxable amount is taken off the
                        ' year-to-date figure before it is compared with the limit.
                        dblPrevSSTaxableIncome = CType(mdtReadDB.Rows(intRow).Item("GrossSSTaxableIncome"), Single)
                        dblGrsSSIncome = pr.GrossSSIncomeYTD(Year(dtPayrollDate)) - dblPrevSSTaxableIncome

                        ' Example with a limit of 10000: prior income of 10200 gives 0; prior 9800
                        ' plus 500 this period exceeds the limit, so only 10000 - 9800 = 200 is
                        ' taxable; prior 9000 plus 500 keeps 500.
                        If dblGrsSSIncome > pr.SSIncomeLimit(Year(dtPayrollDate)) Then
                            dblGrossSSTaxableIncome = 0
                        ElseIf (dblGrsSSIncome + dblGrossSSTaxableIncome > pr.SSIncomeLimit(Year(dtPayrollDate))) Then
                            dblGrossSSTaxableIncome = pr.SSIncomeLimit(Year(dtPayrollDate)) - dblGrsSSIncome
                        End If
                        If dblGrossSSTaxableIncome < 0 Then dblGrossSSTaxableIncome = 0
                    End If  'If mblnEdit = False

                    '-------------------------------------------------------------
                    'Calc Tax Deductions--------------------------------------------------
                    '1.  Social Security Tax
                    '2.  Medicare Tax
                    '3.  Federal Income Tax
                    '4.  State Income Tax
                    '-----------------------------------
                    dblSSTax = pr.CalcSSTax(dblGrossFICATaxableIncome, dtPayrollDate)
                    ' Social Security and Medicare are both computed from the FICA base, not the
                    ' capped SS base. Federal and state income tax receive gross income. State tax
                    ' also takes the federal, Social Security and Medicare amounts, so those three
                    ' must be computed first.
                    dblMedicareTax = pr.CalcMedicareTax(dblGrossFICATaxableIncome, dtPayrollDate)
                    dblIncomeTax = pr.CalcFedIncometax(dblGrossIncome, dtPayrollDate)
                    dblStateIncomeTax = pr.CalcStateIncomeTax(dblGrossIncome, dblIncomeTax, dblSSTax, dblMedicareTax, dtPayrollDate)

                    ' All tax amounts and the three taxable bases are written back so LoadText and
                    ' later edit-mode passes read them from the row.
                    .Item("SSTax") = dblSSTax
                    .Item("MedicareTax") = dblMedicareTax
                    .Item("FederalUnEmpTax") = dblFederalUnEmpTax
                    .Item("StateUnEmpTax") = dblStateUnEmpTax
                    .Item("IncomeTax") = dblIncomeTax
                    .Item("StateIncomeTax") = dblStateIncomeTax
                    .Item("GrossTaxableIncome") = dblGrossTaxableIncome
                    .Item("GrossFICATaxableIncome") = dblGrossFICATaxableIncome
                    .Item("GrossSSTaxableIncome") = dblGrossSSTaxableIncome

                    '-------------------------------------------------------------
                    'Calc Final NetIncome
                    '-------------------------------------------------------------
                    dblNetIncome = 0
                    ' Net subtracts the four withheld taxes and the five unrounded deductions; the
                    ' unemployment taxes are stored but not subtracted. Example: 970 - 90 - 30 -
                    ' 60.14 - 14.07 - 48.5 = 727.29.
                    dblNetIncome = dblGrossIncome - dblIncomeTax - dblStateIncomeTax _
                                   - dblSSTax - dblMedicareTax _
                                   - dblDeductUserDef1 - dblDeductUserDef2 _
                                   - dblDeductUserDef3 _
                                   - dblDeductUserDef4 - dblDeductUserDef5
                    .Item("NetIncome") = dblNetIncome

                    'set the date edited
                    If mblnSaveData And Not mblnLoading Then
                        ' The edit timestamp is set only while there are unsaved changes and the
                        ' form is not loading.
                        .Item("DateLastEdit") = Now
                    End If
                End With    'row
            End If
        End With 'table

        ' The connections are closed here whether or not the row index was in range.
        mcnPayroll.Close()
        mcnTaxTable.Close()

    End Sub

    ''' <summary>
    ''' Discards pending changes on the row at the binding position, restoring its last accepted
    ''' values, and turns the Cancel button off.
    ''' </summary>
    Protected Sub CancelRowUpdate()
        Me.mdtReadDB.Rows(bmb.Position).RejectChanges()
        Me.btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns the start date of the period ending on the saved payroll date, or Nothing when that
    ''' date is not valid or no description matches. Each Company row is visited, so the last
    ''' matching row decides the result.
    ''' </summary>
    Private Function GetDateStart() As String
        Dim dtMMDDYY As String = ReadTempPayrollDate()
        Dim dtStart As String
        Dim i As Integer
        Dim dt As DataTable
        Dim strSQL As String
        If IsDate(dtMMDDYY) = False Then Exit Function

        strSQL = "SELECT * FROM  Company "
        dt = New DataTable
        dbh.GetTable(dt, strSQL, mstrCnnPayroll)

        With dt
            Dim dPeriod As Object
            If .Rows.Count > 0 Then
                For i = 0 To .Rows.Count - 1
                    dPeriod = .Rows(i).Item("PayPeriodDesc")
                    ' Because of Option Compare Text, "weekly" or "WEEKLY" match these cases as
                    ' well.
                    Select Case dPeriod
                        Case "Daily"
                            dtStart = dtMMDDYY
                        Case "Weekly"
                            ' Weekly starts six days earlier so the period spans seven days
                            ' inclusive, e.g. an end of 3/14 starts on 3/8; biweekly uses 13 for
                            ' fourteen days. DateAdd returns a Date that becomes a string in the
                            ' current culture's format on assignment.
                            dtStart = DateAdd("d", -6, CType(dtMMDDYY, Date))
                        Case "Biweekly"
                            dtStart = DateAdd("d", -13, CType(dtMMDDYY, Date))
                        Case "Semimonthly"
                            ' A semimonthly period ending after the 15th starts on the 16th,
                            ' otherwise on the 1st; e.g. 3/31 gives "3/16/" plus the year. The
                            ' string is always built month first, whatever the culture.
                            If DateAndTime.Day(CType(dtMMDDYY, Date)) > 15 Then
                                dtStart = Month(CType(dtMMDDYY, Date)).ToString & "/16/" & Year(CType(dtMMDDYY, Date)).ToString
                            End If
                            If DateAndTime.Day(CType(dtMMDDYY, Date)) <= 15 Then
                                dtStart = Month(CType(dtMMDDYY, Date)).ToString & "/1/" & Year(CType(dtMMDDYY, Date)).ToString
                            End If
                        Case "Monthly"
                            ' This goes forward one day and back one month, so a period ending
                            ' 11/30 starts on 12/1 less one month, which is 11/1.
                            dtStart = DateAdd("d", 1, CType(dtMMDDYY, Date))
                            dtStart = DateAdd("M", -1, CType(dtStart, Date))
                    End Select
                Next i
            End If
        End With
        Return dtStart
    End Function

    ''' <summary>
    ''' Acts only when the proposed value differs as text from the current version; under Option
    ''' Compare Text a change in letter case alone counts as no change. The Cancel button and save
    ''' flag are set only outside loading.
    ''' </summary>
    Protected Sub Columnchanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        If e.ProposedValue.ToString <> (e.Row.Item(e.Column, System.Data.DataRowVersion.Current).ToString) Then
            e.Row.EndEdit()
            If Not mblnLoading Then
                Me.btnCancel.Enabled = True
                mblnSaveData = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Calls LoadEmployee for each Employee row, and LoadUDDescIntoTempWageDataTbl runs once per
    ''' employee inside LoadEmployee and once more at the end.
    ''' </summary>
    Private Sub LoadAllEmployees()
        Dim strSSN As String
        Dim i As Integer
        Dim dt As DataTable
        Dim strSQL As String
        dt = New DataTable

        strSQL = "Select *  from Employee"
        dbh.GetTable(dt, strSQL, mstrCnnPayroll)

        With dt
            If .Rows.Count > 0 Then
                For i = 0 To .Rows.Count - 1
                    strSSN = CType(.Rows(i).Item("SSN"), String)
                    LoadEmployee(strSSN)
                Next
            End If
        End With
        LoadUDDescIntoTempWageDataTbl()
    End Sub

    Private Sub LoadEmployee(ByVal strSSN As String)
        Dim dt As DataTable
        dt = New DataTable
        Dim strSQL As String

        ' Doubling single quotes keeps an SSN containing an apostrophe inside the SQL string
        ' literal.
        strSQL = "Select *  from TempWageData Where SSN='" & Replace(strSSN, "'", "''") & "'"
        dbh.GetTable(dt, strSQL, mstrCnnPayroll)


        ' A row is inserted only when TempWageData has none for this SSN, so existing working rows
        ' are kept. The INSERT copies every Employee column without a column list, so both tables
        ' must share the same column layout. Terminated employees and unknown SSNs insert nothing.
        If dt.Rows.Count <= 0 Then
            strSQL = "INSERT INTO TempWageData " & _
            " SELECT * FROM Employee " & _
            "Where Not Terminated and SSN = '" & Replace(strSSN, "'", "''") & "'"
            DBHelper.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
        End If
        LoadUDDescIntoTempWageDataTbl()

    End Sub
    ''' <summary>
    ''' Lists today and the 20 days before it, newest first, then selects the saved payroll date.
    ''' </summary>
    Private Sub LoadDatesDaily()
        Dim dt As Date
        Dim cnt As Integer

        ' Converting through the short-date string drops the time of day, so each step lands on a
        ' whole date.
        dt = Format(Now(), "Short Date")
        cboDateSelected.Items.Add(Format(dt, "Short Date"))
        For cnt = 1 To 20
            dt = DateAdd("d", -1, dt)
            cboDateSelected.Items.Add(Format(dt, "Short Date"))
        Next
        cboDateSelected.Text = ReadTempPayrollDate()
    End Sub

    ''' <summary>
    ''' intWeekDay uses Sunday-first numbering, Sunday = 1. Starting at today and checking before
    ''' stepping, the loop stops on the first matching day: on a Wednesday (4) with intWeekDay 6 it
    ''' stops on Friday, two days ahead. Without a match in seven tries it ends seven days ahead.
    ''' </summary>
    Private Sub LoadDatesWeekly(ByVal intWeekDay As Integer)
        Dim dt As Date
        Dim cnt As Integer

        'weekday=2  monday
        dt = Format(Now(), "short date")
        For cnt = 1 To 7
            If Weekday(dt, FirstDayOfWeek.Sunday) = intWeekDay Then
                Exit For
            End If
            dt = DateAdd("d", 1, dt)
        Next

        cboDateSelected.Items.Add(Format(dt, "Short Date"))
        ' Twenty earlier weekly dates follow, giving 21 entries.
        For cnt = 1 To 20
            'Subtract a week
            dt = DateAdd("d", -7, dt)      'subtract a week
            cboDateSelected.Items.Add(Format(dt, "Short Date"))
        Next
        cboDateSelected.Text = ReadTempPayrollDate()
    End Sub

    ''' <summary>
    ''' dtInitial is an anchor period end from PayPeriodInfo. It advances in 14-day steps until it
    ''' is on or after today, and is used unchanged if already later. Example: anchor 1/5 and today
    ''' 1/25 give 1/19, then 2/2.
    ''' </summary>
    Private Sub LoadDatesBiweekly(ByVal dtInitial As Date)
        Dim dt As Date
        Dim cnt As Integer


        dt = Format(Now(), "short date")
        Do While dtInitial < dt
            dtInitial = DateAdd("d", 14, dtInitial)
        Loop

        dt = dtInitial
        cboDateSelected.Items.Add(Format(dt, "Short Date"))
        For cnt = 1 To 20
            dt = DateAdd("d", -14, dt)
            cboDateSelected.Items.Add(Format(dt, "Short Date"))
        Next
        cboDateSelected.Text = ReadTempPayrollDate()
    End Sub

    ''' <summary>
    ''' dt starts as the last day of this month (first of next month minus one day) and dt1 as the
    ''' 15th of this month. Each pass moves dt to the previous month's last day and dt1 back one
    ''' month, so entries alternate month-end and 15th, 42 in all.
    ''' </summary>
    Private Sub LoadDatesSemiMonthly()
        Dim dt As Date
        Dim dt1 As Date
        Dim intDate As Integer
        Dim intMonth As Integer
        Dim intYear As Integer
        Dim cnt As Integer

        intDate = 1
        intMonth = DateAdd("m", 1, Now()).Month
        intYear = DateAdd("m", 1, Now()).Year
        dt = DateSerial(intYear, intMonth, intDate)
        dt = DateAdd("d", -1, dt)

        intDate = 15
        intMonth = Now().Month
        intYear = Now().Year
        dt1 = DateSerial(intYear, intMonth, intDate)

        cboDateSelected.Items.Add(Format(dt, "Short Date"))
        cboDateSelected.Items.Add(Format(dt1, "Short Date"))

        For cnt = 1 To 20
            intDate = 1
            intMonth = dt.Month
            intYear = dt.Year
            dt = DateSerial(intYear, intMonth, intDate)
            dt = DateAdd("d", -1, dt)

            dt1 = DateAdd("m", -1, dt1)

            cboDateSelected.Items.Add(Format(dt, "Short Date"))
            cboDateSelected.Items.Add(Format(dt1, "Short Date"))
        Next
        cboDateSelected.Text = ReadTempPayrollDate()
    End Sub

    ''' <summary>
    ''' Lists the last day of this month and the 20 month-ends before it. Stepping to the first of
    ''' the month and back one day follows real month lengths, e.g. from 3/31 to 2/29 in a leap
    ''' year.
    ''' </summary>
    Private Sub LoadDatesMonthly()
        Dim dt As Date
        Dim intDate As Integer
        Dim intMonth As Integer
        Dim intYear As Integer
        Dim cnt As Integer

        intDate = 1
        intMonth = DateAdd("m", 1, Now()).Month
        intYear = DateAdd("m", 1, Now()).Year
        dt = DateSerial(intYear, intMonth, intDate)
        dt = DateAdd("d", -1, dt)

        cboDateSelected.Items.Add(Format(dt, "Short Date"))
        For cnt = 1 To 20
            intDate = 1
            intMonth = dt.Month
            intYear = dt.Year
            dt = DateSerial(intYear, intMonth, intDate)
            dt = DateAdd("d", -1, dt)

            cboDateSelected.Items.Add(Format(dt, "Short Date"))
        Next
        cboDateSelected.Text = ReadTempPayrollDate()
    End Sub

    ''' <summary>
    ''' Each Company row appends its own list, so several rows would add several sets of dates to
    ''' the combo.
    ''' </summary>
    Private Sub LoadPayrollDates()

        'based on all company info which is populated by the Company table
        'add additional pay period
        Dim dtPeriodStart As Date
        Dim strSQL As String
        Dim dt As DataTable
        strSQL = "SELECT * FROM  Company "
        dt = New DataTable
        dbh.GetTable(dt, strSQL, mstrCnnPayroll)
        Dim dPeriodDesc As Object
        Dim i As Integer
        Dim intWeekDay As Integer
        With dt
            If .Rows.Count > 0 Then
                For i = 0 To .Rows.Count - 1
                    '------------------------------------------------------------------------
                    'Load pay period date array 
                    'Assume pay period length from one or "PayPeriodsPerYear"
                    '
                    dPeriodDesc = .Rows(i).Item("PayPeriodDesc")

                    Select Case dPeriodDesc
                        Case "Daily"
                            LoadDatesDaily()

                        Case "Weekly"
                            ' For weekly periods PayPeriodInfo must begin with the weekday digit;
                            ' for biweekly it must convert to a Date.
                            intWeekDay = CInt(Mid(CType(.Rows(i).Item("PayPeriodInfo"), String), 1, 1))
                            LoadDatesWeekly(intWeekDay)
                        Case "Biweekly"
                            dtPeriodStart = CType(.Rows(i).Item("PayPeriodInfo"), Date)
                            LoadDatesBiweekly(dtPeriodStart)
                        Case "Semimonthly"
                            LoadDatesSemiMonthly()
                        Case "Monthly"
                            LoadDatesMonthly()

                    End Select
                Next i
            End If
        End With    'do loop dt
    End Sub

    ''' <summary>
    ''' Shows the current row's amounts as currency in the current culture, e.g. 970 as "$970.00"
    ''' under US settings. Nothing happens when bmb has no current position.
    ''' </summary>
    Private Sub LoadText()
        Dim dblAmount As Double
        If bmb.Position < 0 Then Exit Sub

        With mdtReadDB
            'Format text boxes; set text box for each column
            dblAmount = CType(.Rows(bmb.Position).Item("GrossIncome"), Double)
            txtGrossIncome.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("GrossTaxableIncome"), Double)
            txtGrossTaxableIncome.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("GrossFICATaxableIncome"), Double)
            txtGrossFICATaxableIncome.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("NetIncome"), Double)
            txtNetIncome.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("PaySalary"), Double)
            txtPaySalary.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("PayRegular"), Double)
            txtPayRegular.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("PayOT"), Double)
            txtPayOT.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("Payvacation"), Double)
            txtPayVacation.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("PaySick"), Double)
            txtPaySick.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("IncomeTax"), Double)
            txtIncomeTax.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("SSTax"), Double)
            txtSStax.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("MedicareTax"), Double)
            txtMedicareTax.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("StateIncomeTax"), Double)
            txtStateIncomeTax.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("UD1Val"), Double)
            txtUD1Val.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("UD2Val"), Double)
            txtUD2Val.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("UD3Val"), Double)
            txtUD3Val.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("UD4Val"), Double)
            txtUD4Val.Text = dblAmount.ToString("C")

            dblAmount = CType(.Rows(bmb.Position).Item("UD5Val"), Double)
            txtUD5Val.Text = dblAmount.ToString("C")

            ' The user-defined pay displays are copied from the txtUDPayNVal boxes, not from the
            ' row, so those boxes must hold numeric text.
            dblAmount = CType(txtUDPay1Val.Text, Double)
            txtUDPay1ValA.Text = dblAmount.ToString("C")

            dblAmount = CType(txtUDPay2Val.Text, Double)
            txtUDPay2ValA.Text = dblAmount.ToString("C")

            dblAmount = CType(txtUDPay3Val.Text, Double)
            txtUDPay3ValA.Text = dblAmount.ToString("C")

            dblAmount = CType(txtUDPay4Val.Text, Double)
            txtUDPay4ValA.Text = dblAmount.ToString("C")

            dblAmount = CType(txtUDPay5Val.Text, Double)
            txtUDPay5ValA.Text = dblAmount.ToString("C")

        End With 'Currency grid
    End Sub

End Class
