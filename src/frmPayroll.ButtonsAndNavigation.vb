' Shows the user-defined deduction and wage slots for the current payroll record, and keeps the
' record position, the employee picker and unsaved edits in step. Every way of leaving a record
' (the First, Previous, Next and Last buttons, the employee combo, Home and closing the form)
' calls ValidateAndSaveData first and stays put if it returns False. Changing bmb.Position raises
' bmb_PositionChanged, which refreshes the record counter, reloads the text boxes and resyncs the
' combo. When TabPage1 is visible it also runs LoadUDData. The handlers share the flags
' mblnSaveData, mblnInputError, mblnEdit, mblnLoading and mblnbinding, together with mdtReadDB as
' the row source behind bmb. Option Compare Text makes string comparisons such as the "All
' Employees" check ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.ComponentModel

Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

#Region "Deduction Information Tab Support"
    ''' <summary>
    ''' Fills the five deduction slots and five wage slots. When mblnEdit is False the descriptions
    ''' and flags come from the UDPayrollDeductions and UDPayrollWages tables. When it is True they
    ''' come from the row of mdtReadDB at bmb.Position. It then sets each slot's "$" or "%" symbol
    ''' and shows only the slots whose description is not blank.
    ''' </summary>
    Private Sub LoadUDData()
        'Loads the information for the UD payroll information

        Dim str As String
        ' Holds the marker prefix built for one deduction: "*", "^" or "^*".
        Dim strTaxable As String
        ' Holds the UDPctOfIncomeBits text of the current row, read only in edit mode.
        Dim strvalue As String

        If Not mblnEdit Then

            'new load codes here..
            str = "SELECT * FROM UDPayrollDeductions Order by  ID"
            dbh.GetTable(dtDeductions, str, mstrCnnPayroll)

            ' Once any row exists, rows 0 to 4 are read directly, so the table must hold at least
            ' five rows. Any rows past the fifth are ignored.
            If dtDeductions.Rows.Count > 0 Then
                lblUDInput1.Text = dtDeductions.Rows(0).Item("Description").ToString
                lblUDInput2.Text = dtDeductions.Rows(1).Item("Description").ToString
                lblUDInput3.Text = dtDeductions.Rows(2).Item("Description").ToString
                lblUDInput4.Text = dtDeductions.Rows(3).Item("Description").ToString
                lblUDInput5.Text = dtDeductions.Rows(4).Item("Description").ToString
                lblUD1.Text = dtDeductions.Rows(0).Item("Description").ToString
                lblUD2.Text = dtDeductions.Rows(1).Item("Description").ToString
                lblUD3.Text = dtDeductions.Rows(2).Item("Description").ToString
                lblUD4.Text = dtDeductions.Rows(3).Item("Description").ToString
                lblUD5.Text = dtDeductions.Rows(4).Item("Description").ToString
            Else
                ' With no deduction definitions every label is blank, which makes the visibility
                ' checks further down hide all five deduction inputs.
                lblUDInput1.Text = ""
                lblUDInput2.Text = ""
                lblUDInput3.Text = ""
                lblUDInput4.Text = ""
                lblUDInput5.Text = ""
                lblUD1.Text = ""
                lblUD2.Text = ""
                lblUD3.Text = ""
                lblUD4.Text = ""
                lblUD5.Text = ""
            End If

            'put the markups here.

            If dtDeductions.Rows.Count > 0 Then
                ' Skips a slot whose description is empty, so no marker is added to it and it
                ' stays blank and hidden.
                If Len(lblUDInput1.Text) > 0 Then
                    strTaxable = ""
                    ' "*" marks a deduction that is not taxable, and "^" is put in front when it
                    ' is not FICA taxable. For example, taxable False with FICAtaxable False gives
                    ' "^* Dental", while both True gives " Dental" with only a leading space.
                    If Not dtDeductions.Rows(0).Item("taxable") Then
                        strTaxable = "*"
                    End If

                    If Not dtDeductions.Rows(0).Item("FICAtaxable") Then
                        strTaxable = "^" & strTaxable
                    End If
                    lblUDInput1.Text = strTaxable & " " & _
                    dtDeductions.Rows(0).Item("Description").ToString
                    ' The second label gets the same marked text, so the slot reads alike wherever
                    ' both labels appear.
                    lblUD1.Text = lblUDInput1.Text
                End If


                If Len(lblUDInput2.Text) > 0 Then
                    strTaxable = ""
                    If Not dtDeductions.Rows(1).Item("taxable") Then
                        strTaxable = "*"
                    End If
                    If Not dtDeductions.Rows(1).Item("FICAtaxable") Then
                        strTaxable = "^" & strTaxable
                    End If
                    lblUDInput2.Text = strTaxable & " " & _
                    dtDeductions.Rows(1).Item("Description").ToString
                    lblUD2.Text = lblUDInput2.Text
                End If

                If Len(lblUDInput3.Text) > 0 Then
                    strTaxable = ""
                    If Not dtDeductions.Rows(2).Item("taxable") Then
                        strTaxable = "*"
                    End If
                    If Not dtDeductions.Rows(2).Item("FICAtaxable") Then
                        strTaxable = "^" & strTaxable
                    End If
                    lblUDInput3.Text = strTaxable & " " & _
                    dtDeductions.Rows(2).Item("Description").ToString
                    lblUD3.Text = lblUDInput3.Text
                End If

                If Len(lblUDInput4.Text) > 0 Then
                    strTaxable = ""
                    If Not dtDeductions.Rows(3).Item("taxable") Then
                        strTaxable = "*"
                    End If
                    If Not dtDeductions.Rows(3).Item("FICAtaxable") Then
                        strTaxable = "^" & strTaxable
                    End If
                    lblUDInput4.Text = strTaxable & " " & _
                    dtDeductions.Rows(3).Item("Description").ToString
                    lblUD4.Text = lblUDInput4.Text
                End If

                If Len(lblUDInput5.Text) > 0 Then
                    strTaxable = ""
                    If Not dtDeductions.Rows(4).Item("taxable") Then
                        strTaxable = "*"
                    End If
                    If Not dtDeductions.Rows(4).Item("FICAtaxable") Then
                        strTaxable = "^" & strTaxable
                    End If
                    lblUDInput5.Text = strTaxable & " " & _
                                       dtDeductions.Rows(4).Item("Description").ToString
                    lblUD5.Text = lblUDInput5.Text
                End If
            End If


        Else
            ' In edit mode the descriptions come from the UD1Desc to UD5Desc columns of the
            ' current row, with no taxable markers. If there are no rows, the labels keep whatever
            ' text they already had.
            If bmb.Count > 0 Then
                lblUD1.Text = mdtReadDB.Rows(bmb.Position).Item("UD1Desc").ToString
                lblUD2.Text = mdtReadDB.Rows(bmb.Position).Item("UD2Desc").ToString
                lblUD3.Text = mdtReadDB.Rows(bmb.Position).Item("UD3Desc").ToString
                lblUD4.Text = mdtReadDB.Rows(bmb.Position).Item("UD4Desc").ToString
                lblUD5.Text = mdtReadDB.Rows(bmb.Position).Item("UD5Desc").ToString

                lblUDInput1.Text = mdtReadDB.Rows(bmb.Position).Item("UD1Desc").ToString
                lblUDInput2.Text = mdtReadDB.Rows(bmb.Position).Item("UD2Desc").ToString
                lblUDInput3.Text = mdtReadDB.Rows(bmb.Position).Item("UD3Desc").ToString
                lblUDInput4.Text = mdtReadDB.Rows(bmb.Position).Item("UD4Desc").ToString
                lblUDInput5.Text = mdtReadDB.Rows(bmb.Position).Item("UD5Desc").ToString

            End If

        End If

        ' The wage descriptions follow the same two sources as the deductions, and in new-load
        ' mode they need the same five rows.
        If Not mblnEdit Then
            'loads up payroll wages..
            str = "SELECT * FROM UDPayrollWages Order by  ID"
            dbh.GetTable(dtWageDesc, str, mstrCnnPayroll)

            'get the values loaded properly
            If dtWageDesc.Rows.Count > 0 Then
                lblUDWage1.Text = dtWageDesc.Rows(0).Item("Description").ToString
                lblUDWage2.Text = dtWageDesc.Rows(1).Item("Description").ToString
                lblUDWage3.Text = dtWageDesc.Rows(2).Item("Description").ToString
                lblUDWage4.Text = dtWageDesc.Rows(3).Item("Description").ToString
                lblUDWage5.Text = dtWageDesc.Rows(4).Item("Description").ToString
                'moves wage descriptions to the labels
                lblUDWage1A.Text = dtWageDesc.Rows(0).Item("Description").ToString
                lblUDWage2A.Text = dtWageDesc.Rows(1).Item("Description").ToString
                lblUDWage3A.Text = dtWageDesc.Rows(2).Item("Description").ToString
                lblUDWage4A.Text = dtWageDesc.Rows(3).Item("Description").ToString
                lblUDWage5A.Text = dtWageDesc.Rows(4).Item("Description").ToString
            Else
                lblUDWage1.Text = ""
                lblUDWage2.Text = ""
                lblUDWage3.Text = ""
                lblUDWage4.Text = ""
                lblUDWage5.Text = ""
                'moves wage descriptions to the labels
                lblUDWage1A.Text = ""
                lblUDWage2A.Text = ""
                lblUDWage3A.Text = ""
                lblUDWage4A.Text = ""
                lblUDWage5A.Text = ""
            End If

        Else
            ' The UDPay1Desc to UDPay5Desc columns of the current row supply the wage descriptions
            ' in edit mode.
            If bmb.Count > 0 Then
                lblUDWage1.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay1Desc").ToString
                lblUDWage2.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay2Desc").ToString
                lblUDWage3.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay3Desc").ToString
                lblUDWage4.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay4Desc").ToString
                lblUDWage5.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay5Desc").ToString
                'moves wage descriptions to the labels
                lblUDWage1A.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay1Desc").ToString
                lblUDWage2A.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay2Desc").ToString
                lblUDWage3A.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay3Desc").ToString
                lblUDWage4A.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay4Desc").ToString
                lblUDWage5A.Text = mdtReadDB.Rows(bmb.Position).Item("UDPay5Desc").ToString
            End If

        End If


        ' Every symbol is reset to "$" first, so a slot that is not flagged below cannot keep a
        ' "%" left over from the previous record.
        lblUD1Symbol.Text = "$"
        lblUD2Symbol.Text = "$"
        lblUD3Symbol.Text = "$"
        lblUD4Symbol.Text = "$"
        lblUD5Symbol.Text = "$"


        If Not mblnEdit Then
            If dtDeductions.Rows.Count > 0 Then
                With dtDeductions
                    ' A True PctofIncome value turns that slot's symbol into "%". Rows 0 to 4 map
                    ' to slots 1 to 5.
                    If .Rows(0).Item("PctofIncome") Then
                        lblUD1Symbol.Text = "%"
                    End If
                    If .Rows(1).Item("PctofIncome") Then
                        lblUD2Symbol.Text = "%"
                    End If
                    If .Rows(2).Item("PctofIncome") Then
                        lblUD3Symbol.Text = "%"
                    End If
                    If .Rows(3).Item("PctofIncome") Then
                        lblUD4Symbol.Text = "%"
                    End If
                    If .Rows(4).Item("PctofIncome") Then
                        lblUD5Symbol.Text = "%"
                    End If
                End With
            End If

        Else
            With mdtReadDB
                If bmb.Count > 0 Then
                    ' The eight-byte array declared here is replaced by whatever StringToByteArray
                    ' returns. That result needs at least five elements, because bytes 0 to 4 are
                    ' read.
                    Dim byteArray(7) As Byte
                    strvalue = .Rows(bmb.Position).Item("UDPctOfIncomeBits")
                    byteArray = StringToByteArray(strvalue)
                    ' A nonzero byte counts as True, so byte n marks slot n+1 as a percentage. For
                    ' example, if byte 2 is nonzero, lblUD3Symbol shows "%".
                    If byteArray(0) Then
                        lblUD1Symbol.Text = "%"
                    End If
                    If byteArray(1) Then
                        lblUD2Symbol.Text = "%"
                    End If

                    If byteArray(2) Then
                        lblUD3Symbol.Text = "%"
                    End If
                    If byteArray(3) Then
                        lblUD4Symbol.Text = "%"
                    End If
                    If byteArray(4) Then
                        lblUD5Symbol.Text = "%"
                    End If
                End If
            End With
        End If

        ' A wage slot is hidden when its description is empty after trimming. Both value boxes and
        ' the symbol go with it, so a description of only spaces also hides the slot.
        If Len(Trim(lblUDWage1.Text)) = 0 Then
            txtUDPay1Val.Visible = False
            txtUDPay1ValA.Visible = False
            lblUDPay1Symbol.Visible = False
        Else
            txtUDPay1Val.Visible = True
            txtUDPay1ValA.Visible = True
            lblUDPay1Symbol.Visible = True
        End If

        If Len(Trim(lblUDWage2.Text)) = 0 Then
            txtUDPay2Val.Visible = False
            txtUDPay2ValA.Visible = False
            lblUDPay2Symbol.Visible = False
        Else
            txtUDPay2Val.Visible = True
            txtUDPay2ValA.Visible = True
            lblUDPay2Symbol.Visible = True
        End If

        If Len(Trim(lblUDWage3.Text)) = 0 Then
            txtUDPay3Val.Visible = False
            txtUDPay3ValA.Visible = False
            lblUDPay3Symbol.Visible = False
        Else
            txtUDPay3Val.Visible = True
            txtUDPay3ValA.Visible = True
            lblUDPay3Symbol.Visible = True
        End If

        If Len(Trim(lblUDWage4.Text)) = 0 Then
            txtUDPay4Val.Visible = False
            txtUDPay4ValA.Visible = False
            lblUDPay4Symbol.Visible = False
        Else
            txtUDPay4Val.Visible = True
            txtUDPay4ValA.Visible = True
            lblUDPay4Symbol.Visible = True
        End If

        If Len(Trim(lblUDWage5.Text)) = 0 Then
            txtUDPay5Val.Visible = False
            txtUDPay5ValA.Visible = False
            lblUDPay5Symbol.Visible = False
        Else
            txtUDPay5Val.Visible = True
            txtUDPay5ValA.Visible = True
            lblUDPay5Symbol.Visible = True
        End If


        ' The "Pay" heading is shown only while at least one wage value box is visible.
        If txtUDPay1Val.Visible Or txtUDPay2Val.Visible Or _
            txtUDPay3Val.Visible Or txtUDPay4Val.Visible _
            Or txtUDPay5Val.Visible Then
            lblPay.Visible = True
        Else
            lblPay.Visible = False
        End If

        ' The group is made visible before the deduction slots are checked and their Visible
        ' values are read back. WinForms reports Visible as False for any control inside a hidden
        ' container.
        grpUDInputs.Visible = True

        'blanks out the values that are not in use
        If Len(Trim(lblUD1.Text)) = 0 Then
            txtUD1Val.Visible = False
            txtUD1Input.Visible = False
            lblUD1Symbol.Visible = False
        Else
            txtUD1Val.Visible = True
            txtUD1Input.Visible = True
            lblUD1Symbol.Visible = True
        End If

        If Len(Trim(lblUD2.Text)) = 0 Then
            txtUD2Val.Visible = False
            txtUD2Input.Visible = False
            lblUD2Symbol.Visible = False
        Else
            txtUD2Val.Visible = True
            txtUD2Input.Visible = True
            lblUD2Symbol.Visible = True
        End If


        If Len(Trim(lblUD3.Text)) = 0 Then
            txtUD3Val.Visible = False
            txtUD3Input.Visible = False
            lblUD3Symbol.Visible = False
        Else
            txtUD3Val.Visible = True
            txtUD3Input.Visible = True
            lblUD3Symbol.Visible = True
        End If


        If Len(Trim(lblUD4.Text)) = 0 Then

            txtUD4Val.Visible = False
            txtUD4Input.Visible = False
            lblUD4Symbol.Visible = False
        Else
            txtUD4Val.Visible = True
            txtUD4Input.Visible = True
            lblUD4Symbol.Visible = True
        End If


        If Len(Trim(lblUD5.Text)) = 0 Then

            txtUD5Val.Visible = False
            txtUD5Input.Visible = False
            lblUD5Symbol.Visible = False
        Else
            txtUD5Val.Visible = True
            txtUD5Input.Visible = True
            lblUD5Symbol.Visible = True
        End If

        ' The group is hidden when no deduction slot is in use, for example when all five
        ' descriptions are blank.
        If txtUD1Input.Visible Or txtUD2Input.Visible Or txtUD3Input.Visible Or txtUD4Input.Visible Or txtUD5Input.Visible Then
            grpUDInputs.Visible = True
        Else
            grpUDInputs.Visible = False
        End If

    End Sub

