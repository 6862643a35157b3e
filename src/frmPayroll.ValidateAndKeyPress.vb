Option Compare Text
#Region "Imports"
Imports System.Data.OleDb
Imports System.Drawing.Printing
#End Region

#Region "frmPayroll"
Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

#Region "Members"
#End Region

#Region "Helper Methods - Setup"
#End Region

#Region "Helper Methods - Save/Update Data"
    ''' <summary>
    ''' Writes the deduction and earnings labels into every row of TempWageData, so it must run
    ''' after the rows for the period exist.
    ''' </summary>
    Private Sub LoadUDDescIntoTempWageDataTbl()
        'when the form is initally loaded insert  
        'Update tempwagedata table with the deduction & earnings description text
        Dim mstrQuerySub As String

        Dim Tax As Boolean = False
        Dim FICATax As Boolean = False

        'read UDPayrollDeductions Table 
        mstrQuerySub = "SELECT * FROM UDPayrollDeductions Order by  ID"
        Dim dtUDPayrollDeductions As New DataTable
        dbh.GetTable(dtUDPayrollDeductions, mstrQuerySub, mstrCnnPayroll)

        'add deduction desc to update query
        Dim strUD(5) As String
        ' Slots with no matching row stay Nothing and end up as an empty '' literal in the UPDATE
        ' below.
        Dim intIndex As Integer = 0
        Dim strMark As String

        ' Only slots 0 to 4 reach the query, so only the first five deductions by ID are read and
        ' get a label.
        If dtUDPayrollDeductions.Rows.Count > 0 Then
            For intIndex = 0 To Math.Min(dtUDPayrollDeductions.Rows.Count, 5) - 1
                strUD(intIndex) = dtUDPayrollDeductions.Rows(intIndex)("Description").ToString
                ' Taxable and FICATaxable must hold text that VB can convert to Boolean, such as
                ' "True", "False" or a number.
                Tax = CType(dtUDPayrollDeductions.Rows(intIndex)("Taxable").ToString, Boolean)
                FICATax = CType(dtUDPayrollDeductions.Rows(intIndex)("FICATaxable").ToString, Boolean)
                ' Blank descriptions get no mark, so an unused slot stays empty rather than
                ' becoming "* ".
                If Len(Trim(strUD(intIndex))) > 0 Then

                    strMark = ""
                    If Tax = False Then
                        strMark = "*"
                    End If
                    If FICATax = False Then
                        ' The FICA mark goes in front of the tax mark. For example, a deduction
                        ' that is neither taxable nor FICA-taxable shows as "^* Dental".
                        strMark = "^" & strMark
                    End If

                    ' A deduction that is both taxable and FICA-taxable gets an empty mark, so it
                    ' still gains a leading space: " Dental".
                    strUD(intIndex) = strMark & " " & strUD(intIndex)
                End If
            Next
        End If

        'read UDPayrollWages Table 
        mstrQuerySub = "SELECT * FROM UDPayrollWages Order by  ID"
        Dim dtUDPayrollWages As New DataTable
        dbh.GetTable(dtUDPayrollWages, mstrQuerySub, mstrCnnPayroll)

        'add earnings desc to update query
        Dim strPay(5) As String
        intIndex = 0
        If dtUDPayrollWages.Rows.Count > 0 Then
            ' Earnings labels get no tax marks. As with deductions, only the first five by ID are
            ' read and written.
            For intIndex = 0 To Math.Min(dtUDPayrollWages.Rows.Count, 5) - 1
                strPay(intIndex) = dtUDPayrollWages.Rows(intIndex)("Description").ToString
            Next
        End If

        'insert deduction and earnings desc into TempWageData
        mstrQuerySub = "UPDATE TempWageData  SET " & _
                    " [UD1Desc]= '" & Replace(strUD(0), "'", "''") & "'" & _
                    ", [UD2Desc]= '" & Replace(strUD(1), "'", "''") & "'" & _
                    ", [UD3Desc]= '" & Replace(strUD(2), "'", "''") & "'" & _
                    ", [UD4Desc]= '" & Replace(strUD(3), "'", "''") & "'" & _
                    ", [UD5Desc]= '" & Replace(strUD(4), "'", "''") & "'" & _
                    ", [UDPay1Desc]= '" & Replace(strPay(0), "'", "''") & "'" & _
                    ", [UDPay2Desc]= '" & Replace(strPay(1), "'", "''") & "'" & _
                    ", [UDPay3Desc]= '" & Replace(strPay(2), "'", "''") & "'" & _
                    ", [UDPay4Desc]= '" & Replace(strPay(3), "'", "''") & "'" & _
                    ", [UDPay5Desc]= '" & Replace(strPay(4), "'", "''") & "'" & _
                    ""
        ' The UPDATE has no WHERE clause, so every TempWageData row gets the same ten labels.
        DBHelper.DBExecuteNonQuery(mstrQuerySub, mstrCnnPayroll)
    End Sub
    ''' <summary>
    ''' Returns the single CurrentPayrollDate that UpdateTempPayrollDate stores, or "" when the
    ''' table is empty.
    ''' </summary>
    Private Function ReadTempPayrollDate() As String
        'Read temporary storage for datestart & dateended
        'since code from main form reads from table TempPayrollDate
        'check if there is a record 
        '       ID = 1 
        '       DateStart = value 
        '       DateEnd = value 
        Dim strRetVal As String = ""
        Dim mstrQuerySub As String

        Dim dtTempPayrollDate As New DataTable

        'check for record in TempPayrollDate.mdb
        mstrQuerySub = "SELECT * FROM TempPayrollDate "
        dbh.GetTable(dtTempPayrollDate, mstrQuerySub, mstrCnnPayroll)
        ' An empty table gives "". The caller's IsDate check then leaves the period dates
        ' untouched.
        If dtTempPayrollDate.Rows.Count > 0 Then
            strRetVal = dtTempPayrollDate.Rows(0).Item("CurrentPayrollDate")
        Else
            'this should never happen but just incase 
            strRetVal = ""
        End If

        Return strRetVal
    End Function
    ''' <summary>
    ''' Labels are written first, then the pay period text, period dates and timestamps, all to
    ''' every TempWageData row.
    ''' </summary>
    Private Sub UpdateDatabaseSQL()
        Dim mstrQuerySub As String

        LoadUDDescIntoTempWageDataTbl()

        Dim dtTmpCompany As New DataTable
        'read Company Table for the name and period (weekly, 
        mstrQuerySub = "SELECT * FROM  Company "
        dbh.GetTable(dtTmpCompany, mstrQuerySub, mstrCnnPayroll)

        Dim strPayPeriodDesc As String

        ' With no Company row, strPayPeriodDesc stays Nothing and is written as an empty '' value.
        If dtTmpCompany.Rows.Count > 0 Then
            strPayPeriodDesc = dtTmpCompany.Rows(0)("PayPeriodDesc")
        End If

        Dim strDateEnd As String
        Dim strDateStart As String

        'read the end date selected from the temp table 
        strDateEnd = ReadTempPayrollDate()

        '  Assign  date start 
        '      If the dates menu is reset, and the user selects a command (Next, Previous etc) - the Datestart 
        '      and dateend are no longer valid. Error results when the earnings/deductions are being updated
        '     Use the formula to set the DateStart based on the end date 
        strDateStart = GetDateStart()

        'Update TempWageData table 
        mstrQuerySub = "UPDATE TempWageData SET " & _
                    " [PayPeriodDesc]= '" & Replace(strPayPeriodDesc, "'", "''") & "'"
        'validate the date enter of course should always be valid but if not then skip it
        'and let the user redo it 
        If IsDate(strDateEnd) Then
            ' The start date is written only together with a valid end date, so the two never get
            ' out of step in the table.
            mstrQuerySub = mstrQuerySub & ", [DateEndPeriod] = '" & strDateEnd & "'"
            mstrQuerySub = mstrQuerySub & ", [DateStartPeriod] = '" & strDateStart & "'"
        End If

        ' Now() is turned into text in the current culture's date format and stored as a quoted
        ' literal. The two columns come from separate calls.
        mstrQuerySub = mstrQuerySub & ", [DateSubmitted] = '" & Now() & "'"
        mstrQuerySub = mstrQuerySub & ", [DateLastEdit] = '" & Now() & "'"

        ' No WHERE clause here either, so every row gets the same period and timestamps.
        DBHelper.DBExecuteNonQuery(mstrQuerySub, mstrCnnPayroll)

    End Sub
    ''' <summary>
    ''' Keeps TempPayrollDate at no more than one row, with ID 1. An invalid date leaves the table
    ''' empty.
    ''' </summary>
    Private Sub UpdateTempPayrollDate(ByVal strDate As String)
        'to use code in main form has to be updated when the date changes
        'in the the end date variable
        Dim mstrQuerySub As String

        ' do no update when editing a previous payroll
        If mblnEdit = False Then
            'update TempPayrollDate
            mstrQuerySub = "Delete * From TempPayrollDate"
            ' Clearing first means a later insert can't leave two dates. If the date then fails
            ' IsDate, the table stays empty.
            DBHelper.DBExecuteNonQuery(mstrQuerySub, mstrCnnPayroll)

            'validate the date enter of course should always be valid but if not then skip it
            'and let the user redo it 
            If IsDate(strDate) Then
                'Write Date to File TempPayrollDate Table and insert data 
                mstrQuerySub = "INSERT INTO TempPayrollDate ( [ID], " & _
                  "[CurrentPayrollDate]" & _
                  ") Values( " & _
                  CStr(1) & _
                  ", '" & strDate & "')"
                DBHelper.DBExecuteNonQuery(mstrQuerySub, mstrCnnPayroll)
            End If
        End If
    End Sub
