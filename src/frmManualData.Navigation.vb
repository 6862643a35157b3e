' Drives a payroll manual-entry form: moving between the records of mdtReadDB through bmb,
' captioning and showing the user-defined deduction and wage boxes, closing with a save prompt,
' and checking each pay and tax box as it loses focus. The navigation buttons and the Employee
' button call ValidateAndSaveData first, and move or close only when it returns True. The Leave
' handlers write the normalised value into the row at bmb.Position and then call CalcGrossIncome
' or CalcNetIncome. Shared flags tie these together: mblnInputError blocks the Employee button,
' mblnSaveData turns a close into the save path, and mblnAdd chooses where captions come from and
' whether the temp archive table is copied and then emptied.
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmManualData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the value a Binding hands over into a Double for each listed pay, tax and user-defined
    ''' box. While blnLoading is set nothing is converted, and a control not listed keeps its value.
    ''' Each value must be something CDbl accepts; text such as "abc" or an empty string makes CDbl
    ''' raise an InvalidCastException.
    ''' </summary>
    Private Sub DataParse(ByVal sender As Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        If Not blnLoading Then
            ' sender is the Binding that raised the event, and its Control picks the conversion;
            ' each test stands alone, and each control appears in only one of them.
            If CType(sender, Binding).Control Is txtSalaryAnnual Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtPayHourly Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtGrossIncome Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtGrossTaxableIncome Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtGrossFICATaxableIncome Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtGrossSSTaxableIncome Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtNetIncome Then e.Value = CDbl(e.Value)
            ' The salary and regular pay boxes get a string with the "F" format instead of a
            ' Double, e.g. 1234.5 becomes "1234.50" where the culture uses two decimals.
            If CType(sender, Binding).Control Is txtPaySalary Then e.Value = CDbl(e.Value).ToString("F")
            If CType(sender, Binding).Control Is txtPayRegular Then e.Value = CDbl(e.Value).ToString("F")
            If CType(sender, Binding).Control Is txtPayOT Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtPayVacation Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtPaySick Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtIncomeTax Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtSStax Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtMedicareTax Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtStateIncomeTax Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUD1Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUD2Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUD3Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUD4Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUD5Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUDPay1Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUDPay2Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUDPay3Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUDPay4Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtUDPay5Val Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtFedUnEmpTax Then e.Value = CDbl(e.Value)
            If CType(sender, Binding).Control Is txtStateUnEmpTax Then e.Value = CDbl(e.Value)
        End If
    End Sub

    ''' <summary>
    ''' Sets the five deduction captions (lblUD1 to lblUD5) and the five wage captions (lblUDWage1
    ''' to lblUDWage5), then shows each value box only when its caption has text. In add mode the
    ''' captions come from lookup tables; otherwise they come from the current record, which is why
    ''' every navigation button calls this after moving.
    ''' </summary>
    Private Sub LoadUDData()
        Dim SqlString As String

        'Type: Method
        'Purpose: Get User Define Columns from a particular database and put them in labels.  this way the user can change what the names of those columns
        'are called and change them as well if they have a different title
        'Input: None
        'Output: None
        'Limitations: Only works for current open database
        'Revision history: 3/18/2016

        'To load manual entry form fields with user-defined database fields descriptions:
        If mblnAdd = True Then
            SqlString = "SELECT * FROM UDPayrollDeductions Order by  ID"
            Dim dt As DataTable = New DataTable
            ' dbh.GetTable is given the empty table, the query and the payroll connection string,
            ' and the rows are read from dt afterwards.
            dbh.GetTable(dt, SqlString, mstrCnnPayroll)
            ' If there are any rows, at least five are needed, since rows 0 to 4 are read without
            ' a further count check; the first row by ID goes to lblUD1, the second to lblUD2, and
            ' so on.
            If dt.Rows.Count > 0 Then
                lblUD1.Text = dt.Rows(0)("Description").ToString
                lblUD2.Text = dt.Rows(1)("Description").ToString
                lblUD3.Text = dt.Rows(2)("Description").ToString
                lblUD4.Text = dt.Rows(3)("Description").ToString
                lblUD5.Text = dt.Rows(4)("Description").ToString
            Else
                ' With no rows every deduction caption is blanked, which hides all five deduction
                ' boxes further down.
                lblUD1.Text = ""
                lblUD2.Text = ""
                lblUD3.Text = ""
                lblUD4.Text = ""
                lblUD5.Text = ""
            End If
        Else
            ' bmb.Position is used directly as a row index into mdtReadDB, so the binding order
            ' has to match the table's row order. With no records the labels keep whatever text
            ' they had before.
            If bmb.Count > 0 Then
                lblUD1.Text = mdtReadDB.Rows(bmb.Position).Item("UD1Desc").ToString
                lblUD2.Text = mdtReadDB.Rows(bmb.Position).Item("UD2Desc").ToString
                lblUD3.Text = mdtReadDB.Rows(bmb.Position).Item("UD3Desc").ToString
                lblUD4.Text = mdtReadDB.Rows(bmb.Position).Item("UD4Desc").ToString
                lblUD5.Text = mdtReadDB.Rows(bmb.Position).Item("UD5Desc").ToString

            End If
        End If


        If mblnAdd = True Then

            ' Same steps as for deductions, using UDPayrollWages and the wage labels; the same
            ' five-row rule holds.
            SqlString = "SELECT * FROM UDPayrollWages Order by  ID"
            Dim dt As DataTable = New DataTable
            dbh.GetTable(dt, SqlString, mstrCnnPayroll)
            If dt.Rows.Count > 0 Then
                lblUDWage1.Text = dt.Rows(0)("Description").ToString
                lblUDWage2.Text = dt.Rows(1)("Description").ToString
                lblUDWage3.Text = dt.Rows(2)("Description").ToString
                lblUDWage4.Text = dt.Rows(3)("Description").ToString
                lblUDWage5.Text = dt.Rows(4)("Description").ToString
            Else
                lblUDWage1.Text = ""
                lblUDWage2.Text = ""
                lblUDWage3.Text = ""
                lblUDWage4.Text = ""
                lblUDWage5.Text = ""
            End If
        Else
            If bmb.Count > 0 Then
                ' In edit mode the wage captions come from UDPay1Desc to UDPay5Desc of the current
                ' row, and the deduction captions above from UD1Desc to UD5Desc.
                lblUDWage1.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay1Desc").ToString
                lblUDWage2.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay2Desc").ToString
                lblUDWage3.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay3Desc").ToString
                lblUDWage4.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay4Desc").ToString
                lblUDWage5.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay5Desc").ToString

            End If
        End If

        ' Visibility follows the caption after trimming, so a caption of only spaces counts as
        ' empty: Len(Trim("  ")) is 0 and both txtUDPay1Val and its symbol are hidden. Wage
        ' captions govern the txtUDPayNVal boxes; deduction captions govern the txtUDNVal boxes.
        If Len(Trim(lblUDWage1.Text)) = 0 Then
            txtUDPay1Val.Visible = False
            lblUDPay1Symbol.Visible = False
        Else
            txtUDPay1Val.Visible = True
            lblUDPay1Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage2.Text)) = 0 Then
            txtUDPay2Val.Visible = False
            lblUDPay2Symbol.Visible = False
        Else
            txtUDPay2Val.Visible = True
            lblUDPay2Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage3.Text)) = 0 Then
            txtUDPay3Val.Visible = False
            lblUDPay3Symbol.Visible = False
        Else
            txtUDPay3Val.Visible = True
            lblUDPay3Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage4.Text)) = 0 Then
            txtUDPay4Val.Visible = False
            lblUDPay4Symbol.Visible = False
        Else
            txtUDPay4Val.Visible = True
            lblUDPay4Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage5.Text)) = 0 Then
            txtUDPay5Val.Visible = False
            lblUDPay5Symbol.Visible = False
        Else
            txtUDPay5Val.Visible = True
            lblUDPay5Symbol.Visible = True
        End If
        ' The deduction boxes follow the same rule, lblUD1 through lblUD5.
        If Len(Trim(lblUD1.Text)) = 0 Then
            txtUD1Val.Visible = False
            lblUD1Symbol.Visible = False
        Else
            txtUD1Val.Visible = True
            lblUD1Symbol.Visible = True
        End If
        If Len(Trim(lblUD2.Text)) = 0 Then
            txtUD2Val.Visible = False
            lblUD2Symbol.Visible = False
        Else
            txtUD2Val.Visible = True
            lblUD2Symbol.Visible = True
        End If
        If Len(Trim(lblUD3.Text)) = 0 Then
            txtUD3Val.Visible = False
            lblUD3Symbol.Visible = False
        Else
            txtUD3Val.Visible = True
            lblUD3Symbol.Visible = True
        End If
        If Len(Trim(lblUD4.Text)) = 0 Then
            txtUD4Val.Visible = False
            lblUD4Symbol.Visible = False
        Else
            txtUD4Val.Visible = True
            lblUD4Symbol.Visible = True
        End If
        If Len(Trim(lblUD5.Text)) = 0 Then
            txtUD5Val.Visible = False
            lblUD5Symbol.Visible = False
        Else
            txtUD5Val.Visible = True
            lblUD5Symbol.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' While there are unsaved changes, this close is routed through BtnEmployee_Click, and goes
    ''' on once the changes are saved or dropped there (as in frmEmployee).
    ''' </summary>
    Private Sub frmManualData_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' The close is cancelled when mblnSaveData is still True once BtnEmployee_Click returns.
        ' Choosing Cancel, a failed ValidateAndSaveData or a pending input error all leave it set,
        ' while No clears it so the close goes on.
        If mblnSaveData = True Then
            BtnEmployee_Click(sender, e)
            e.Cancel = mblnSaveData
        End If

    End Sub

    ''' <summary>
    ''' Runs after the form has closed. In add mode it empties TempArchiveEditAdd, so its rows must
    ''' be copied before Me.Close is called; after the No choice they are deleted without being
    ''' copied.
    ''' </summary>
    Private Sub frmManualData_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If mblnAdd = True Then
            Dim SqlStr As String
            SqlStr = "Delete * from TempArchiveEditAdd"
            DBHelper.DBExecuteNonQuery(SqlStr, mstrCnnPayroll)
        End If
    End Sub

    ''' <summary>
    ''' Serves both the Employee button and, through frmManualData_Closing, a close with unsaved
    ''' changes. While mblnInputError is set nothing happens, so the form stays open until the
    ''' flagged box holds numeric text.
    ''' </summary>
    Private Sub BtnEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEmployee.Click
        ' Holds the MsgBoxResult as an Integer and is compared against the MsgBoxResult values
        ' below.
        Dim stryn As Integer


        If Not mblnInputError Then  'boolean variable to see if there is an input error based on whether or not the data as passed its validations

            If mblnSaveData = False Then  'user clicks on the x these are their options
                Me.Close()
            Else  'if the form has been modified and there is data that needs to be saved then display messagebox
                ' Only add mode prompts. Edit mode with changes sets MsgBoxResult.Yes, so it saves
                ' without asking.
                If mblnSaveData = True And mblnAdd Then
                    stryn = MsgBox("Would you like to save your changes?", MsgBoxStyle.YesNoCancel)
                Else
                    stryn = MsgBoxResult.Yes
                End If
                ' Cancel has an empty branch, so mblnSaveData stays True: the form stays open and,
                ' when called from Closing, the close is cancelled.
                Select Case stryn
                    Case MsgBoxResult.Yes
                        If mblnSaveData = True Or mblnAdd Then
                            ' If validation or saving fails, nothing further happens and the
                            ' changes stay pending.
                            If ValidateAndSaveData() = True Then
                                ' The copy has to run before Me.Close, because the Closed handler
                                ' empties TempArchiveEditAdd in add mode.
                                If mblnAdd Then
                                    'BUG 3442
                                    'Insert the temp archive table into the payrollarchive
                                    InsertTempArchiveIntoPayrollArchiveTable()
                                    'End BUG 3442
                                End If
                                Me.Close()
                            End If

                        Else
                            Me.Close()
                        End If
                    Case MsgBoxResult.No
                        ' Clearing the flag first lets frmManualData_Closing pass this close
                        ' through instead of routing it here again.
                        mblnSaveData = False
                        Me.Close()
                    Case MsgBoxResult.Cancel
                End Select
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each navigation button saves the current record first; if ValidateAndSaveData fails, the
    ''' position stays where it is. LoadUDData follows the move because in edit mode the captions
    ''' come from the new current row.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If ValidateAndSaveData() = True Then
            bmb.Position = 0
            LoadUDData()
        End If
    End Sub
    ''' <summary>
    ''' Same save-then-move order as btnFirst_Click, one record back.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If ValidateAndSaveData() = True Then
            bmb.Position = bmb.Position - 1
            LoadUDData()
        End If
    End Sub
    ''' <summary>
    ''' Same save-then-move order as btnFirst_Click, one record forward.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If ValidateAndSaveData() = True Then
            bmb.Position = bmb.Position + 1
            LoadUDData()
        End If
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If ValidateAndSaveData() = True Then
            ' The last record is Count - 1; with 10 records that is Position 9, shown as "10 of
            ' 10".
            bmb.Position = bmb.Count - 1
            LoadUDData()
        End If
    End Sub
    ''' <summary>
    ''' Runs on each change of bmb.Position, including those from the navigation buttons. It copies
    ''' the period dates into the two date pickers and recalculates the totals.
    ''' </summary>
    Private Sub bmb_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bmb.PositionChanged
        ' Position is zero-based, so Position 2 of 10 records shows "3 of 10"; an empty table
        ' gives Position -1 and shows "0 of 0" before the exit below.
        lblRecord.Text = String.Format("{0} of {1}", bmb.Position + 1, bmb.Count)
        ' A reload empties the table first, which leaves no current record to show.
        If bmb.Position < 0 Then Exit Sub
        ' A date column that is null or not a date leaves the picker showing its previous value
        ' instead of clearing it.
        If IsDate(mdtReadDB.Rows(bmb.Position).Item("DateStartPeriod")) Then
            dtpStartPeriod.Value = CDate(mdtReadDB.Rows(bmb.Position).Item("DateStartPeriod"))
        End If

        If IsDate(mdtReadDB.Rows(bmb.Position).Item("DateEndPeriod")) Then
            dtpEndPeriod.Value = CDate(mdtReadDB.Rows(bmb.Position).Item("DateEndPeriod"))
        End If
        ' This also recalculates net pay.
        CalcGrossIncome()
        btnCancel.Enabled = False
    End Sub
    ''' <summary>
    ''' Validates the box only when the user changed it. Non-numeric text keeps focus here and sets
    ''' mblnInputError. Numeric text is normalised, written to the current row, and gross and net
    ''' pay are recalculated. The other pay and user-defined wage handlers below follow the same
    ''' steps.
    ''' </summary>
    Private Sub txtPayRegular_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayRegular.Leave
        ' The flag is shared by all Leave handlers and reset at the start of each, so it reflects
        ' only the box most recently left.
        mblnInputError = False
        ' Modified is True only after the user has edited the box, so tabbing through unchanged
        ' boxes neither checks nor rewrites the row.
        If Me.txtPayRegular.Modified Then
            ErrorProvider1.SetError(Me.txtPayRegular, "") 'clear error
            ' IsNumeric rejects text such as "abc" and an empty box, so clearing the box is
            ' flagged too.
            If Not IsNumeric(Me.txtPayRegular.Text) Then
                ErrorProvider1.SetError(Me.txtPayRegular, "Must be greater than or equal to zero") 'flag error
                Me.txtPayRegular.Focus()
                mblnInputError = True
                ' Exit Sub skips the reset of Modified below, so the box is checked again the next
                ' time it loses focus.
                Exit Sub
            Else
                ' CDbl normalises the text and keeps its cents. For example, 123456.780 becomes
                ' 123456.78.
                Me.txtPayRegular.Text = CDbl(Me.txtPayRegular.Text)
                ' The normalised text is assigned to the PayRegular column of the current row,
                ' which converts it to the column's data type.
                mdtReadDB.Rows(bmb.Position).Item("PayRegular") = Me.txtPayRegular.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtPayRegular.Modified = False
    End Sub
    ''' <summary>
    ''' Same steps as txtPayRegular_Leave, for the PaySalary column. CDbl drops the two-decimal form
    ''' that DataParse gives this box, e.g. 1500.00 becomes 1500.
    ''' </summary>
    Private Sub txtPaySalary_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaySalary.Leave
        mblnInputError = False
        If Me.txtPaySalary.Modified Then
            ErrorProvider1.SetError(Me.txtPaySalary, "") 'clear error
            If Not IsNumeric(Me.txtPaySalary.Text) Then
                ErrorProvider1.SetError(Me.txtPaySalary, "Must be greater than or equal to zero") 'flag error
                Me.txtPaySalary.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtPaySalary.Text = CDbl(Me.txtPaySalary.Text)
                mdtReadDB.Rows(bmb.Position).Item("PaySalary") = Me.txtPaySalary.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtPaySalary.Modified = False
    End Sub
    ''' <summary>
    ''' Overtime pay, stored in PayOT; an entry such as 12.50 is shown as 12.5 after CDbl.
    ''' </summary>
    Private Sub txtPayOT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayOT.Leave
        mblnInputError = False
        If Me.txtPayOT.Modified Then
            ErrorProvider1.SetError(Me.txtPayOT, "") 'clear error
            If Not IsNumeric(Me.txtPayOT.Text) Then
                ErrorProvider1.SetError(Me.txtPayOT, "Must be greater than or equal to zero") 'flag error
                Me.txtPayOT.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtPayOT.Text = CDbl(Me.txtPayOT.Text)
                mdtReadDB.Rows(bmb.Position).Item("PayOT") = Me.txtPayOT.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtPayOT.Modified = False
    End Sub
    ''' <summary>
    ''' Sick pay, stored in PaySick, in the same order: check, normalise, store, then
    ''' CalcGrossIncome.
    ''' </summary>
    Private Sub txtPaySick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaySick.Leave
        mblnInputError = False
        If Me.txtPaySick.Modified Then
            ErrorProvider1.SetError(Me.txtPaySick, "") 'clear error
            If Not IsNumeric(Me.txtPaySick.Text) Then
                ErrorProvider1.SetError(Me.txtPaySick, "Must be greater than or equal to zero") 'flag error
                Me.txtPaySick.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtPaySick.Text = CDbl(Me.txtPaySick.Text)
                mdtReadDB.Rows(bmb.Position).Item("PaySick") = Me.txtPaySick.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtPaySick.Modified = False
    End Sub
    ''' <summary>
    ''' Vacation pay, stored in PayVacation; as with the others, only edited text is checked.
    ''' </summary>
    Private Sub txtPayVacation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayVacation.Leave
        mblnInputError = False
        If Me.txtPayVacation.Modified Then
            ErrorProvider1.SetError(Me.txtPayVacation, "") 'clear error
            If Not IsNumeric(Me.txtPayVacation.Text) Then
                ErrorProvider1.SetError(Me.txtPayVacation, "Must be greater than or equal to zero") 'flag error
                Me.txtPayVacation.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtPayVacation.Text = CDbl(Me.txtPayVacation.Text)
                mdtReadDB.Rows(bmb.Position).Item("PayVacation") = Me.txtPayVacation.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtPayVacation.Modified = False
    End Sub
    ''' <summary>
    ''' The five user-defined wage boxes write UDPay1Val to UDPay5Val of the current row. A box that
    ''' LoadUDData hid because its caption is blank normally gets no focus, so its Leave does not
    ''' run.
    ''' </summary>
    Private Sub txtUDPay1Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay1Val.Leave
        mblnInputError = False
        If Me.txtUDPay1Val.Modified Then
            ErrorProvider1.SetError(Me.txtUDPay1Val, "") 'clear error
            If Not IsNumeric(Me.txtUDPay1Val.Text) Then
                ErrorProvider1.SetError(Me.txtUDPay1Val, "Must be greater than or equal to zero") 'flag error
                Me.txtUDPay1Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtUDPay1Val.Text = CDbl(Me.txtUDPay1Val.Text)
                mdtReadDB.Rows(bmb.Position).Item("UDPay1Val") = Me.txtUDPay1Val.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtUDPay1Val.Modified = False
    End Sub
    ''' <summary>
    ''' Second user-defined wage value, stored in UDPay2Val and handled like the first.
    ''' </summary>
    Private Sub txtUDPay2Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay2Val.Leave
        mblnInputError = False
        If Me.txtUDPay2Val.Modified Then
            ErrorProvider1.SetError(Me.txtUDPay2Val, "") 'clear error
            If Not IsNumeric(Me.txtUDPay2Val.Text) Then
                ErrorProvider1.SetError(Me.txtUDPay2Val, "Must be greater than or equal to zero") 'flag error
                Me.txtUDPay2Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtUDPay2Val.Text = CDbl(Me.txtUDPay2Val.Text)
                mdtReadDB.Rows(bmb.Position).Item("UDPay2Val") = Me.txtUDPay2Val.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtUDPay2Val.Modified = False
    End Sub
    ''' <summary>
    ''' Third user-defined wage value, stored in UDPay3Val.
    ''' </summary>
    Private Sub txtUDPay3Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay3Val.Leave
        mblnInputError = False
        If Me.txtUDPay3Val.Modified Then
            ErrorProvider1.SetError(Me.txtUDPay3Val, "") 'clear error
            If Not IsNumeric(Me.txtUDPay3Val.Text) Then
                ErrorProvider1.SetError(Me.txtUDPay3Val, "Must be greater than or equal to zero") 'flag error
                Me.txtUDPay3Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtUDPay3Val.Text = CDbl(Me.txtUDPay3Val.Text)
                mdtReadDB.Rows(bmb.Position).Item("UDPay3Val") = Me.txtUDPay3Val.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtUDPay3Val.Modified = False
    End Sub
    ''' <summary>
    ''' Fourth user-defined wage value, stored in UDPay4Val.
    ''' </summary>
    Private Sub txtUDPay4Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay4Val.Leave
        mblnInputError = False
        If Me.txtUDPay4Val.Modified Then
            ErrorProvider1.SetError(Me.txtUDPay4Val, "") 'clear error
            If Not IsNumeric(Me.txtUDPay4Val.Text) Then
                ErrorProvider1.SetError(Me.txtUDPay4Val, "Must be greater than or equal to zero") 'flag error
                Me.txtUDPay4Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtUDPay4Val.Text = CDbl(Me.txtUDPay4Val.Text)
                mdtReadDB.Rows(bmb.Position).Item("UDPay4Val") = Me.txtUDPay4Val.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtUDPay4Val.Modified = False
    End Sub
    ''' <summary>
    ''' Fifth user-defined wage value, stored in UDPay5Val.
    ''' </summary>
    Private Sub txtUDPay5Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay5Val.Leave
        mblnInputError = False
        If Me.txtUDPay5Val.Modified Then
            ErrorProvider1.SetError(Me.txtUDPay5Val, "") 'clear error
            If Not IsNumeric(Me.txtUDPay5Val.Text) Then
                ErrorProvider1.SetError(Me.txtUDPay5Val, "Must be greater than or equal to zero") 'flag error
                Me.txtUDPay5Val.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtUDPay5Val.Text = CDbl(Me.txtUDPay5Val.Text)
                mdtReadDB.Rows(bmb.Position).Item("UDPay5Val") = Me.txtUDPay5Val.Text
                CalcGrossIncome()
            End If
        End If
        Me.txtUDPay5Val.Modified = False
    End Sub
    ''' <summary>
    ''' Same check-and-store order as the pay boxes, for the IncomeTax column.
    ''' </summary>
    Private Sub txtIncomeTax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIncomeTax.Leave
        mblnInputError = False
        If Me.txtIncomeTax.Modified Then
            ErrorProvider1.SetError(Me.txtIncomeTax, "") 'clear error
            If Not IsNumeric(Me.txtIncomeTax.Text) Then
                ErrorProvider1.SetError(Me.txtIncomeTax, "Must be greater than or equal to zero") 'flag error
                Me.txtIncomeTax.Focus()
                mblnInputError = True
                Exit Sub
            Else
                Me.txtIncomeTax.Text = CDbl(Me.txtIncomeTax.Text)
                mdtReadDB.Rows(bmb.Position).Item("IncomeTax") = Me.txtIncomeTax.Text
                ' Tax fields recalculate net income only, while the pay fields above recalculate
                ' gross income, and net income from it.
                CalcNetIncome()
            End If
        End If
        Me.txtIncomeTax.Modified = False
    End Sub
    ''' <summary>
    ''' Unlike the other handlers, the numeric check and normalisation run on every leave, even when
    ''' the box was not edited, so an untouched blank box is flagged too. Only the write to SSTax
    ''' and CalcNetIncome wait for Modified.
    ''' </summary>
    Private Sub txtSStax_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSStax.Leave
        mblnInputError = False
        ErrorProvider1.SetError(Me.txtSStax, "") 'clear error
        If Not IsNumeric(Me.txtSStax.Text) Then
            ErrorProvider1.SetError(Me.txtSStax, "Must be greater than or equal to zero") 'flag error
            Me.txtSStax.Focus()
            mblnInputError = True
            Exit Sub
        Else
            ' The text is rewritten on every successful leave, e.g. 045.10 becomes 45.1.
            Me.txtSStax.Text = CDbl(Me.txtSStax.Text)
        End If
        If Me.txtSStax.Modified = True Then
            mdtReadDB.Rows(bmb.Position).Item("SSTax") = Me.txtSStax.Text
            CalcNetIncome()
        End If
        ' This reset is also skipped after an error, so the box is checked again on its next
        ' leave.
        Me.txtSStax.Modified = False
    End Sub
End Class
