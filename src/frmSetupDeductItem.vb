' Edits five fixed user-defined payroll deduction slots, each held as one row of
' UDPayrollDeductions and shown as a description box, an annual limit box and three check boxes.
' Loading seeds five rows when the table is empty, fills the form from the shared table mdtReadDB
' and a preset description list, and then locks every slot already used in PayrollArchive behind
' its Edit button. Each control's change handler writes straight into mdtReadDB by row position
' and turns on Save and Cancel, so an enabled Save button is the form's unsaved-changes flag. Save
' validates the limits and writes mdtReadDB back through dbh, while Cancel discards edits and
' reloads everything.
Option Compare Text

Public Class frmSetupDeductItem
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist, and VB runs the field initializers
    ''' right after MyBase.New, so dbh and mdtReadDB are already created when their members are read
    ''' below.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Two connection strings are kept: the payroll one serves the deduction rows and the
        ' archive usage checks, and the tax table one serves only the preset description list.
        mstrCnnPayroll = dbh.strCnnPayroll
        mstrCnnTaxtable = dbh.strCnnTaxtable
        ' The handler is attached once to the same DataTable object for the form's life, which is
        ' why initilizeBinding clears and refills mdtReadDB instead of replacing it.
        AddHandler mdtReadDB.ColumnChanged, AddressOf columnchanged
    End Sub

#End Region

#Region " Member Variables "
    ''' <summary>
    ''' Set by initilizeBinding and reused by SaveToDatabase, so loading and saving go through the
    ''' same select on UDPayrollDeductions.
    ''' </summary>
    Private mstrQuery As String
    Private mstrCnnPayroll As String
    Private mstrCnnTaxtable As String
    ''' <summary>
    ''' Working copy of the five deduction rows, ordered by ID; row index 0 to 4 is paired with slot
    ''' 1 to 5 and with the controls and archive columns numbered 1 to 5.
    ''' </summary>
    Private mdtReadDB As New DataTable
    Private dbh As New DBHelper
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase
    Private WithEvents bmb1 As System.Windows.Forms.BindingManagerBase

