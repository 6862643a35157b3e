' Validates and applies edits on the manual payroll record form, working against the row of
' mdtReadDB at bmb.Position. Each numeric text box's Leave handler checks its text with IsNumeric,
' marks failures through ErrorProvider1 and mblnInputError, and rewrites the text in normalized
' form. The income tax and user-defined deduction handlers also write the value into the row and
' call CalcNetIncome, which reads the gross total from txtGrossIncome, so CalcGrossIncome must run
' before net pay can be current. Columnchanged tracks real edits to enable the cancel button, and
' CancelRowUpdate undoes them. AddManualRecord rebuilds TempArchiveEditAdd from the Employee table
' and then fills in the user-defined descriptions, while ValidData checks the whole form in one
' pass.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Partial Public Class frmManualData
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Acts only when the user changed the text. On bad input, focus goes back and Exit Sub skips
	''' the Modified reset, so the next Leave checks the value again. On good input, the CDbl round
	''' trip normalizes the text (for example "12.50" becomes "12.5"; the user-defined deductions,
	''' which the row holds as Single, go through CSng). The value is then written to the current
	''' row, and net pay is recalculated.
	''' </summary>
	Private Sub txtMedicareTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMedicareTax.Leave
		' mblnInputError is cleared on every Leave, including Leaves where nothing changed, so it
		' only reflects the field most recently left.
		mblnInputError = False
		If txtMedicareTax.Modified = True Then
			ErrorProvider1.SetError(txtMedicareTax, "")
			If Not IsNumeric(txtMedicareTax.Text) Then
				ErrorProvider1.SetError(txtMedicareTax, "Must be greater than or equal to zero")
				txtMedicareTax.Focus()
				mblnInputError = True
                Exit Sub
            Else
                txtMedicareTax.Text = CStr(CDbl(txtMedicareTax.Text))
                ' The row is indexed by bmb.Position, so the value goes to whichever record the
                ' form is showing when focus leaves the box.
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("MedicareTax") = txtMedicareTax.Text
                ' CalcNetIncome converts every deduction box and txtGrossIncome with CDbl, so a
                ' non-numeric value in some other box makes this call throw even though this field
                ' passed its own check.
                CalcNetIncome()
            End If
        End If

        ' Reached only on valid input or when nothing was typed; once Modified is cleared, leaving
        ' the box again without typing skips both validation and the row write.
        txtMedicareTax.Modified = False


    End Sub
    ''' <summary>
    ''' Follows the same steps as txtMedicareTax_Leave, writing to the StateIncomeTax column; for
    ''' example, CDbl turns "0300" into 300, so the box shows "300".
    ''' </summary>
    Private Sub txtStateIncomeTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateIncomeTax.Leave
        mblnInputError = False
        If txtStateIncomeTax.Modified = True Then
            ErrorProvider1.SetError(txtStateIncomeTax, "")
            If Not IsNumeric(txtStateIncomeTax.Text) Then
                ErrorProvider1.SetError(txtStateIncomeTax, "Must be greater than or equal to zero")
                txtStateIncomeTax.Focus()
                mblnInputError = True
                Exit Sub
            Else
                txtStateIncomeTax.Text = CStr(CDbl(txtStateIncomeTax.Text))
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("StateIncomeTax") = txtStateIncomeTax.Text
                CalcNetIncome()
            End If
        End If

        txtStateIncomeTax.Modified = False

    End Sub

    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so txtUD1val in the Handles clause and
    ''' txtUD1Val in the body are the same control.
    ''' </summary>
    Private Sub txtUD1val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD1val.Leave
        mblnInputError = False
        If txtUD1Val.Modified = True Then
            ErrorProvider1.SetError(txtUD1Val, "")
            If Not IsNumeric(txtUD1Val.Text) Then
                ErrorProvider1.SetError(txtUD1Val, "Must be greater than or equal to zero")
                txtUD1Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                ' CSng keeps about seven significant digits, so "123456.789" round-trips as
                ' "123456.8", and the shortened text is what goes into the row.
                txtUD1Val.Text = CStr(CSng(txtUD1Val.Text))
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("UD1Val") = txtUD1Val.Text
                CalcNetIncome()
            End If
        End If

        txtUD1Val.Modified = False

    End Sub
    ''' <summary>
    ''' Same sequence as txtUD1val_Leave for UD2Val; the five user-defined deduction handlers differ
    ''' only in the control and the column they use.
    ''' </summary>
    Private Sub txtUD2Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD2Val.Leave
        mblnInputError = False
        If txtUD2Val.Modified = True Then
            ErrorProvider1.SetError(txtUD2Val, "")
            If Not IsNumeric(txtUD2Val.Text) Then
                ErrorProvider1.SetError(txtUD2Val, "Must be greater than or equal to zero")
                txtUD2Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                txtUD2Val.Text = CStr(CSng(txtUD2Val.Text))
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("UD2Val") = txtUD2Val.Text
                CalcNetIncome()
            End If
        End If

        txtUD2Val.Modified = False

    End Sub
    Private Sub txtUD3Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD3Val.Leave
        mblnInputError = False
        If txtUD3Val.Modified = True Then
            ErrorProvider1.SetError(txtUD3Val, "")
            If Not IsNumeric(txtUD3Val.Text) Then
                ErrorProvider1.SetError(txtUD3Val, "Must be greater than or equal to zero")
                txtUD3Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                txtUD3Val.Text = CStr(CSng(txtUD3Val.Text))
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("UD3Val") = txtUD3Val.Text
                CalcNetIncome()
            End If
        End If

        txtUD3Val.Modified = False

    End Sub
    Private Sub txtUD4Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD4Val.Leave

        ' The row write and CalcNetIncome below run only when Modified is True, so setting Text
        ' from code (which leaves Modified False) does not trigger a recalculation here.
        mblnInputError = False
        If txtUD4Val.Modified = True Then
            ErrorProvider1.SetError(txtUD4Val, "")
            If Not IsNumeric(txtUD4Val.Text) Then
                ErrorProvider1.SetError(txtUD4Val, "Must be greater than or equal to zero")
                txtUD4Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                txtUD4Val.Text = CStr(CSng(txtUD4Val.Text))
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("UD4Val") = txtUD4Val.Text
                CalcNetIncome()
            End If
        End If

        txtUD4Val.Modified = False

    End Sub
    Private Sub txtUD5Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD5Val.Leave

        mblnInputError = False
        If txtUD5Val.Modified = True Then
            ErrorProvider1.SetError(txtUD5Val, "")
            If Not IsNumeric(txtUD5Val.Text) Then
                ErrorProvider1.SetError(txtUD5Val, "Must be greater than or equal to zero")
                txtUD5Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                ' After the row takes the new value, CalcNetIncome subtracts all five UD boxes
                ' again, so clearing a box to "0" lowers the total deductions by its old amount.
                txtUD5Val.Text = CStr(CSng(txtUD5Val.Text))
                Me.mdtReadDB.Rows(Me.bmb.Position).Item("UD5Val") = txtUD5Val.Text
                CalcNetIncome()
            End If
        End If

        txtUD5Val.Modified = False
    End Sub

    ''' <summary>
    ''' Unlike the deduction handlers, this group has no Modified check and does not write to the
    ''' row or recalculate; it validates and normalizes the text on every Leave.
    ''' </summary>
    Private Sub txtSalaryAnnual_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalaryAnnual.Leave
        mblnInputError = False
        ErrorProvider1.SetError(txtSalaryAnnual, "")
        If Not IsNumeric(txtSalaryAnnual.Text) Then
            ErrorProvider1.SetError(txtSalaryAnnual, "Must be greater than or equal to zero")
            txtSalaryAnnual.Focus()
            mblnInputError = True
            Exit Sub
        Else
            ' With a culture that uses a comma as the thousands separator, "52,000" passes
            ' IsNumeric and CDbl turns it into 52000, so the box then shows "52000".
            txtSalaryAnnual.Text = CStr(CDbl(txtSalaryAnnual.Text))
        End If
    End Sub

    Private Sub txtPayHourly_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayHourly.Leave
        mblnInputError = False
        ErrorProvider1.SetError(txtPayHourly, "")
        If Not IsNumeric(txtPayHourly.Text) Then
            ErrorProvider1.SetError(txtPayHourly, "Must be greater than or equal to zero")
            txtPayHourly.Focus()
            mblnInputError = True
            Exit Sub
        Else
            ' The round trip drops trailing zeros, so "18.250" becomes "18.25".
            txtPayHourly.Text = CStr(CDbl(txtPayHourly.Text))
        End If
    End Sub

    Private Sub txtOTMultiplier_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOTMultiplier.Leave
        mblnInputError = False
        ErrorProvider1.SetError(txtOTMultiplier, "")
        If Not IsNumeric(txtOTMultiplier.Text) Then
            ErrorProvider1.SetError(txtOTMultiplier, "Must be greater than or equal to zero")
            txtOTMultiplier.Focus()
            mblnInputError = True
            Exit Sub
        Else
            ' The multiplier goes through CSng rather than CDbl, so "1.50" becomes "1.5" and long
            ' decimals are cut to about seven significant digits.
            txtOTMultiplier.Text = CStr(CSng(txtOTMultiplier.Text))
        End If

    End Sub

    Private Sub txtFedUnEmpTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFedUnEmpTax.Leave

        mblnInputError = False
        ErrorProvider1.SetError(txtFedUnEmpTax, "")
        If Not IsNumeric(txtFedUnEmpTax.Text) Then
            ErrorProvider1.SetError(txtFedUnEmpTax, "Must be greater than or equal to zero")
            txtFedUnEmpTax.Focus()
            mblnInputError = True
            Exit Sub
        Else
            ' Focus() on failure keeps the user in this box, and ErrorProvider1 keeps the message
            ' on it until a later Leave clears it at the top of the handler.
            txtFedUnEmpTax.Text = CStr(CDbl(txtFedUnEmpTax.Text))
        End If

    End Sub
    Private Sub txtStateUnEmpTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateUnEmpTax.Leave

        mblnInputError = False
        ErrorProvider1.SetError(txtStateUnEmpTax, "")
        If Not IsNumeric(txtStateUnEmpTax.Text) Then
            ErrorProvider1.SetError(txtStateUnEmpTax, "Must be greater than or equal to zero")
            txtStateUnEmpTax.Focus()
            mblnInputError = True
            Exit Sub
        Else
            txtStateUnEmpTax.Text = CStr(CDbl(txtStateUnEmpTax.Text))
        End If

    End Sub
    Private Sub txtGrossTaxableIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrossTaxableIncome.Leave

        mblnInputError = False
        ErrorProvider1.SetError(txtGrossTaxableIncome, "")
        If Not IsNumeric(txtGrossTaxableIncome.Text) Then
            ErrorProvider1.SetError(txtGrossTaxableIncome, "Must be greater than or equal to zero")
            txtGrossTaxableIncome.Focus()
            mblnInputError = True
            Exit Sub
        Else
            ' The three gross taxable income boxes are validated here on Leave and again in
            ' ValidData, so a value that is fixed later is accepted by both checks.
            txtGrossTaxableIncome.Text = CStr(CDbl(txtGrossTaxableIncome.Text))
        End If

    End Sub
    Private Sub txtGrossFICATaxableIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrossFICATaxableIncome.Leave

        mblnInputError = False
        ErrorProvider1.SetError(txtGrossFICATaxableIncome, "")
        If Not IsNumeric(txtGrossFICATaxableIncome.Text) Then
            ErrorProvider1.SetError(txtGrossFICATaxableIncome, "Must be greater than or equal to zero")
            txtGrossFICATaxableIncome.Focus()
            mblnInputError = True
            Exit Sub
        Else
            txtGrossFICATaxableIncome.Text = CStr(CDbl(txtGrossFICATaxableIncome.Text))
        End If

    End Sub
    Private Sub txtGrossSSTaxableIncome_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtGrossSSTaxableIncome.Leave

        mblnInputError = False
        ErrorProvider1.SetError(txtGrossSSTaxableIncome, "")
        If Not IsNumeric(txtGrossSSTaxableIncome.Text) Then
            ErrorProvider1.SetError(txtGrossSSTaxableIncome, "Must be greater than or equal to zero")
            txtGrossSSTaxableIncome.Focus()
            mblnInputError = True
            Exit Sub
        Else
            txtGrossSSTaxableIncome.Text = CStr(CDbl(txtGrossSSTaxableIncome.Text))
        End If

    End Sub

    Private Sub dtpStartPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpStartPeriod.ValueChanged
        ' Checking the picker whenever its value changes means that picking a date also ticks the
        ' checkbox of a picker shown with one.
        dtpStartPeriod.Checked = True
        ' ValueChanged also fires when Value is set from code, so loading a record can write here
        ' too; Columnchanged then ignores the write if the short-date string matches the original
        ' value.
        Me.mdtReadDB.Rows(Me.bmb.Position).Item("DateStartPeriod") = Me.dtpStartPeriod.Value.ToShortDateString
    End Sub
    Private Sub dtpEndPeriod_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpEndPeriod.ValueChanged
        dtpEndPeriod.Checked = True
        ' The date is stored as ToShortDateString text, so its format follows the current
        ' culture's short date pattern.
        Me.mdtReadDB.Rows(Me.bmb.Position).Item("DateEndPeriod") = Me.dtpEndPeriod.Value.ToShortDateString
    End Sub
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' blnActivated is set on this form before the dialog opens, so it is already set when this
        ' form is active again after the dialog closes.
        blnActivated = True
        ' A second instance of this same form is opened in add mode for the current SSN and shown
        ' modally, so this form waits until it closes.
        Dim frmEmployeeDataAdd As New frmManualData
        frmEmployeeDataAdd.blnAdd = True
        frmEmployeeDataAdd.strSSN = Me.txtSSN.Text
        frmEmployeeDataAdd.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after the dialog returns.
        frmEmployeeDataAdd.Dispose()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim intanswer As Integer
        ' The Count guard keeps Delete from being attempted when no record is bound.
        If Me.bmb.Count > 0 Then
            intanswer = MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNoCancel)
            ' Only Yes deletes; No and Cancel both leave the record untouched.
            If intanswer = MsgBoxResult.Yes Then
                'DELETE THE RECORD
                mdtReadDB.Rows(bmb.Position).Delete()
                ' Delete only marks the row; the table, still holding the marked row, is then
                ' passed to dbh.SaveDataTableToDB with mstrQuery and mstrCnnPayroll.
                dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
                ' DataTable.Rows still counts rows marked Deleted until their changes are
                ' accepted, so this drops to zero only if the save accepted them; when it does,
                ' the form closes instead of rebinding to an empty table.
                If mdtReadDB.Rows.Count <= 0 Then
                    Me.Close()
                    Exit Sub
                End If
                initilizeBinding()

            End If
        End If
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Any unsaved edits to the current row are discarded and the cancel button is disabled
        ' again.
        CancelRowUpdate()
    End Sub
    Private Sub AddManualRecord()
        Dim strSQL As String
        ' Clearing TempArchiveEditAdd first ensures that, after the insert, it holds only the
        ' Employee rows for this SSN; "Delete * from" is Access SQL syntax.
        strSQL = "Delete * from TempArchiveEditAdd"
        dbh.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
        strSQL = "INSERT INTO TempArchiveEditAdd  SELECT * FROM Employee Where SSN=" & _
        "'" & Replace(mstrSSN, "'", "''") & "'"
        dbh.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
        ' Must follow the insert, because the UPDATE it runs has no WHERE clause and writes
        ' descriptions into every row of TempArchiveEditAdd.
        LoadUDDescIntoTempArchiveEditAddTbl()
    End Sub
    ''' <summary>
    ''' Gross pay is the sum of the ten earnings fields. Any non-numeric field makes CDbl throw. The
    ''' "F" format keeps two decimals, so 1234.5 shows as "1234.50". The edit time is stamped on the
    ''' row, and net pay is recalculated from the new gross.
    ''' </summary>
    Private Sub CalcGrossIncome()
        Dim GrossIncome As Double
        GrossIncome = CDbl(txtPaySalary.Text) + CDbl(txtPayRegular.Text) + CDbl(txtPayOT.Text) + CDbl(txtPayVacation.Text) + CDbl(txtPaySick.Text) + CDbl(txtUDPay1Val.Text) + CDbl(txtUDPay2Val.Text) + CDbl(txtUDPay3Val.Text) + CDbl(txtUDPay4Val.Text) + CDbl(txtUDPay5Val.Text)
        txtGrossIncome.Text = GrossIncome.ToString("F")
        Me.mdtReadDB.Rows(bmb.Position).Item("GrossIncome") = GrossIncome.ToString("F")
        ' CalcNetIncome stamps DateLastEdit again right after this, so the row ends up with the
        ' later of the two times.
        Me.mdtReadDB.Rows(bmb.Position).Item("DateLastEdit") = Now
        CalcNetIncome()
    End Sub
    ''' <summary>
    ''' Net pay is gross minus nine deductions, read from txtGrossIncome rather than recomputed, so
    ''' the gross text must already be current. Every field must hold numeric text, hidden UD fields
    ''' included, or CDbl throws InvalidCastException. The row stores the Double parsed back from
    ''' the two-decimal text, so 812.347 is stored as 812.35.
    ''' </summary>
    Private Sub CalcNetIncome()
        Dim NetIncome As Double
        NetIncome = CDbl(txtGrossIncome.Text) - CDbl(txtIncomeTax.Text) - CDbl(txtStateIncomeTax.Text) - CDbl(txtSStax.Text) - CDbl(txtMedicareTax.Text) - CDbl(txtUD1Val.Text) - CDbl(txtUD2Val.Text) - CDbl(txtUD3Val.Text) - CDbl(txtUD4Val.Text) - CDbl(txtUD5Val.Text)
        txtNetIncome.Text = NetIncome.ToString("F")
        ' Because this stores the parsed formatted text, GrossIncome (stored as "F" text) and
        ' NetIncome agree at two decimals.
        Me.mdtReadDB.Rows(bmb.Position).Item("NetIncome") = CDbl(txtNetIncome.Text)
        Me.mdtReadDB.Rows(bmb.Position).Item("DateLastEdit") = Now
    End Sub
    Protected Sub CancelRowUpdate()
        ' RejectChanges restores the current row's original values; a row added since the last
        ' accept is removed from the table instead, and other rows keep their edits.
        Me.mdtReadDB.Rows(Me.bmb.Position).RejectChanges()
        Me.btnCancel.Enabled = False
    End Sub

    Protected Sub Columnchanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        ' The proposed and original values are compared as strings, so typing back the original,
        ' for example "12.5" over a stored 12.5, is not counted as a change.
        If (e.ProposedValue.ToString() = e.Row(e.Column, DataRowVersion.Original).ToString()) Then Exit Sub
        ' Ending the edit here makes each accepted column change take effect immediately instead
        ' of waiting for a later EndEdit.
        e.Row.EndEdit()
        ' While blnLoading is set, changes made by filling the form neither enable cancel nor set
        ' mblnSaveData.
        If Not blnLoading Then
            btnCancel.Enabled = True
            mblnSaveData = True
        End If
    End Sub
    Private Sub LoadUDDescIntoTempArchiveEditAddTbl()
        Dim strSQL As String
        Dim blnTaxable As Boolean
        Dim mdteUDPayrollDeductions As DataTable
        Dim mdteUDPayrollWages As DataTable
        Dim x As Integer
        strSQL = "SELECT * FROM UDPayrollDeductions Order by  ID"
        mdteUDPayrollDeductions = New DataTable
        ' Deductions are read in ID order, so the nth row by ID fills UDnDesc.
        DBH.GetTable(mdteUDPayrollDeductions, strSQL, mstrCnnPayroll)
        ' Only the first five rows are read, into slots 0 to 4, which go into the UPDATE.
        ' Unfilled slots stay Nothing and concatenate as an empty string.
        Dim strUD(5) As String
        x = 0
        If mdteUDPayrollDeductions.Rows.Count > 0 Then
            ' Math.Min caps the loop at five rows: with 7 rows indexes 0 to 4 are filled, and with
            ' 3 rows only 0 to 2, leaving slots 3 and 4 empty in the UPDATE.
            For x = 0 To Math.Min(mdteUDPayrollDeductions.Rows.Count, 5) - 1
                strUD(x) = Replace(mdteUDPayrollDeductions.Rows(x).Item("Description").ToString, "'", "''")
                ' CBool accepts "True" and "False" as well as numeric text such as "0" or "-1"; a
                ' null Taxable value becomes "" and makes CBool throw.
                blnTaxable = CBool(mdteUDPayrollDeductions.Rows(x).Item("Taxable").ToString)
                ' Non-taxable deductions that have a non-blank description get a leading asterisk,
                ' so a non-taxable "Parking" is stored as "*Parking", while a blank description
                ' stays blank.
                If Not blnTaxable And Len(Trim(strUD(x))) > 0 Then
                    strUD(x) = "*" & strUD(x)
                End If
            Next
        End If

        strSQL = "SELECT * FROM UDPayrollWages Order by  ID"
        mdteUDPayrollWages = New DataTable
        DBH.GetTable(mdteUDPayrollWages, strSQL, mstrCnnPayroll)
        Dim strUDPay(5) As String
        x = 0
        If mdteUDPayrollWages.Rows.Count > 0 Then
            For x = 0 To Math.Min(mdteUDPayrollWages.Rows.Count, 5) - 1
                ' Wage descriptions carry no taxable marker and are only apostrophe-escaped.
                strUDPay(x) = Replace(mdteUDPayrollWages.Rows(x).Item("Description").ToString, "'", "''")
            Next
        End If

        ' Each description sits inside single quotes, and its apostrophes were doubled above, so a
        ' description such as it's is written as 'it''s'.
        strSQL = "UPDATE TempArchiveEditAdd  " & _
                        "SET  " & _
                        "[UD1Desc]= " & "'" & strUD(0) & "', " & _
                        "[UD2Desc]= " & "'" & strUD(1) & "', " & _
                        "[UD3Desc]= " & "'" & strUD(2) & "', " & _
                        "[UD4Desc]= " & "'" & strUD(3) & "', " & _
                        "[UD5Desc]= " & "'" & strUD(4) & "', " & _
                        "[UDPay1Desc]= " & "'" & strUDPay(0) & "', " & _
                        "[UDPay2Desc]= " & "'" & strUDPay(1) & "', " & _
                        "[UDPay3Desc]= " & "'" & strUDPay(2) & "', " & _
                        "[UDPay4Desc]= " & "'" & strUDPay(3) & "', " & _
                        "[UDPay5Desc]= " & "'" & strUDPay(4) & "'"
        DBH.DBExecuteNonQuery(strSQL, mstrCnnPayroll)

    End Sub

    Protected Function ValidData() As Boolean
        ' Starts as True and only ever gets set to False, so every field is checked and all
        ' failing fields are marked together rather than stopping at the first one.
        ValidData = True

        'CLEAR THE ERROR PROVIDER
        ErrorProvider1.SetError(dtpStartPeriod, "")
        ErrorProvider1.SetError(dtpEndPeriod, "")

        'DATES
        If Not IsDate(txtStartPeriod.Text) Then
            ErrorProvider1.SetError(dtpStartPeriod, "Must select a valid date")
            ValidData = False
        End If
        If Not IsDate(txtEndPeriod.Text) Then
            ErrorProvider1.SetError(dtpEndPeriod, "Must select a valid date")
            ValidData = False
        End If
        ' The order check runs only when both dates parse; a start of 3/15 with an end of 3/1
        ' marks both pickers, while equal dates pass because the comparison is strict.
        If IsDate(txtStartPeriod.Text) And IsDate(txtEndPeriod.Text) Then
            If CDate(txtStartPeriod.Text) > CDate(txtEndPeriod.Text) Then
                ErrorProvider1.SetError(dtpStartPeriod, "Start date can not be greater than end date")
                ErrorProvider1.SetError(dtpEndPeriod, "Start date can not be greater than end date")
                ValidData = False
            End If
        End If

        'GROSS TAXABLE INCOME  
        ErrorProvider1.SetError(txtGrossTaxableIncome, "")
        If Not IsNumeric(txtGrossTaxableIncome.Text) Then
            ErrorProvider1.SetError(txtGrossTaxableIncome, "Must be greater than or equal to zero")
            ValidData = False
        End If

        'GROSS FICA INCOME
        ErrorProvider1.SetError(txtGrossFICATaxableIncome, "")
        If Not IsNumeric(txtGrossFICATaxableIncome.Text) Then
            ErrorProvider1.SetError(txtGrossFICATaxableIncome, "Must be greater than or equal to zero")
            ValidData = False
        End If

        'GROSS SS INCOME
        ErrorProvider1.SetError(txtGrossSSTaxableIncome, "")
        If Not IsNumeric(txtGrossSSTaxableIncome.Text) Then
            ErrorProvider1.SetError(txtGrossSSTaxableIncome, "Must be greater than or equal to zero")
            ValidData = False
        End If

        'EARNINGS ---------------------------------------------------------------------------
        ErrorProvider1.SetError(txtPaySalary, "")
        If Not IsNumeric(txtPaySalary.Text) Then
            ErrorProvider1.SetError(txtPaySalary, "Must be greater than or equal to zero")
            ValidData = False
        End If
        'REGULAR 
        ErrorProvider1.SetError(txtPayRegular, "")
        If Not IsNumeric(txtPayRegular.Text) Then
            ErrorProvider1.SetError(txtPayRegular, "Must be greater than or equal to zero")
            ValidData = False
        End If
        'OT
        ErrorProvider1.SetError(txtPayOT, "")
        If Not IsNumeric(txtPayOT.Text) Then
            ErrorProvider1.SetError(txtPayOT, "Must be greater than or equal to zero")
            ValidData = False
        End If
        'SICK
        ErrorProvider1.SetError(txtPaySick, "")
        If Not IsNumeric(txtPaySick.Text) Then
            ErrorProvider1.SetError(txtPaySick, "Must be greater than or equal to zero")
            ValidData = False
        End If
        'VACATION
        ErrorProvider1.SetError(txtPayVacation, "")
        If Not IsNumeric(txtPayVacation.Text) Then
            ErrorProvider1.SetError(txtPayVacation, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUDPay1Val, "")
        ' A user-defined wage box is checked only while it is visible, so a hidden box passes here
        ' whatever its text holds.
        If txtUDPay1Val.Visible And Not IsNumeric(txtUDPay1Val.Text) Then
            ErrorProvider1.SetError(txtUDPay1Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUDPay2Val, "")
        If txtUDPay2Val.Visible And Not IsNumeric(txtUDPay2Val.Text) Then
            ErrorProvider1.SetError(txtUDPay2Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUDPay3Val, "")
        If txtUDPay3Val.Visible And Not IsNumeric(txtUDPay3Val.Text) Then
            ErrorProvider1.SetError(txtUDPay3Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUDPay4Val, "")
        If txtUDPay4Val.Visible And Not IsNumeric(txtUDPay4Val.Text) Then
            ErrorProvider1.SetError(txtUDPay4Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUDPay5Val, "")
        If txtUDPay5Val.Visible And Not IsNumeric(txtUDPay5Val.Text) Then
            ErrorProvider1.SetError(txtUDPay5Val, "Must be greater than or equal to zero")
            ValidData = False
        End If
        'END EARNINGS ---------------------------------------------------------------------------

        '---------------------------------------------------------------------
        'EMPLOYEE TAXES
        'INCOME  
        ErrorProvider1.SetError(txtIncomeTax, "")
        If Not IsNumeric(txtIncomeTax.Text) Then
            ErrorProvider1.SetError(txtIncomeTax, "Must be greater than or equal to zero")
            ValidData = False
        End If
        ErrorProvider1.SetError(txtSStax, "")
        If Not IsNumeric(txtSStax.Text) Then
            ErrorProvider1.SetError(txtSStax, "Must be greater than or equal to zero")
            ValidData = False
        End If

        'MEDICARE
        ErrorProvider1.SetError(txtMedicareTax, "")
        If Not IsNumeric(txtMedicareTax.Text) Then
            ErrorProvider1.SetError(txtMedicareTax, "Must be greater than or equal to zero")
            ValidData = False
        End If
        'STATE
        ErrorProvider1.SetError(txtStateIncomeTax, "")
        If Not IsNumeric(txtStateIncomeTax.Text) Then
            ErrorProvider1.SetError(txtStateIncomeTax, "Must be greater than or equal to zero")
            ValidData = False
        End If

        '---------------------------------------------------------------------

        'UD DEDUCTIONS
        ErrorProvider1.SetError(txtUD1Val, "")
        ' The deduction boxes follow the same visibility rule, so a hidden UD box can hold
        ' non-numeric text without failing ValidData.
        If txtUD1Val.Visible And Not IsNumeric(txtUD1Val.Text) Then
            ErrorProvider1.SetError(txtUD1Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUD2Val, "")
        If txtUD2Val.Visible And Not IsNumeric(txtUD2Val.Text) Then
            ErrorProvider1.SetError(txtUD2Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUD3Val, "")
        If txtUD3Val.Visible And Not IsNumeric(txtUD3Val.Text) Then
            ErrorProvider1.SetError(txtUD3Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUD4Val, "")
        If txtUD4Val.Visible And Not IsNumeric(txtUD4Val.Text) Then
            ErrorProvider1.SetError(txtUD4Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ErrorProvider1.SetError(txtUD5Val, "")
        If txtUD5Val.Visible And Not IsNumeric(txtUD5Val.Text) Then
            ErrorProvider1.SetError(txtUD5Val, "Must be greater than or equal to zero")
            ValidData = False
        End If

        ' One message box covers all failures; the function already returns False, and each
        ' failing control keeps its own ErrorProvider text.
        If ValidData = False Then
            MsgBox("There are input errors on this form. Please correct all marked items.")
            Exit Function
        End If


    End Function

End Class