#End Region

#Region "Helper Methods - Validation"
    ''' <summary>
    ''' The old error is cleared first, so a corrected date drops its mark.
    ''' </summary>
    Protected Function ValidatePayrollEndDate() As Boolean
        'check if it is a valid date
        'if this fails, we know immediately
        'and then stop
        ErrorProvider1.SetError(cboDateSelected, "")

        If Not IsDate(cboDateSelected.Text) Then
            ErrorProvider1.SetError(cboDateSelected, "Invalid Date")
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Checks every field before returning, so the user sees all marked errors at once. With no
    ''' bound rows (bmb.Count = 0), the function ends without a Return and yields False.
    ''' </summary>
    Protected Function ValidData() As Boolean
        'check to see if fields are empty
        'if this fails, we know immediately
        'and then stop
        If bmb.Count > 0 Then
            Dim blnReturnValue As Boolean = True
            Dim blnHoursError As Boolean = False
            Dim blnNetError As Boolean = False


            ' Each field's error is cleared before its check, so a value fixed since the last
            ' attempt loses its mark.
            ErrorProvider1.SetError(txtHrsRegular, "")
            If Not IsNumeric(txtHrsRegular.Text) Then
                ErrorProvider1.SetError(txtHrsRegular, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtHrsOT, "")
            If Not IsNumeric(txtHrsOT.Text) Then
                ErrorProvider1.SetError(txtHrsOT, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtHrsSick, "")
            If Not IsNumeric(txtHrsSick.Text) Then
                ErrorProvider1.SetError(txtHrsSick, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtHrsVacation, "")
            If Not IsNumeric(txtHrsVacation.Text) Then
                ErrorProvider1.SetError(txtHrsVacation, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUDPay1Val, "")
            ' Hidden earnings and deduction boxes are skipped, so unused slots never block a save.
            If txtUDPay1Val.Visible And Not IsNumeric(txtUDPay1Val.Text) Then
                ErrorProvider1.SetError(txtUDPay1Val, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUDPay2Val, "")
            If txtUDPay2Val.Visible And Not IsNumeric(txtUDPay2Val.Text) Then
                ErrorProvider1.SetError(txtUDPay2Val, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUDPay3Val, "")
            If txtUDPay3Val.Visible And Not IsNumeric(txtUDPay3Val.Text) Then
                ErrorProvider1.SetError(txtUDPay3Val, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUDPay4Val, "")
            If txtUDPay4Val.Visible And Not IsNumeric(txtUDPay4Val.Text) Then
                ErrorProvider1.SetError(txtUDPay4Val, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUDPay5Val, "")
            If txtUDPay5Val.Visible And Not IsNumeric(txtUDPay5Val.Text) Then
                ErrorProvider1.SetError(txtUDPay5Val, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUD1Input, "")
            If txtUD1Input.Visible And Not IsNumeric(txtUD1Input.Text) Then
                ErrorProvider1.SetError(txtUD1Input, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUD2Input, "")
            If txtUD2Input.Visible And Not IsNumeric(txtUD2Input.Text) Then
                ErrorProvider1.SetError(txtUD2Input, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUD3Input, "")
            If txtUD3Input.Visible And Not IsNumeric(txtUD3Input.Text) Then
                ErrorProvider1.SetError(txtUD3Input, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUD4Input, "")
            If txtUD4Input.Visible And Not IsNumeric(txtUD4Input.Text) Then
                ErrorProvider1.SetError(txtUD4Input, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            ErrorProvider1.SetError(txtUD5Input, "")
            If txtUD5Input.Visible And Not IsNumeric(txtUD5Input.Text) Then
                ErrorProvider1.SetError(txtUD5Input, "Must be greater than or equal to zero")
                blnReturnValue = False
                blnHoursError = True
            End If

            'If the user clicked the button "Edit Payroll"
            'the txtGrossIncome and the txtNetIncome fields become visible.
            'If not
            'do not display errors
            If mblnEdit Then
                ErrorProvider1.SetError(txtNetIncome, "")
                ' Gross and net are only checked in edit mode, when those boxes are shown.
                If CSng(txtNetIncome.Text) < 0 Then
                    ErrorProvider1.SetError(txtNetIncome, "Net Income must be greater than or equal to zero")
                    blnReturnValue = False
                    blnNetError = True
                End If

                ErrorProvider1.SetError(txtGrossIncome, "")
                If CSng(txtGrossIncome.Text) < 0 Then
                    ErrorProvider1.SetError(txtGrossIncome, "Gross Income must be greater than or equal to zero")
                    blnReturnValue = False
                    blnNetError = True
                End If
            End If

            ' Hours and input errors win over the gross/net errors. Their tab is selected first,
            ' because gross and net come from those inputs.
            If Not blnReturnValue Then
                If blnHoursError Then
                    'if there are errors put it on the Hours & Ded/Wage Total taba
                    TabControl1.SelectedTab = TabControl1.TabPages(0)
                    'if there are errors display this message
                    MsgBox("There are input errors on this form. Please correct all marked items.")
                    Return blnReturnValue  'did not pass the tests
                ElseIf blnNetError Then
                    ' Gross and net are on the second tab.
                    TabControl1.SelectedTab = TabControl1.TabPages(1)
                    MsgBox("Please make adjustments to earnings and deduction inputs to correct this error. Or click cancel.")
                    Return blnReturnValue  'did not pass the tests
                Else
                    'there was failed validation but for none of the inputs on the tabs
                    Return False
                End If
            End If

            Return blnReturnValue  'passed all the tests!
        End If
    End Function
    ''' <summary>
    ''' Saves only when ValidData passes. On failure it falls through without a Return and yields
    ''' False, and nothing is saved.
    ''' </summary>
    Protected Function ValidateAndSaveData() As Boolean
        'if data is valid we save it
        If ValidData() Then
            ' Writes all of mdtReadDB back through mstrQuery, not just the current record.
            dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
            ' After a save there is nothing left to cancel.
            btnCancel.Enabled = False
            'Data has been saved, so reset flag
            mblnSaveData = False
            Return True
        End If
    End Function

#End Region

#Region "Methods"
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Enter (character 13) moves focus to the next control, like Tab. Marking it handled stops the
    ''' default Enter processing.
    ''' </summary>
    Private Sub cboDateSelected_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboDateSelected.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub cboEmployees_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEmployees.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The handlers below repeat this Enter handling for each hours, earnings and deduction box.
    ''' </summary>
    Private Sub txtHrsOT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsOT.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtHrsRegular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsRegular.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtHrsVacation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsVacation.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtHrsSick_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsSick.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUDPay1Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay1Val.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUDPay2Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay2Val.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUDPay3Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay3Val.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUDPay4Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay4Val.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUDPay5Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay5Val.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD1Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD1Input.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD2Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD2Input.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD3Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD3Input.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD4Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD4Input.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD5Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD5Input.KeyPress
        Dim n As Integer
        n = Asc(e.KeyChar)
        'n = ASCII code of keys being pressed
        If n = Keys.Enter Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
#End Region

#Region "Upgrade Attributes"

#End Region

End Class
#End Region