#End Region

#Region "Current Database Record Events"

    ''' <summary>
    ''' Closing with unsaved data is routed through btnHome_Click, which validates and saves; the
    ''' close then goes on (as in frmEmployee). If the save fails, the form stays open.
    ''' </summary>
    Private Sub frmPayroll_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' mblnSaveData is read again after btnHome_Click returns, so whatever value that handler
        ' leaves in the flag decides whether the close is cancelled.
        If mblnSaveData Then
            btnHome_Click(sender, e)
            e.Cancel = mblnSaveData
        End If
    End Sub

    ''' <summary>
    ''' When records exist, this stops on a pending input error, applies a valid date, saves any
    ''' unsaved changes, and only then closes. With no records it closes at once. Each early exit
    ''' puts the cursor back first.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Me.Cursor = Cursors.WaitCursor
        If bmb.Count > 0 Then

            ' mblnInputError is set by the date Validating and regular-hours Leave handlers. While
            ' it is set, the form stays open so the bad value can be corrected.
            If mblnInputError Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

            ' The date is applied through UpdateTempPayrollDate only when the text parses as a
            ' date; otherwise this step is skipped.
            If IsDate(cboDateSelected.Text) Then
                UpdateTempPayrollDate(cboDateSelected.Text)
            End If

            If mblnSaveData Then
                If Not ValidateAndSaveData() Then
                    Me.Cursor = Cursors.Arrow
                    Exit Sub
                End If
            End If

            Me.Close()
        Else
            Me.Close()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' Each navigation button saves the current record first and moves only when
        ' ValidateAndSaveData returns True, so a failed save leaves the position unchanged.
        If ValidateAndSaveData() Then bmb.Position = 0
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If ValidateAndSaveData() Then bmb.Position -= 1
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If ValidateAndSaveData() Then bmb.Position += 1
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If ValidateAndSaveData() Then bmb.Position = bmb.Count - 1
    End Sub

    Private Sub bmb_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bmb.PositionChanged
        ' The counter is 1-based. For example, Position 0 with 12 rows shows "1 of 12".
        lblRecord.Text = String.Format("{0} of {1}", bmb.Position + 1, bmb.Count)
        LoadText()
        ' The combo is disabled while its index is set, so cboEmployeeSelect_SelectedIndexChanged
        ' exits at its Enabled check. Without this, syncing the combo would save again and set the
        ' position again. The combo items must be in the same order as the rows behind bmb.
        cboEmployeeSelect.Enabled = False
        cboEmployeeSelect.SelectedIndex = bmb.Position
        cboEmployeeSelect.Enabled = True
        ' btnCancel is switched off every time a record is shown.
        btnCancel.Enabled = False
        ' The deduction tab is reloaded only while it is visible.
        If TabPage1.Visible Then
            LoadUDData()
        End If
    End Sub

    Private Sub cboEmployeeSelect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployeeSelect.SelectedIndexChanged
        ' Nothing happens during loading or binding, or while bmb_PositionChanged has the combo
        ' disabled for its own sync.
        If mblnLoading Or mblnbinding Then Exit Sub
        If cboEmployeeSelect.Enabled = False Then Exit Sub
        ' If the save fails, the position is not moved.
        If Not ValidateAndSaveData() Then Exit Sub
        bmb.Position = cboEmployeeSelect.SelectedIndex
    End Sub