#End Region

    ''' <summary>
    ''' Makes sure the deduction table has rows, then fills the form and sets which slots are
    ''' locked.
    ''' </summary>
    Private Sub frmSetupDeductItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable
        Dim strSQl As String
        Dim cnt As Integer

        strSQl = "SELECT *  FROM UDPayrollDeductions Order by  ID"
        dbh.GetTable(dt, strSQl, mstrCnnPayroll)

        ' Only an empty table is seeded, with IDs 1 to 5, so that Rows(0) to Rows(4) exist for the
        ' fixed five-slot indexing later; other fields of the new rows are left to the database.
        If dt.Rows.Count <= 0 Then

            For cnt = 1 To 5
                'insert blank record
                Dim STRINSERT As String = "INSERT INTO UDPayrollDeductions (ID)" & _
                " VALUES (" & cnt & ")"
                DBHelper.DBExecuteNonQuery(STRINSERT, mstrCnnPayroll)
            Next
        End If
        ' The order matters: filling the boxes fires their change handlers, which turn Save and
        ' Cancel on, and DisableTextBoxDesc afterwards turns them off again and applies the locks.
        initilizeBinding()
        DisableTextBoxDesc()
    End Sub

    ''' <summary>
    ''' Reloads both the preset description list and the five deduction rows from the databases,
    ''' then copies each row's four fields into its slot's controls. Any exception on the way, such
    ''' as too few rows or an empty list, closes the form without a message.
    ''' </summary>
    Protected Sub initilizeBinding()
        Dim dt As DataTable
        Dim stmsg As String
        Try
            dt = New DataTable
            Dim strsql As String = "SELECT * FROM UDPayrollDeductList ORDER BY ID"
            dbh.GetTable(dt, strsql, mstrCnnTaxtable)

            ' Description serves as both display and value member, so lstDesc.SelectedValue is the
            ' description text itself, which the btnDesc handlers copy into a slot.
            With lstDesc
                .DisplayMember = "Description"
                .ValueMember = "Description"
                .DataSource = dt
                ' Needs at least one list row; with none this assignment throws and the Catch
                ' closes the form.
                .SelectedIndex = 0
            End With

            ' Clearing empties the rows but keeps the same table object, so the ColumnChanged
            ' handler attached in the constructor keeps working.
            mdtReadDB.Clear()

            mstrQuery = "SELECT *  FROM UDPayrollDeductions Order by  ID"
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)

            ' Each assignment below fires that control's handler, which writes the same value back
            ' into its row and enables Save and Cancel, so every caller must follow this method
            ' with DisableTextBoxDesc.
            With mdtReadDB
                txtDesc1.Text = .Rows(0).Item("Description").ToString
                txtDesc2.Text = .Rows(1).Item("Description").ToString
                txtDesc3.Text = .Rows(2).Item("Description").ToString
                txtDesc4.Text = .Rows(3).Item("Description").ToString
                txtDesc5.Text = .Rows(4).Item("Description").ToString
                txtLimit1.Text = .Rows(0).Item("AnnualLimit").ToString
                txtLimit2.Text = .Rows(1).Item("AnnualLimit").ToString
                txtLimit3.Text = .Rows(2).Item("AnnualLimit").ToString
                txtLimit4.Text = .Rows(3).Item("AnnualLimit").ToString
                txtLimit5.Text = .Rows(4).Item("AnnualLimit").ToString
                ' The stored values are turned into text and then implicitly into Boolean for
                ' Checked, so they must read as True, False or a number; text that converts to
                ' neither, such as the empty text from a DBNull, throws and ends in the Catch.
                chkPctIncome1.Checked = .Rows(0).Item("PctOfIncome").ToString
                chkPctIncome2.Checked = .Rows(1).Item("PctOfIncome").ToString
                chkPctIncome3.Checked = .Rows(2).Item("PctOfIncome").ToString
                chkPctIncome4.Checked = .Rows(3).Item("PctOfIncome").ToString
                chkPctIncome5.Checked = .Rows(4).Item("PctOfIncome").ToString
                chkTaxable1.Checked = .Rows(0).Item("Taxable").ToString
                chkTaxable2.Checked = .Rows(1).Item("Taxable").ToString
                chkTaxable3.Checked = .Rows(2).Item("Taxable").ToString
                chkTaxable4.Checked = .Rows(3).Item("Taxable").ToString
                chkTaxable5.Checked = .Rows(4).Item("Taxable").ToString
                chkSSTaxable1.Checked = .Rows(0).Item("FICATaxable").ToString
                chkSSTaxable2.Checked = .Rows(1).Item("FICATaxable").ToString
                chkSSTaxable3.Checked = .Rows(2).Item("FICATaxable").ToString
                chkSSTaxable4.Checked = .Rows(3).Item("FICATaxable").ToString
                chkSSTaxable5.Checked = .Rows(4).Item("FICATaxable").ToString
            End With

            ' stmsg starts as Nothing, which VB string concatenation treats as empty text.
            stmsg = stmsg & "Notes:" & vbNewLine
            stmsg = stmsg & "Standard Deduction Descriptions - Built-in wage descriptions that always appear as payroll inputs."
            stmsg = stmsg & vbNewLine & "Custom Deduction Descriptions - Descriptions entered on this form by the user."
            stmsg = stmsg & " These are deductions normally used by the company ( Ex. 401K, Insurance ....). "
            stmsg = stmsg & " Any description added here will also be included as a payroll input."

            lblNote.Text = stmsg
        Catch
            Me.Close()
        End Try
    End Sub

    Private Sub frmSetupDeductItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' An enabled Save button marks unsaved edits. They go through the same validate-and-save
        ' path as BntCompany, and an invalid limit, which leaves Save on, keeps the form open.
        If btnSave.Enabled = True Then
            BntCompany_Click(sender, e)
            e.Cancel = btnSave.Enabled
        End If
    End Sub

    ''' <summary>
    ''' RejectChanges returns each row to its original values, the reload then refills the controls
    ''' from the database, and DisableTextBoxDesc clears the Save and Cancel flags that the refill
    ''' raised and reapplies the locks.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        mdtReadDB.RejectChanges()
        initilizeBinding()
        DisableTextBoxDesc()
    End Sub


    ''' <summary>
    ''' Validates, saves, and closes; on invalid limits the ErrorProvider marks stay visible and the
    ''' form remains open. The Closing handler reuses this handler.
    ''' </summary>
    Private Sub BntCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntCompany.Click
        If ValidData() = False Then Exit Sub

        SaveToDatabase()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Slot 1 is only enabled here when DisableTextBoxDesc found it in the archive. After a Yes in
    ''' the warning dialog, it unlocks all of the slot's inputs and the preset-list button and
    ''' disables Edit so the prompt is not repeated; if the usage check now finds no archive rows,
    ''' only the description box is unlocked.
    ''' </summary>
    Private Sub btnEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit1.Click
        'if this description is used, then the user will receive a message
        If UDDeductItemUsed(1) = True Then
            If msgEditRecord() = False Then Exit Sub
            txtDesc1.Enabled = True
            txtLimit1.Enabled = True
            chkTaxable1.Enabled = True
            chkSSTaxable1.Enabled = True
            chkPctIncome1.Enabled = True
            btnEdit1.Enabled = False
            btnDesc1.Enabled = True
            txtDesc1.Focus()
        Else
            ' No archive rows were found for slot 1, so no warning is shown and only the
            ' description box is unlocked.
            txtDesc1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1, for slot 2, row index 1 and archive columns UD2Desc and UD2Val.
    ''' </summary>
    Private Sub btnEdit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit2.Click
        'if this description is used, then the user will receive a message
        If UDDeductItemUsed(2) = True Then
            If msgEditRecord() = False Then Exit Sub
            txtDesc2.Enabled = True
            txtLimit2.Enabled = True
            chkTaxable2.Enabled = True
            chkSSTaxable2.Enabled = True
            chkPctIncome2.Enabled = True
            btnEdit2.Enabled = False
            btnDesc2.Enabled = True
            txtDesc2.Focus()
        Else
            txtDesc2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1, for slot 3 and row index 2.
    ''' </summary>
    Private Sub btnEdit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit3.Click
        'if this description is used, then the user will receive a message
        If UDDeductItemUsed(3) = True Then
            If msgEditRecord() = False Then Exit Sub
            txtDesc3.Enabled = True
            txtLimit3.Enabled = True
            chkTaxable3.Enabled = True
            chkSSTaxable3.Enabled = True
            chkPctIncome3.Enabled = True
            btnEdit3.Enabled = False
            btnDesc3.Enabled = True
            txtDesc3.Focus()
        Else
            txtDesc3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1, for slot 4 and row index 3.
    ''' </summary>
    Private Sub btnEdit4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit4.Click
        'if this description is used, then the user will receive a message
        If UDDeductItemUsed(4) = True Then
            If msgEditRecord() = False Then Exit Sub
            txtDesc4.Enabled = True
            txtLimit4.Enabled = True
            chkTaxable4.Enabled = True
            chkSSTaxable4.Enabled = True
            chkPctIncome4.Enabled = True
            btnEdit4.Enabled = False
            btnDesc4.Enabled = True
            txtDesc4.Focus()
        Else
            txtDesc4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1, for slot 5 and row index 4.
    ''' </summary>
    Private Sub btnEdit5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit5.Click
        'if this description is used, then the user will receive a message
        If UDDeductItemUsed(5) = True Then
            If msgEditRecord() = False Then Exit Sub
            txtDesc5.Enabled = True
            txtLimit5.Enabled = True
            chkTaxable5.Enabled = True
            chkSSTaxable5.Enabled = True
            chkPctIncome5.Enabled = True
            btnEdit5.Enabled = False
            btnDesc5.Enabled = True
            txtDesc5.Focus()
        Else
            txtDesc5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves like BntCompany but keeps the form open, then rechecks the archive through
    ''' DisableTextBoxDesc, which clears the Save and Cancel flags and relocks every used slot.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ValidData() = False Then Exit Sub

        SaveToDatabase()
        DisableTextBoxDesc()
    End Sub


    ''' <summary>
    ''' Mirrors the box into row 0 on every keystroke and on text set by code, such as a reload or a
    ''' btnDesc pick, so Save turns on even when the text ends up unchanged.
    ''' </summary>
    Private Sub txtDesc1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc1.TextChanged
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as txtDesc1 for row index 1.
    ''' </summary>
    Private Sub txtDesc2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc2.TextChanged
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as txtDesc1 for row index 2.
    ''' </summary>
    Private Sub txtDesc3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc3.TextChanged
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' Same as txtDesc1 for row index 3.
    ''' </summary>
    Private Sub txtDesc4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc4.TextChanged
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as txtDesc1 for row index 4.
    ''' </summary>
    Private Sub txtDesc5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc5.TextChanged
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Checks and stores the slot 1 limit whenever focus leaves the box, even when nothing was
    ''' typed, so just tabbing through it enables Save. A bad value is marked and not written to the
    ''' row.
    ''' </summary>
    Private Sub txtLimit1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimit1.Leave
        ErrorProvider1.SetError(txtLimit1, "")
        ' The limit only has to be numeric and zero or more when the slot has a non-blank
        ' description. For example, a description of 401K with a limit of -5 is marked and the row
        ' keeps its old limit.
        If Len(Trim(txtDesc1.Text)) > 0 Then
            If IsNumeric(txtLimit1.Text) = False Then
                ErrorProvider1.SetError(txtLimit1, "You must enter a number")
                Exit Sub
            Else
                If CSng(txtLimit1.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit1, "You must greater than zero")
                    Exit Sub
                End If
            End If
        End If

        ' With a description, the limit is stored as a Single; for example "1500" becomes 1500.
        ' With a blank description, any limit text, even "abc", becomes 0 in both the box and the
        ' row.
        If Len(Trim(txtDesc1.Text)) > 0 Then
            mdtReadDB.Rows(0).Item("AnnualLimit") = CSng(txtLimit1.Text)
        Else
            txtLimit1.Text = 0  ' set limit to zero if description is empty
            mdtReadDB.Rows(0).Item("AnnualLimit") = 0
        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same checks and storage as txtLimit1, using txtDesc2 and row index 1.
    ''' </summary>
    Private Sub txtLimit2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimit2.Leave
        ErrorProvider1.SetError(txtLimit2, "")
        If Len(Trim(txtDesc2.Text)) > 0 Then
            If IsNumeric(txtLimit2.Text) = False Then
                ErrorProvider1.SetError(txtLimit2, "You must enter a number")
                Exit Sub
            Else
                If CSng(txtLimit2.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit2, "You must greater than zero")
                    Exit Sub
                End If
            End If
        End If

        If Len(Trim(txtDesc2.Text)) > 0 Then
            mdtReadDB.Rows(1).Item("AnnualLimit") = CSng(txtLimit2.Text)
        Else
            txtLimit2.Text = 0  ' set limit to zero if description is empty
            mdtReadDB.Rows(1).Item("AnnualLimit") = 0
        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as txtLimit1, using txtDesc3 and row index 2.
    ''' </summary>
    Private Sub txtLimit3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimit3.Leave
        ErrorProvider1.SetError(txtLimit3, "")
        If Len(Trim(txtDesc3.Text)) > 0 Then
            If IsNumeric(txtLimit3.Text) = False Then
                ErrorProvider1.SetError(txtLimit3, "You must enter a number")
                Exit Sub
            Else
                If CSng(txtLimit3.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit3, "You must greater than zero")
                    Exit Sub
                End If
            End If
        End If

        If Len(Trim(txtDesc3.Text)) > 0 Then
            mdtReadDB.Rows(2).Item("AnnualLimit") = CSng(txtLimit3.Text)
        Else
            txtLimit3.Text = 0  ' set limit to zero if description is empty
            mdtReadDB.Rows(2).Item("AnnualLimit") = 0
        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as txtLimit1, using txtDesc4 and row index 3.
    ''' </summary>
    Private Sub txtLimit4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimit4.Leave
        ErrorProvider1.SetError(txtLimit4, "")
        If Len(Trim(txtDesc4.Text)) > 0 Then
            If IsNumeric(txtLimit4.Text) = False Then
                ErrorProvider1.SetError(txtLimit4, "You must enter a number")
                Exit Sub
            Else
                If CSng(txtLimit4.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit4, "You must greater than zero")
                    Exit Sub
                End If
            End If
        End If

        If Len(Trim(txtDesc4.Text)) > 0 Then
            mdtReadDB.Rows(3).Item("AnnualLimit") = CSng(txtLimit4.Text)
        Else
            txtLimit4.Text = 0  ' set limit to zero if description is empty
            mdtReadDB.Rows(3).Item("AnnualLimit") = 0
        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as txtLimit1, using txtDesc5 and row index 4.
    ''' </summary>
    Private Sub txtLimit5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimit5.Leave
        ErrorProvider1.SetError(txtLimit5, "")
        If Len(Trim(txtDesc5.Text)) > 0 Then
            If IsNumeric(txtLimit5.Text) = False Then
                ErrorProvider1.SetError(txtLimit5, "You must enter a number")
                Exit Sub
            Else
                If CSng(txtLimit5.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit5, "You must greater than zero")
                    Exit Sub
                End If
            End If
        End If

        If Len(Trim(txtDesc5.Text)) > 0 Then
            mdtReadDB.Rows(4).Item("AnnualLimit") = CSng(txtLimit5.Text)
        Else
            txtLimit5.Text = 0  ' set limit to zero if description is empty
            mdtReadDB.Rows(4).Item("AnnualLimit") = 0
        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' Writes the Boolean Checked value into row 0's Taxable column; the Taxable handlers for slots
    ''' 2 to 5 below work the same way for rows 1 to 4.
    ''' </summary>
    Private Sub chkTaxable1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxable1.CheckedChanged
        mdtReadDB.Rows(0).Item("Taxable") = chkTaxable1.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkTaxable2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxable2.CheckedChanged
        mdtReadDB.Rows(1).Item("Taxable") = chkTaxable2.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkTaxable3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxable3.CheckedChanged
        mdtReadDB.Rows(2).Item("Taxable") = chkTaxable3.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkTaxable4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxable4.CheckedChanged
        mdtReadDB.Rows(3).Item("Taxable") = chkTaxable4.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkTaxable5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTaxable5.CheckedChanged
        mdtReadDB.Rows(4).Item("Taxable") = chkTaxable5.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The box named SSTaxable writes to the FICATaxable column, and the four after it do the same
    ''' for rows 1 to 4.
    ''' </summary>
    Private Sub chkSSTaxable1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSSTaxable1.CheckedChanged
        mdtReadDB.Rows(0).Item("FICATaxable") = chkSSTaxable1.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkSSTaxable2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSSTaxable2.CheckedChanged
        mdtReadDB.Rows(1).Item("FICATaxable") = chkSSTaxable2.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkSSTaxable3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSSTaxable3.CheckedChanged
        mdtReadDB.Rows(2).Item("FICATaxable") = chkSSTaxable3.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkSSTaxable4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSSTaxable4.CheckedChanged
        mdtReadDB.Rows(3).Item("FICATaxable") = chkSSTaxable4.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkSSTaxable5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSSTaxable5.CheckedChanged
        mdtReadDB.Rows(4).Item("FICATaxable") = chkSSTaxable5.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' Writes to the PctOfIncome column, and the four after it do the same for rows 1 to 4. Like
    ''' every check box here, it also fires while initilizeBinding loads.
    ''' </summary>
    Private Sub chkPctIncome1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPctIncome1.CheckedChanged
        mdtReadDB.Rows(0).Item("PctOfIncome") = chkPctIncome1.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkPctIncome2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPctIncome2.CheckedChanged
        mdtReadDB.Rows(1).Item("PctOfIncome") = chkPctIncome2.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkPctIncome3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPctIncome3.CheckedChanged
        mdtReadDB.Rows(2).Item("PctOfIncome") = chkPctIncome3.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkPctIncome4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPctIncome4.CheckedChanged
        mdtReadDB.Rows(3).Item("PctOfIncome") = chkPctIncome4.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub chkPctIncome5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPctIncome5.CheckedChanged
        mdtReadDB.Rows(4).Item("PctOfIncome") = chkPctIncome5.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Fires for any column write to mdtReadDB, including the writes from the control handlers
    ''' above.
    ''' </summary>
    Protected Sub columnchanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        'Set changes flag to true if current value different from original value
        If (e.ProposedValue.ToString <> e.Row(e.Column, DataRowVersion.Original).ToString) Then
            ' The comparison uses the text of the new value and of the row's Original version, and
            ' under Option Compare Text it ignores case, so changing "401k" to "401K" does not
            ' count here; the control's own handler still enables Save. A real difference commits
            ' the row edit with EndEdit.
            e.Row.EndEdit()
            btnSave.Enabled = True
            btnCancel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to a saved state and locks the used slots. It only ever disables the inputs
    ''' of used slots and never re-enables a slot's inputs; those are unlocked only by the Edit
    ''' handlers.
    ''' </summary>
    Private Sub DisableTextBoxDesc()
        ' Turning Save off clears the unsaved-changes flag that SaveToDatabase and the Closing
        ' handler read.
        btnSave.Enabled = False
        btnCancel.Enabled = False

        ' Edit is turned off for every slot first, so afterwards it is on only for slots found in
        ' the archive below.
        btnEdit1.Enabled = False
        btnEdit2.Enabled = False
        btnEdit3.Enabled = False
        btnEdit4.Enabled = False
        btnEdit5.Enabled = False

        ' Each check runs its own archive query, so one call costs five queries. A used slot has
        ' all its inputs locked and only Edit enabled.
        If UDDeductItemUsed(1) = True Then
            txtDesc1.Enabled = False
            btnDesc1.Enabled = False
            txtLimit1.Enabled = False
            chkTaxable1.Enabled = False
            chkSSTaxable1.Enabled = False
            chkPctIncome1.Enabled = False
            btnEdit1.Enabled = True
        End If

        If UDDeductItemUsed(2) = True Then
            txtDesc2.Enabled = False
            btnDesc2.Enabled = False
            txtLimit2.Enabled = False
            chkTaxable2.Enabled = False
            chkSSTaxable2.Enabled = False
            chkPctIncome2.Enabled = False
            btnEdit2.Enabled = True
        End If

        If UDDeductItemUsed(3) = True Then
            txtDesc3.Enabled = False
            btnDesc3.Enabled = False
            txtLimit3.Enabled = False
            chkTaxable3.Enabled = False
            chkSSTaxable3.Enabled = False
            chkPctIncome3.Enabled = False
            btnEdit3.Enabled = True
        End If

        If UDDeductItemUsed(4) = True Then
            txtDesc4.Enabled = False
            btnDesc4.Enabled = False
            txtLimit4.Enabled = False
            chkTaxable4.Enabled = False
            chkSSTaxable4.Enabled = False
            chkPctIncome4.Enabled = False
            btnEdit4.Enabled = True
        End If

        If UDDeductItemUsed(5) = True Then
            txtDesc5.Enabled = False
            btnDesc5.Enabled = False
            txtLimit5.Enabled = False
            chkTaxable5.Enabled = False
            chkSSTaxable5.Enabled = False
            chkPctIncome5.Enabled = False
            btnEdit5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the warning with Yes and No buttons and returns True only for Yes.
    ''' </summary>
    Private Function msgEditRecord() As Boolean
        Dim stmsg As String
        Dim intmsg As Integer
        Dim blnEdit As Boolean = False

        stmsg = "Warning, this item has already been associated with payroll data." & vbNewLine & vbNewLine
        stmsg = stmsg & "Changing it may cause errors on summary reports and Year-To-Date calculations where payroll deductions are included."
        stmsg = stmsg & " It is highly recommended that this description not be changed."
        stmsg = stmsg & " If it must be change, the new description must be equivalent in meaning to the old description."
        stmsg = stmsg & vbNewLine & vbNewLine & "Are you sure you want to change this description?"

        intmsg = MsgBox(stmsg, MsgBoxStyle.YesNo, "WARNING!")

        ' vbYes has the same value as MsgBoxResult.Yes, so the Integer returned by MsgBox compares
        ' directly.
        If intmsg = vbYes Then
            blnEdit = True
        End If

        Return blnEdit
    End Function

    ''' <summary>
    ''' Both the save button path and the close path call ValidData before this.
    ''' </summary>
    Protected Sub SaveToDatabase()
        If btnSave.Enabled = True Then
            ' Writes only when the Save flag says something changed, passing the same select that
            ' loaded mdtReadDB and the payroll connection.
            dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
        End If

        ' Cleared even when nothing was written, so a close that follows is not held open.
        btnSave.Enabled = False
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks all five limit boxes without stopping at the first failure, so every bad box gets its
    ''' own ErrorProvider mark. It reads the text boxes, not mdtReadDB.
    ''' </summary>
    Protected Function ValidData() As Boolean
        Dim bolValid As Boolean = True

        ' Old marks are cleared first, so a limit fixed since the last check loses its mark.
        ErrorProvider1.SetError(txtLimit1, "")
        ErrorProvider1.SetError(txtLimit2, "")
        ErrorProvider1.SetError(txtLimit3, "")
        ErrorProvider1.SetError(txtLimit4, "")
        ErrorProvider1.SetError(txtLimit5, "")

        ' Slots with a blank description are skipped. For example, description Insurance with
        ' limit "abc" gives "You must enter a number", while a blank description with limit "abc"
        ' passes.
        If Len(Trim(txtDesc1.Text)) > 0 Then
            If IsNumeric(txtLimit1.Text) = False Then
                ErrorProvider1.SetError(txtLimit1, "You must enter a number")
                bolValid = False
            ElseIf CSng(txtLimit1.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit1, "You must greater than zero")
                    bolValid = False
            End If
        End If

        If Len(Trim(txtDesc2.Text)) > 0 Then
            If IsNumeric(txtLimit2.Text) = False Then
                ErrorProvider1.SetError(txtLimit2, "You must enter a number")
                bolValid = False
            ElseIf CSng(txtLimit2.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit2, "You must greater than zero")
                    bolValid = False
            End If
        End If

        If Len(Trim(txtDesc3.Text)) > 0 Then
            If IsNumeric(txtLimit3.Text) = False Then
                ErrorProvider1.SetError(txtLimit3, "You must enter a number")
                bolValid = False
            ElseIf CSng(txtLimit3.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit3, "You must greater than zero")
                    bolValid = False
            End If
        End If

        If Len(Trim(txtDesc4.Text)) > 0 Then
            If IsNumeric(txtLimit4.Text) = False Then
                ErrorProvider1.SetError(txtLimit4, "You must enter a number")
                bolValid = False
            ElseIf CSng(txtLimit4.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit4, "You must greater than zero")
                    bolValid = False
            End If
        End If


        If Len(Trim(txtDesc5.Text)) > 0 Then
            If IsNumeric(txtLimit5.Text) = False Then
                ErrorProvider1.SetError(txtLimit5, "You must enter a number")
                bolValid = False
            ElseIf CSng(txtLimit5.Text) < 0 Then
                    ErrorProvider1.SetError(txtLimit5, "You must greater than zero")
                    bolValid = False
            End If
        End If

        If bolValid = False Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Reports whether archived payroll has any record for this slot with a non-empty description
    ''' and a non-zero value.
    ''' </summary>
    Private Function UDDeductItemUsed(ByVal intNumber As Integer) As Boolean
        'This procedure checks if a deduction description has been used before/
        'This is important if the user wishes to change the description
        Dim row As DataRow
        Dim stmsg As String
        Dim strsql As String
        Dim intcnt As Integer = 0
        Dim blnUsage As Boolean = False
        Dim dtarchive As New DataTable

        ' For intNumber 3 the text becomes SELECT UD3Desc, Sum(UD3Val) AS SumOfUDVal FROM
        ' PayrollArchive WHERE ((UD3Desc<>'') AND (UD3Val<>0)) GROUP BY UD3Desc, so the slot
        ' number picks the archive column pair and each returned row is one distinct description.
        strsql = "SELECT UD" & CStr(intNumber) & "Desc, Sum(UD" & intNumber.ToString
        strsql = strsql & "Val) AS SumOfUDVal FROM PayrollArchive WHERE ((UD" & intNumber.ToString
        strsql = strsql & "Desc<>'')  AND (UD" & intNumber.ToString
        strsql = strsql & "Val<>0)) GROUP BY UD" & intNumber.ToString
        strsql = strsql & "Desc "
        dbh.GetTable(dtarchive, strsql, mstrCnnPayroll)
        stmsg = ""
        intcnt = 0

        ' The descriptions are joined as " A / B". The first part always begins with a space, so
        ' the joined text is non-empty whenever at least one row comes back.
        For Each row In dtarchive.Rows
            intcnt = intcnt + 1
            If intcnt = 1 Then
                stmsg = stmsg & " " & row("UD" & intNumber.ToString & "Desc").ToString()
            Else
                stmsg = stmsg & " / " & row("UD" & intNumber.ToString & "Desc").ToString()
            End If
        Next

        ' Usage therefore means at least one matching group in the archive. Under Option Compare
        ' Text this comparison is against empty text.
        If stmsg <> "" Then blnUsage = True

        Return blnUsage
    End Function

    ''' <summary>
    ''' Copies the description selected in lstDesc into slot 1; setting Text already fires
    ''' txtDesc1_TextChanged, which writes row 0 and enables Save, and the row is then written again
    ''' with the same text.
    ''' </summary>
    Private Sub btnDesc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc1.Click
        txtDesc1.Text = CStr(lstDesc.SelectedValue)
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
    End Sub

    ''' <summary>
    ''' Same as btnDesc1 for slot 2 and row index 1.
    ''' </summary>
    Private Sub btnDesc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc2.Click
        txtDesc2.Text = CStr(lstDesc.SelectedValue)
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
    End Sub

    ''' <summary>
    ''' Same as btnDesc1 for slot 3 and row index 2.
    ''' </summary>
    Private Sub btnDesc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc3.Click
        txtDesc3.Text = CStr(lstDesc.SelectedValue)
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
    End Sub

    ''' <summary>
    ''' Same as btnDesc1 for slot 4 and row index 3.
    ''' </summary>
    Private Sub btnDesc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc4.Click
        txtDesc4.Text = CStr(lstDesc.SelectedValue)
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
    End Sub

    ''' <summary>
    ''' Same as btnDesc1 for slot 5 and row index 4.
    ''' </summary>
    Private Sub btnDesc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc5.Click
        txtDesc5.Text = CStr(lstDesc.SelectedValue)
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
    End Sub
End Class
