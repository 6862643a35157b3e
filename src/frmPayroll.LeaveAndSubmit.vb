' Validates the payroll screen's numeric boxes and submits the run. Each Leave handler checks an
' edited box, writes the value as a Single into the mdtReadDB row at bmb.Position, then calls
' CalcPayrollAll for that row and then LoadText. mblnInputError is form state that each handler
' clears on entry and sets only when it rejects text. Submitting validates the end date, saves,
' and for a new payroll checks the loaded rows and temp table before archiving TempWageData and
' clearing the temp tables. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text
Option Strict Off
Imports System.Security.Cryptography

Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

    'Captures any changes before updating the screen 4.21.09

    Private Sub txtHrsOT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsOT.Leave
        ' The flag is cleared on every exit from the box, so it reflects only the most recently
        ' left field.
        mblnInputError = False
        ' Modified is set only by user edits, so leaving an untouched box skips the row write and
        ' the recalculation; it is reset at the end so a second Leave without new edits does
        ' nothing.
        If txtHrsOT.Modified Then
            ErrorProvider1.SetError(txtHrsOT, "")
            ' Only text that IsNumeric rejects reaches this branch; any numeric entry goes
            ' straight to the row write.
            If Not IsNumeric(txtHrsOT.Text) Then
                ' A blank entry is shown as 0, and 0 is written to the row below.
                If Trim(txtHrsOT.Text) = "" Then
                    ' Assigning the integer 0 to Text relies on Option Strict Off to turn it into
                    ' the string "0", which CSng then reads back as 0.
                    txtHrsOT.Text = 0
                Else
                    ErrorProvider1.SetError(txtHrsOT, "Must be greater than or equal to zero")
                    ' Focus goes back to the rejected box, and Exit Sub skips the reset of
                    ' Modified, so the row keeps its old value and the next Leave checks the box
                    ' again.
                    txtHrsOT.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            ' CSng turns the text into a Single for the current row; for example "7.5" is stored
            ' as 7.5 in HrsOT.
            mdtReadDB.Rows.Item(bmb.Position).Item("HrsOT") = CSng(txtHrsOT.Text)
            ' The recalculation runs before LoadText, so anything LoadText reads from the row
            ' already includes the new totals.
            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtHrsOT.Modified = False
    End Sub



    ''' <summary>
    ''' This follows the same validate, write and recalculate sequence as the overtime box,
    ''' targeting HrsSick.
    ''' </summary>
    Private Sub txtHrsSick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsSick.Leave
        mblnInputError = False
        If txtHrsSick.Modified Then
            ErrorProvider1.SetError(txtHrsSick, "")
            If Not IsNumeric(txtHrsSick.Text) Then
                If Trim(txtHrsSick.Text) = "" Then
                    txtHrsSick.Text = 0
                Else
                    ErrorProvider1.SetError(txtHrsSick, "Must be greater than or equal to zero")
                    txtHrsSick.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("HrsSick") = CSng(txtHrsSick.Text)

            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtHrsSick.Modified = False
    End Sub

    ''' <summary>
    ''' This follows the same sequence for HrsVacation.
    ''' </summary>
    Private Sub txtHrsVacation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsVacation.Leave
        mblnInputError = False
        If txtHrsVacation.Modified Then
            ErrorProvider1.SetError(txtHrsVacation, "")
            If Not IsNumeric(txtHrsVacation.Text) Then
                If Trim(txtHrsVacation.Text) = "" Then
                    txtHrsVacation.Text = 0
                Else
                    ErrorProvider1.SetError(txtHrsVacation, "Must be greater than or equal to zero")
                    txtHrsVacation.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("HrsVacation") = CSng(txtHrsVacation.Text)

            CalcPayrollAll(bmb.Position)

            LoadText()
        End If
        txtHrsVacation.Modified = False
    End Sub

    ''' <summary>
    ''' The five user-defined pay boxes each repeat the sequence, writing to their own UDPay column.
    ''' </summary>
    Private Sub txtUDPay1Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay1Val.Leave
        mblnInputError = False
        If txtUDPay1Val.Modified Then
            ErrorProvider1.SetError(txtUDPay1Val, "")
            If Not IsNumeric(txtUDPay1Val.Text) Then
                If Trim(txtUDPay1Val.Text) = "" Then
                    txtUDPay1Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay1Val, "Must be greater than or equal to zero")
                    txtUDPay1Val.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UDPay1Val") = CSng(txtUDPay1Val.Text)

            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtUDPay1Val.Modified = False
    End Sub

    Private Sub txtUDPay2Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay2Val.Leave
        mblnInputError = False
        If txtUDPay2Val.Modified Then
            ErrorProvider1.SetError(txtUDPay2Val, "")
            If Not IsNumeric(txtUDPay2Val.Text) Then
                If Trim(txtUDPay2Val.Text) = "" Then
                    txtUDPay2Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay2Val, "Must be greater than or equal to zero")
                    txtUDPay2Val.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            ' The column name differs in case from the box name; a DataRow lookup by name falls
            ' back to a case-insensitive match when no exact match exists.
            mdtReadDB.Rows.Item(bmb.Position).Item("UDpay2Val") = CSng(txtUDPay2Val.Text)

            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtUDPay2Val.Modified = False

    End Sub

    Private Sub txtUDPay3Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay3Val.Leave
        mblnInputError = False
        If txtUDPay3Val.Modified Then
            ErrorProvider1.SetError(txtUDPay3Val, "")
            If Not IsNumeric(txtUDPay3Val.Text) Then
                If Trim(txtUDPay3Val.Text) = "" Then
                    txtUDPay3Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay3Val, "Must be greater than or equal to zero")
                    txtUDPay3Val.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UDpay3Val") = CSng(txtUDPay3Val.Text)

            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtUDPay3Val.Modified = False
    End Sub

    Private Sub txtUDPay4Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay4Val.Leave
        mblnInputError = False
        If txtUDPay4Val.Modified Then
            ErrorProvider1.SetError(txtUDPay4Val, "")
            If Not IsNumeric(txtUDPay4Val.Text) Then
                If Trim(txtUDPay4Val.Text) = "" Then
                    txtUDPay4Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay4Val, "Must be greater than or equal to zero")
                    txtUDPay4Val.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UDpay4Val") = CSng(txtUDPay4Val.Text)

            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtUDPay4Val.Modified = False

    End Sub

    Private Sub txtUDPay5Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay5Val.Leave
        mblnInputError = False
        If txtUDPay5Val.Modified Then
            ErrorProvider1.SetError(txtUDPay5Val, "")
            If Not IsNumeric(txtUDPay5Val.Text) Then
                If Trim(txtUDPay5Val.Text) = "" Then
                    txtUDPay5Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay5Val, "Must be greater than or equal to zero")
                    txtUDPay5Val.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UDpay5Val") = CSng(txtUDPay5Val.Text)

            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        txtUDPay5Val.Modified = False

    End Sub


    ''' <summary>
    ''' The five user-defined input boxes repeat the same sequence for the UD1Input to UD5Input
    ''' columns.
    ''' </summary>
    Private Sub txtUD1Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD1Input.Leave
        mblnInputError = False
        If txtUD1Input.Modified Then
            ErrorProvider1.SetError(txtUD1Input, "")
            If Not IsNumeric(txtUD1Input.Text) Then
                If Trim(txtUD1Input.Text) = "" Then
                    txtUD1Input.Text = 0
                Else
                    ErrorProvider1.SetError(txtUD1Input, "Must be greater than or equal to zero")
                    txtUD1Input.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UD1Input") = CSng(txtUD1Input.Text)

            CalcPayrollAll(bmb.Position)

            LoadText()
        End If
        txtUD1Input.Modified = False

    End Sub

    Private Sub txtUD2Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD2Input.Leave
        mblnInputError = False
        If txtUD2Input.Modified Then
            ErrorProvider1.SetError(txtUD2Input, "")
            If Not IsNumeric(txtUD2Input.Text) Then
                If Trim(txtUD2Input.Text) = "" Then
                    txtUD2Input.Text = 0
                Else
                    ErrorProvider1.SetError(txtUD2Input, "Must be greater than or equal to zero")
                    txtUD2Input.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UD2Input") = CSng(txtUD2Input.Text)

            CalcPayrollAll(bmb.Position)

            LoadText()
        End If
        txtUD2Input.Modified = False
    End Sub

    Private Sub txtUD3Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD3Input.Leave
        mblnInputError = False
        If txtUD3Input.Modified Then
            ErrorProvider1.SetError(txtUD3Input, "")
            If Not IsNumeric(txtUD3Input.Text) Then
                If Trim(txtUD3Input.Text) = "" Then
                    txtUD3Input.Text = 0
                Else
                    ErrorProvider1.SetError(txtUD3Input, "Must be greater than or equal to zero")
                    txtUD3Input.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UD3Input") = CSng(txtUD3Input.Text)

            CalcPayrollAll(bmb.Position)

            LoadText()
        End If
        txtUD3Input.Modified = False

    End Sub

    Private Sub txtUD4Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD4Input.Leave
        mblnInputError = False
        If txtUD4Input.Modified Then
            ErrorProvider1.SetError(txtUD4Input, "")
            If Not IsNumeric(txtUD4Input.Text) Then
                If Trim(txtUD4Input.Text) = "" Then
                    txtUD4Input.Text = 0
                Else
                    ErrorProvider1.SetError(txtUD4Input, "Must be greater than or equal to zero")
                    txtUD4Input.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UD4Input") = CSng(txtUD4Input.Text)

            CalcPayrollAll(bmb.Position)

            LoadText()
        End If
        txtUD4Input.Modified = False
    End Sub

    Private Sub txtUD5Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD5Input.Leave
        mblnInputError = False
        If txtUD5Input.Modified Then
            ErrorProvider1.SetError(txtUD5Input, "")
            If Not IsNumeric(txtUD5Input.Text) Then
                If Trim(txtUD5Input.Text) = "" Then
                    txtUD5Input.Text = 0
                Else
                    ErrorProvider1.SetError(txtUD5Input, "Must be greater than or equal to zero")
                    txtUD5Input.Focus()
                    mblnInputError = True

                    Exit Sub
                End If
            End If
            mdtReadDB.Rows.Item(bmb.Position).Item("UD5Input") = CSng(txtUD5Input.Text)

            CalcPayrollAll(bmb.Position)

            LoadText()
        End If
        txtUD5Input.Modified = False

    End Sub
    Private Sub cboDateSelected_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDateSelected.TextChanged
        ' This only sets the flag. It fires for any text change, typed or assigned, and nothing
        ' here clears it.
        mblnDateTextChanged = True
    End Sub
    Private Sub btnSubmitPayroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmitPayroll.Click
        ' Every exit path below restores the arrow cursor before leaving.
        Me.Cursor = Cursors.WaitCursor

        ' The end date is checked first, so a bad date stops the submission before anything is
        ' saved.
        If ValidatePayrollEndDate() = False Then
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If

        ' When mblnEdit is True, the submission ends after this save: control falls through to the
        ' cursor reset and the form stays open.
        If ValidateAndSaveData() Then
            If Not mblnEdit Then
                ' In this single-line If, both the cursor reset and Exit Sub run only when
                ' SubmitPayrollNew returns False.
                If Not SubmitPayrollNew() Then Me.Cursor = Cursors.Arrow : Exit Sub
                ' Either answer closes the form. On Yes, frmPrintCheck is shown modally first, so
                ' the form closes only after that dialog is dismissed.
                If msgPrintChecks() Then
                    Dim frm As New frmPrintCheck
                    frm.ShowDialog()
                    Me.Close()
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                Else
                    Me.Close()
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
            End If
        Else
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Function SubmitPayrollNew() As Boolean
        ' The function returns True only when every check passes and the final branch runs.
        Dim blnSuccess As Boolean = False
        Dim strTable As String = "TempWageData"

        ' A count below one means no employee rows are bound, so there is nothing to submit.
        If bmb.Count < 1 Then
            MsgBox("Payroll cannot be submitted. You must first select and Load Employees, then enter all required data.")
        ElseIf Not IsDate(txtDateEndPeriod.Text) Then
            MsgBox("Please select a Payroll Date")
        ElseIf dbh.CheckFoundInArchive("tempWageData", txtDateEndPeriod.Text) Then
        ElseIf NegIncomeFound(strTable) Then
            ' Exit Function returns the default Boolean, False, so a negative income blocks the
            ' submission.
            Exit Function
        Else
            ' The order matters: the temp rows are copied to the archive before ClearTables
            ' empties them; reversing the two would archive nothing.
            UpdateDatabaseSQL()
            CopyDataToPayrollArchives(strTable)

            ClearTables()
            blnSuccess = True
        End If

        Return blnSuccess
    End Function

    Private Function NegIncomeFound(ByVal strTable As String) As Boolean
        ' The function scans every row of the given table. Employees with negative net pay go into
        ' strError2 and those with negative gross pay go into strError, so one employee can appear
        ' in both lists.
        Dim blnFound As Boolean = True
        Dim strError, strError2 As String
        Dim dtTemp As New DataTable
        Dim sql As String
        Dim strSSN, strFName, strLName As String
        Dim gross, net As Single
        Dim i As Integer

        sql = "SELECT * FROM " & strTable

        dbh.GetTable(dtTemp, sql, mstrCnnPayroll)

        strError = ""

        If dtTemp.Rows.Count > 0 Then
            With dtTemp
                For i = 0 To .Rows.Count - 1
                    strSSN = .Rows(i).Item("SSN")
                    strLName = .Rows(i).Item("Lname")
                    strFName = .Rows(i).Item("FName")
                    net = .Rows(i).Item("NetIncome")
                    gross = .Rows(i).Item("GrossIncome")

                    ' For example, NetIncome -12.5 with GrossIncome 100 lists that employee only
                    ' under net incomes.
                    If net < 0 Then
                        strError2 &= vbCrLf & strLName & ", " & strFName & " " & strSSN
                    End If

                    If gross < 0 Then
                        strError &= vbCrLf & strLName & ", " & strFName & " " & strSSN
                    End If

                Next i
            End With
        End If

        ' Both error strings start as Nothing, and VB treats Nothing as equal to "", so a list
        ' with no entries counts as empty here.
        If strError2 <> "" Or strError <> "" Then
            Dim strMessageG, strMessageN As String

            If strError <> "" Then
                strMessageG = "The following employees have negative gross incomes " & vbCrLf & _
                strError & "." + vbCrLf + vbCrLf
            End If

            If strError2 <> "" Then
                strMessageN = "The following employees have negative net incomes " & vbCrLf & _
                strError2 & "." + vbCrLf + vbCrLf
            End If
            ' A message part that was never built is Nothing and concatenates as an empty string,
            ' so only the lists that have entries appear.
            MsgBox(strMessageG & vbCrLf & strMessageN & _
                    "Please make adjustments to wages and deductions accordingly.")

            blnFound = True
        Else
            blnFound = False
        End If

        Return blnFound
    End Function

    Private Sub CopyDataToPayrollArchives(ByVal strTable As String)
        Dim sql As String

        ' INSERT with SELECT * needs TempWageData and PayrollArchive to have matching column
        ' counts and compatible column order.
        sql = "INSERT INTO PayrollArchive " & _
                "SELECT * FROM " & strTable

        DBHelper.DBExecuteNonQuery(sql, mstrCnnPayroll)
    End Sub

    Private Sub ClearTables()
        Dim sql As String

        ' Both temp tables are emptied, so the next payroll starts with no carried-over rows or
        ' date.
        sql = "Delete * From TempWageData "
        DBHelper.DBExecuteNonQuery(sql, mstrCnnPayroll)

        sql = "Delete * From TempPayrollDate "
        DBHelper.DBExecuteNonQuery(sql, mstrCnnPayroll)
    End Sub

    ''' <summary>
    ''' This returns True only when the user clicks Yes; No returns False.
    ''' </summary>
    Function msgPrintChecks() As Boolean
        Dim intResponse As Integer
        Dim strMessage As String
        Dim blnPrint As Boolean = False

        strMessage = "Payroll update was successfully." & vbCrLf & _
        "Would you like to print checks now?"
        intResponse = MsgBox(strMessage, MsgBoxStyle.YesNo, "Submit Payroll")

        If intResponse = vbYes Then
            blnPrint = True
        End If

        Return blnPrint

    End Function
    Private Function StringToByteArray(ByVal strByte As String) As Byte()
        ' Characters 5 down to 1 fill bytes(0) to bytes(4), reversing the order used by the Get
        ' helpers. For example "00101" gives bytes(0)=1, bytes(1)=0, bytes(2)=1, bytes(3)=0,
        ' bytes(4)=0, so bytes(i) matches deduction row i. Each character becomes a Byte by
        ' implicit conversion, and bytes(5) to bytes(7) stay 0.
        Dim bytes(7) As Byte
        bytes(0) = Mid(strByte, 5, 1)
        bytes(1) = Mid(strByte, 4, 1)
        bytes(2) = Mid(strByte, 3, 1)
        bytes(3) = Mid(strByte, 2, 1)
        bytes(4) = Mid(strByte, 1, 1)
        Return bytes
    End Function
    ''' <summary>
    ''' This reads rows 0 through 4 whenever dtDeductions has any rows, storing 1 when PctofIncome
    ''' is true. The string is built with row 4 first, so flags on rows 0 and 2 give "00101". An
    ''' empty table gives "00000".
    ''' </summary>
    Private Function GetDeductByPctBlnByteString() As String
        Dim bytes(5) As Byte
        Dim i As Integer

        If dtDeductions.Rows.Count > 0 Then
            For i = 0 To 4
                If CBool(dtDeductions.Rows(i).Item("PctofIncome")) = True Then
                    bytes(i) = 1
                Else
                    bytes(i) = 0
                End If
            Next i
        End If

        Return bytes(4).ToString & bytes(3).ToString & bytes(2).ToString & bytes(1).ToString & bytes(0).ToString
    End Function

    ''' <summary>
    ''' This is the same encoding for the Taxable column of the first five deduction rows.
    ''' </summary>
    Private Function GetTaxableBlnByteString() As String
        Dim bytes(5) As Byte
        Dim i As Integer

        If dtDeductions.Rows.Count > 0 Then
            For i = 0 To 4
                If CBool(dtDeductions.Rows(i).Item("Taxable")) = True Then
                    bytes(i) = 1
                Else
                    bytes(i) = 0
                End If
            Next i
        End If

        Return bytes(4).ToString & bytes(3).ToString & bytes(2).ToString & bytes(1).ToString & bytes(0).ToString
    End Function

    ''' <summary>
    ''' This is the same encoding for the FICATaxable column.
    ''' </summary>
    Private Function GetFICATaxableBlnByteString() As String
        Dim bytes(5) As Byte
        Dim i As Integer

        If dtDeductions.Rows.Count > 0 Then
            For i = 0 To 4
                If CBool(dtDeductions.Rows(i).Item("FICATaxable")) = True Then
                    bytes(i) = 1
                Else
                    bytes(i) = 0
                End If
            Next i
        End If

        Return bytes(4).ToString & bytes(3).ToString & bytes(2).ToString & bytes(1).ToString & bytes(0).ToString
    End Function

    ''' <summary>
    ''' This parameterless overload recalculates every row by calling the single-row CalcPayrollAll
    ''' with each index in turn.
    ''' </summary>
    Private Sub CalcPayrollAll()
        Dim u As Integer
        If bmb.Count > 0 Then
            With mdtReadDB
                ' Rows.Count is used as a condition through implicit Integer-to-Boolean
                ' conversion: any nonzero count is True.
                If .Rows.Count Then
                    For u = 0 To .Rows.Count - 1
                        CalcPayrollAll(u)
                    Next
                End If

            End With
        End If

    End Sub

End Class