#End Region

#Region "Control Buttons"

    Private Sub btnLoadEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLoadEmployee.Click
        ' Reloads the current database if any editing is done.
        ' No reload needed if user does not hit this button.
        Dim strEmployeeID As String

        Me.Cursor = Cursors.WaitCursor
        ' Because of Option Compare Text, this match ignores case.
        If cboEmployees.Text = "All Employees" Then
            LoadAllEmployees()
        Else
            strEmployeeID = cboEmployees.SelectedValue
            LoadEmployee(strEmployeeID)
        End If
        ' With no rows loaded, the binding is rebuilt straight away. Otherwise the binding is
        ' rebuilt only after ValidateAndSaveData succeeds, and on failure the cursor is put back
        ' and nothing is rebound.
        If mdtReadDB.Rows.Count <= 0 Then
            InitilizeBinding()
        Else
            If Not ValidateAndSaveData() Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            Else
                InitilizeBinding()
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' deleted currently selected row from the datagrid
        Dim intUserAnswer As Integer

        Me.Cursor = Cursors.WaitCursor
        If bmb.Count > 0 Then
            ' Only Yes deletes; No and Cancel both leave the record alone.
            intUserAnswer = MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNoCancel)
            If intUserAnswer = vbYes Then
                ' The row at the current position is marked deleted, the whole table is written
                ' back using mstrQuery and mstrCnnPayroll, and the binding is then rebuilt.
                mdtReadDB.Rows(bmb.Position).Delete()
                dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
                InitilizeBinding()
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDeleteAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteAll.Click
        ' deletes all rows from the payroll blank table
        Dim intUserAnswer As Integer

        intUserAnswer = MsgBox("Are you sure you want to delete all record?", MsgBoxStyle.YesNoCancel)
        If intUserAnswer = vbYes Then
            ' The confirmation is asked even when there are no rows, and in that case nothing is
            ' deleted.
            If bmb.Count > 0 Then
                ' Marks every row from 0 to bmb.Count - 1 for deletion, then writes all of them
                ' back with a single save call.
                For i As Integer = 0 To bmb.Count - 1
                    mdtReadDB.Rows(i).Delete()
                Next
                dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
                InitilizeBinding()
            End If
        End If

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Cursor = Cursors.WaitCursor
        ' CancelRowUpdate does its work while the wait cursor is shown.
        CancelRowUpdate()
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Menu and Toolbar Functions"

    Private Sub mnuBackToMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBackToMain.Click
        ' closes the current form
        btnHome_Click(sender, e)
    End Sub

    Private Sub mnuSubmitPayroll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSubmitPayroll.Click
        ' The menu item reuses the button handler, so both behave the same.
        btnSubmitPayroll_Click(sender, e)
    End Sub

