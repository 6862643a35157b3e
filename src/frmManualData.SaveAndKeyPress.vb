Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient
Partial Public Class frmManualData
	Inherits System.Windows.Forms.Form

	'****************************************************************************
	'  Validate and save data
	Protected Function ValidateAndSaveData() As Boolean
		' If ValidData is False, the function returns its default of False. Nothing is saved,
		' Cancel stays enabled and mblnSaveData keeps its value.
		If ValidData Then
			' The whole mdtReadDB table is handed to SaveDataTableToDB together with mstrQuery and
			' the payroll connection string, and this happens only once ValidData has accepted the
			' entries.
			dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
			' These run only after SaveDataTableToDB returns, so a save that throws leaves Cancel
			' enabled and mblnSaveData unchanged.
			Me.btnCancel.Enabled = False
			' After a successful save, the data is treated as no longer pending. A later call with
			' no new edits still saves again whenever ValidData is True, because this flag is not
			' checked here.
			mblnSaveData = False
			' Assigning to the function name sets the return value. True tells callers that both
			' the validation and the save have finished.
			ValidateAndSaveData = True
		End If
	End Function

	' Update the data
	Private Sub InsertTempArchiveIntoPayrollArchiveTable()
		' Nothing is stamped, copied or deleted unless mblnAdd is set, so the rows stay in
		' TempArchiveEditAdd.
		If mblnAdd = True Then
			' The one sSQL variable is reused for the stamp, the copy and the delete. Each
			' statement replaces the previous text before it runs.
			Dim sSQL As String
			' This test sits inside the outer mblnAdd check, so the stamping UPDATE runs on every
			' call that gets this far.
			If mblnAdd Then
				' There is no WHERE clause, so every row in TempArchiveEditAdd gets the Manual
				' description and the same submission time, including any row already waiting
				' there.
				sSQL = "UPDATE  TempArchiveEditAdd SET  [PayPeriodDesc]= 'Manual'"
				' Now.ToString formats the time in the current culture, and the result goes into
				' the SQL text as a quoted string.
				sSQL = sSQL & ", [DateSubmitted] = '" & Now.ToString & "'"
				' The stamp runs before the copy, so the rows inserted into PayrollArchive already
				' carry 'Manual' and the submission time. If the two steps were swapped, the
				' archive would get the unstamped values.
				Call DBHelper.DBExecuteNonQuery(sSQL, mstrCnnPayroll)
			End If
			' SELECT * with no column list means TempArchiveEditAdd must keep the same columns, in
			' the same order, as PayrollArchive.
			sSQL = "INSERT INTO PayrollArchive SELECT * FROM TempArchiveEditAdd "
			' Each call sends its statement through DBHelper on the same mstrCnnPayroll connection
			' string. Nothing in this method wraps the update, insert and delete in one
			' transaction.
			Call DBHelper.DBExecuteNonQuery(sSQL, mstrCnnPayroll)
			' Delete the data in Temporary Archive after adding/editing to PayrollArchive table
			sSQL = "Delete * from TempArchiveEditAdd"
			' The delete must come after the insert. If the insert throws, this line is not
			' reached, so the rows stay in the temporary table instead of being lost.
			Call DBHelper.DBExecuteNonQuery(sSQL, mstrCnnPayroll)
		End If
	End Sub

	''' <summary>
	''' Enter (character code 13) moves focus to the next control in tab order, as Tab would.
	''' Setting Handled stops further processing of the key, so the control never receives the
	''' carriage return. Every KeyPress handler below works the same way.
	''' </summary>
	Private Sub dtpStartPeriod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpStartPeriod.KeyPress
		' Asc gives the character code of KeyChar. For the Enter key that code is 13, which is the
		' same number that Keys.Enter holds.
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		' Keys.Enter is an enum value compared here as an integer. Any other key, including digits
		' and Tab, skips this block and reaches the control unchanged.
		If KeyAscii = Keys.Enter Then
			' Passing True moves forward through the tab order; False would move backward. The
			' Boolean result of ProcessTabKey is ignored, so Handled is still set even when no
			' control takes the focus.
			ProcessTabKey(True)
			' Handled is set only inside the Enter branch. Every other keystroke still goes
			' through the picker's normal handling.
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The end-of-period picker gets the same Enter-to-Tab move as the start picker. Which control
	''' receives focus next depends on the designer's TabIndex values, not on the order of these
	''' handlers.
	''' </summary>
	Private Sub dtpEndPeriod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtpEndPeriod.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' No keys are filtered here, so letters typed into the overtime hours box are accepted at this
	''' stage. Only Enter is intercepted.
	''' </summary>
	Private Sub txtHrsOT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsOT.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' This handler only deals with Enter and does not check the regular hours value. Any checking
	''' of the number has to happen elsewhere.
	''' </summary>
	Private Sub txtHrsRegular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsRegular.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtHrsVacation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsVacation.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The sick hours box uses the same Enter rule. Pressing Enter here does not commit or save
	''' anything; it only moves the focus.
	''' </summary>
	Private Sub txtHrsSick_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsSick.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' Annual salary entry passes every character except Enter through. A pasted value does not go
	''' through KeyPress at all.
	''' </summary>
	Private Sub txtSalaryAnnual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalaryAnnual.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtOTMultiplier_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOTMultiplier.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The hourly pay box uses the same rule. Enter is swallowed so the box never receives a
	''' carriage return.
	''' </summary>
	Private Sub txtPayHourly_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayHourly.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtPaySalary_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPaySalary.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtPayRegular_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayRegular.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtPayOT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayOT.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtPaySick_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPaySick.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtPayVacation_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayVacation.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The five user-defined pay value boxes, from UDPay1 through UDPay5, each have an identical
	''' handler. Adding a sixth box would need its own handler with a matching Handles clause.
	''' </summary>
	Private Sub txtUDPay1Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay1Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUDPay2Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay2Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUDPay3Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay3Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUDPay4Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay4Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUDPay5Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUDPay5Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The gross taxable income box uses the same Enter-to-Tab move. Nothing here recalculates any
	''' totals when the focus leaves it.
	''' </summary>
	Private Sub txtGrossTaxableIncome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGrossTaxableIncome.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtGrossFICATaxableIncome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGrossFICATaxableIncome.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtGrossSSTaxableIncome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGrossSSTaxableIncome.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The tax amount boxes from here down to the state income tax box share this rule. Enter moves
	''' on and every other key is typed normally.
	''' </summary>
	Private Sub txtIncomeTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIncomeTax.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtSStax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSStax.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtMedicareTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMedicareTax.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtStateIncomeTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateIncomeTax.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The user-defined deduction value boxes, UD1 through UD5, each need their own handler. The
	''' Handles clause is what ties each handler to its control.
	''' </summary>
	Private Sub txtUD1Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD1Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUD2Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD2Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUD3Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD3Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUD4Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD4Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	Private Sub txtUD5Val_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD5Val.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The federal unemployment tax box follows the same pattern as the boxes above.
	''' </summary>
	Private Sub txtFedUnEmpTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFedUnEmpTax.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

	''' <summary>
	''' The state unemployment tax box uses the same rule. If this control is last in the tab order,
	''' ProcessTabKey may wrap the focus back to the first tab stop.
	''' </summary>
	Private Sub txtStateUnEmpTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateUnEmpTax.KeyPress
		Dim KeyAscii As Integer = Asc(e.KeyChar)
		If KeyAscii = Keys.Enter Then
			ProcessTabKey(True)
			e.Handled = True
		End If
	End Sub

End Class