#End Region

#Region "Validation Before Save or Leaving Record"

    Private Sub cboDateSelected_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboDateSelected.Validating
        ' The error flag and message are cleared first, so a value that was already fixed stops
        ' blocking btnHome_Click.
        mblnInputError = False
        ErrorProvider1.SetError(cboDateSelected, "")
        If mblnDateTextChanged Then
            ' The flag is cleared at once, so one edit of the date is applied only once even if
            ' Validating fires again.
            mblnDateTextChanged = False
            If IsDate(cboDateSelected.Text) Then
                UpdateTempPayrollDate(cboDateSelected.Text)
                ' After the date is applied, the binding is rebuilt only when the save succeeds.
                If ValidateAndSaveData() Then InitilizeBinding()
            Else
                ' Cancelling validation keeps focus in the combo. mblnInputError also stops
                ' btnHome_Click from closing while the date is invalid.
                e.Cancel = True
                ErrorProvider1.SetError(cboDateSelected, "Invalid Date")
                cboDateSelected.Focus()
                mblnInputError = True
                Exit Sub
            End If
        End If
    End Sub

    Private Sub txtHrsRegular_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsRegular.Leave
        mblnInputError = False
        ' Work is done only when the user has typed since the last Leave.
        If txtHrsRegular.Modified Then
            ErrorProvider1.SetError(txtHrsRegular, "")
            If Not IsNumeric(txtHrsRegular.Text) Then
                ' A blank entry becomes 0 instead of an error, and 0 is written to the row.
                If Trim(txtHrsRegular.Text) = "" Then
                    txtHrsRegular.Text = 0
                Else
                    ' This path exits before Modified is reset, so the next Leave checks the text
                    ' again.
                    ErrorProvider1.SetError(txtHrsRegular, "Must be greater than or equal to zero")
                    txtHrsRegular.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            ' The value is stored as a Single on the current row. For example, "7.5" becomes 7.5.
            ' CalcPayrollAll then recalculates that row, and LoadText redisplays the results.
            mdtReadDB.Rows(bmb.Position).Item("HrsRegular") = CSng(txtHrsRegular.Text)
            CalcPayrollAll(bmb.Position)
            LoadText()
        End If
        ' Resetting Modified means that leaving the box again without typing does not store the
        ' value or recalculate.
        txtHrsRegular.Modified = False
    End Sub

#End Region

End Class
