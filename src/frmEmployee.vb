' Edits payroll employee records one row at a time through a DataTable bound to the form's
' controls. The table is filled from Employee, or in add mode from the single-row TempEmployee
' staging table. Load and Activated call InitilizeBinding, which refills mdtReadDB, rebinds every
' control and sets up the user-defined deduction inputs and the button states. Edits raise
' ColumnChanged, which sets the mblnSaveData dirty flag. Navigation, Add, Manual payroll and
' closing all pass through ValidateAndSaveData, which runs ValidData and then SaveDataTableToDB
' before anything moves. Add mode is a second, modal instance of this form whose staging row is
' copied into Employee on a save and emptied when that instance closes.
Imports System.Text.RegularExpressions

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


    ''' <summary>
    ''' Sets the mode the form opens in. It must be assigned before the form loads, because
    ''' InitilizeBinding reads mblnAdd to choose between TempEmployee and Employee.
    ''' </summary>
    Public Property blnAdd() As Object
        Get
        End Get
        Set(ByVal Value As Object)
            mblnAdd = Value
        End Set
    End Property

#End Region

#Region "Module Level Declarations"
    ''' <summary>
    ''' The currency manager for mdtReadDB. Its Position is used directly as an index into
    ''' mdtReadDB.Rows, so the shown row and the row being written are the same. It is fetched again
    ''' on every InitilizeBinding, and WithEvents lets PositionChanged keep the record label and the
    ''' picker in step.
    ''' </summary>
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase
    ''' <summary>
    ''' The select that filled mdtReadDB. It is passed again to SaveDataTableToDB and to the delete
    ''' save, so writes go back to the same table the rows came from (TempEmployee in add mode,
    ''' Employee otherwise).
    ''' </summary>
    Private mstrQuery As String
    Private mstrQueryAdd As String
    ''' <summary>
    ''' Both connection strings are copied from dbh once, in the constructor. The payroll string
    ''' reaches the employee, deduction and archive tables. The tax-table string reaches the state
    ''' list and the per-state county tables.
    ''' </summary>
    Private mstrCnnPayroll As String
    Private mstrCnnTaxTable As String
    ''' <summary>
    ''' The rows being edited. One instance lives for the whole form and is cleared and refilled
    ''' rather than replaced, so the ColumnChanged handler attached in the constructor stays
    ''' attached and bmb always tracks the same object.
    ''' </summary>
    Private mdtReadDB As New DataTable
    ''' <summary>
    ''' The state list behind cboEmploymentState. DisplayStateOptions indexes it with the combo's
    ''' SelectedIndex, which only works because this table is that combo's DataSource.
    ''' </summary>
    Private mdtStates As New DataTable
    ''' <summary>
    ''' The name list behind cboEmployeeSelect. Its query orders Employee by LName, FName, MInit,
    ''' the same order as mstrQuery in edit mode, so picker index N is the same employee as
    ''' bmb.Position N.
    ''' </summary>
    Private mdtEmployeeSelect As New DataTable
    Private dbh As New DBHelper
    Private mblnAdd As Boolean
    ''' <summary>
    ''' True while Load or Activated rebinds. Columnchanged does not mark the row dirty, and the
    ''' employment-state handler does not zero state fields, while it is set.
    ''' </summary>
    Private mblnLoading As Boolean
    ''' <summary>
    ''' True for the body of InitilizeBinding. Only cboEmployeeSelect_SelectedIndexChanged reads it,
    ''' so filling and syncing the picker during a rebind does not save or move the row.
    ''' </summary>
    Private mblnBinding As Boolean
    ''' <summary>
    ''' Set True just before a child dialog opens (new employee, SSN change), so the Activated event
    ''' that follows its close reloads the table. Load and Activated reset it to False.
    ''' </summary>
    Private mblnActivated As Boolean
    ''' <summary>
    ''' Set by the numeric Leave handlers when text is not numeric, and checked by btnHome_Click and
    ''' btnAdd_Click. Every Leave handler clears it first, so it reflects only the last such field
    ''' left.
    ''' </summary>
    Private mblnInputError As Boolean
    ''' <summary>
    ''' The dirty flag. Columnchanged sets it outside loading. A successful ValidateAndSaveData, a
    ''' rebind, or choosing No/Cancel in btnHome_Click clears it.
    ''' </summary>
    Private mblnSaveData As Boolean
#End Region

#Region "Form Events"
    Public Sub New()

        MyBase.New()

        InitializeComponent()

        ' Read once here; no later code changes these strings.
        mstrCnnPayroll = dbh.strCnnPayroll
        mstrCnnTaxTable = dbh.strCnnTaxtable

        ' Attached once, to the single long-lived table, so each later Clear and refill keeps
        ' raising Columnchanged without the handler being added again.
        AddHandler mdtReadDB.ColumnChanged, AddressOf Columnchanged

    End Sub

    Private Sub frmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The loading flag brackets the rebind, so values written into the row while the bindings
        ' and combos settle are not counted as user edits.
        mblnLoading = True
        ' Clearing this stops the Activated event that follows Load from rebinding a second time.
        mblnActivated = False
        InitilizeBinding()
        txtLname.Select()
        mblnLoading = False

        ' With an empty Employee table, the main edit form opens the add dialog at once. The
        ' add-mode instance itself never does this, because mblnAdd is True there.
        ' GetEmployeeCount is still called in both cases, since And evaluates both sides.
        If dbh.GetEmployeeCount() <= 0 And Not mblnAdd Then
            AddEmployee()
        End If
    End Sub
    Private Sub frmEmployee_Activated(ByVal sender As Object, _
       ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Only a return from a dialog that set mblnActivated reloads. The reload picks up rows
        ' added by the new-employee form or an SSN changed by frmSSNReplace, and focus goes back
        ' to the last-name box.
        If mblnActivated Then
            mblnLoading = True
            InitilizeBinding()
            txtLname.Select()
            mblnLoading = False
        End If

        mblnActivated = False

        Me.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole form from the database in this order: pick the table for the mode, refill
    ''' mdtReadDB, refill the picker, fetch bmb, clear and re-add the bindings, then set up the
    ''' deduction inputs and buttons. bmb must exist before ClearBinding and BindControlsToDB,
    ''' because the later steps read its Position and Count.
    ''' </summary>
    Protected Sub InitilizeBinding()
        Try
            mblnBinding = True

            If mblnAdd Then
                mstrQuery = "Select * from TempEmployee Order by LName, FName, MInit"
                lblTitle.Text = "New Employee"
                lblSSN.BorderStyle = BorderStyle.None
                lblSSN.Text = "SSN"
            Else
                mstrQuery = "Select * from Employee Order by LName, FName, MInit"
                lblTitle.Text = "Employee"
                lblSSN.BorderStyle = BorderStyle.FixedSingle
                lblSSN.Text = "Click to Edit SSN"
            End If
            ' Clear empties the existing table in place. The bindings and the ColumnChanged
            ' handler stay on the same object, which the next GetTable call fills again.
            mdtReadDB.Clear()
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)
            If mblnAdd Then
                ' Add mode edits only the one staging row, so there is nothing to pick.
                cboEmployeeSelect.Enabled = False
            Else
                cboEmployeeSelect.Enabled = True
                'update employee select table
                Dim mstrQueryEmployeeSelect As String = "Select Lname & ', ' & FName as FullName, SSN from Employee Order by LName, FName, MInit"
                mdtEmployeeSelect.Clear()
                dbh.GetTable(mdtEmployeeSelect, mstrQueryEmployeeSelect, mstrCnnPayroll)

                ' Setting DataSource raises SelectedIndexChanged. The handler returns because
                ' mblnBinding is still True here, so no save or move is triggered.
                With cboEmployeeSelect
                    .Enabled = False
                    .DisplayMember = "FullName"
                    .ValueMember = "SSN"
                    .DataSource = mdtEmployeeSelect
                    .Enabled = True
                End With
            End If
            ' The BindingContext entry for mdtReadDB with no data member is the same manager the
            ' control bindings use, since every binding names mdtReadDB as its source.
            bmb = Me.BindingContext.Item(mdtReadDB)
            ClearBinding()
            ' Each binding shows the row as it is added (under Mono a suspended manager does not
            ' show it on resume). Position stays where the BindingManagerBase starts it, the first row.
            BindControlsToDB()
            ' BindControlsToDB leaves the tax tab selected, so the first tab is shown again here.
            Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)
            ' Position is zero-based. With 12 employees on the first row the label reads "1 of
            ' 12"; an empty table gives Position -1 and Count 0, so it reads "0 of 0".
            Me.lblRecord.Text = String.Format("{0} of {1}", bmb.Position + 1, bmb.Count)


            ' The deduction definitions are ordered by ID, so rows 0 to 4 fill the UD1 to UD5
            ' labels and inputs in that order.
            Dim mstrQueryUD As String = "SELECT * FROM UDPayrollDeductions Order by  ID"
            Dim dtReadDB As New DataTable
            dbh.GetTable(dtReadDB, mstrQueryUD, mstrCnnPayroll)


            ' The labels are blanked first, so when UDPayrollDeductions has no rows all five
            ' inputs end up hidden by the visibility checks below.
            Me.lblUD1.Text = ""
            Me.lblUD2.Text = ""
            Me.lblUD3.Text = ""
            Me.lblUD4.Text = ""
            Me.lblUD5.Text = ""

            If dtReadDB.Rows.Count > 0 Then
                Me.lblUD1.Text = dtReadDB.Rows(0)("Description").ToString
                Me.lblUD2.Text = dtReadDB.Rows(1)("Description").ToString
                Me.lblUD3.Text = dtReadDB.Rows(2)("Description").ToString
                Me.lblUD4.Text = dtReadDB.Rows(3)("Description").ToString
                Me.lblUD5.Text = dtReadDB.Rows(4)("Description").ToString

                Me.lblUD1Symbol.Text = "$"
                Me.lblUD2Symbol.Text = "$"
                Me.lblUD3Symbol.Text = "$"
                Me.lblUD4Symbol.Text = "$"
                Me.lblUD5Symbol.Text = "$"

                With dtReadDB
                    ' PctofIncome is converted from Object to Boolean by late conversion. A True
                    ' value shows "%"; otherwise the "$" set just above stays.
                    If .Rows(0)("PctofIncome") Then
                        Me.lblUD1Symbol.Text = "%"
                    End If
                    If .Rows(1)("PctofIncome") Then
                        Me.lblUD2Symbol.Text = "%"
                    End If
                    If .Rows(2)("PctofIncome") Then
                        Me.lblUD3Symbol.Text = "%"
                    End If
                    If .Rows(3)("PctofIncome") Then
                        Me.lblUD4Symbol.Text = "%"
                    End If
                    If .Rows(4)("PctofIncome") Then
                        Me.lblUD5Symbol.Text = "%"
                    End If
                End With
            End If

            ' A deduction shows its input and symbol only when its description has text after
            ' trimming. A description of "   " trims to length 0, so that slot is hidden.
            If Len(Trim(Me.lblUD1.Text)) = 0 Then
                Me.txtUD1Input.Visible = False
                Me.lblUD1Symbol.Visible = False
            Else
                Me.txtUD1Input.Visible = True
                Me.lblUD1Symbol.Visible = True
            End If

            If Len(Trim(Me.lblUD2.Text)) = 0 Then
                Me.txtUD2Input.Visible = False
                Me.lblUD2Symbol.Visible = False
            Else
                Me.txtUD2Input.Visible = True
                Me.lblUD2Symbol.Visible = True
            End If

            If Len(Trim(Me.lblUD3.Text)) = 0 Then
                Me.txtUD3Input.Visible = False
                Me.lblUD3Symbol.Visible = False
            Else
                Me.txtUD3Input.Visible = True
                Me.lblUD3Symbol.Visible = True
            End If

            If Len(Trim(Me.lblUD4.Text)) = 0 Then
                Me.txtUD4Input.Visible = False
                Me.lblUD4Symbol.Visible = False
            Else
                Me.txtUD4Input.Visible = True
                Me.lblUD4Symbol.Visible = True
            End If

            If Len(Trim(Me.lblUD5.Text)) = 0 Then
                Me.txtUD5Input.Visible = False
                Me.lblUD5Symbol.Visible = False
            Else
                Me.txtUD5Input.Visible = True
                Me.lblUD5Symbol.Visible = True
            End If

            ' The group box is shown when at least one of the five inputs is visible. With all
            ' five descriptions blank, the whole group is hidden.
            If Me.txtUD1Input.Visible Or Me.txtUD2Input.Visible Or Me.txtUD3Input.Visible Or Me.txtUD4Input.Visible Or Me.txtUD5Input.Visible Then
                grpUDInputs.Visible = True
            Else
                grpUDInputs.Visible = False
            End If


            ' A fresh load has no pending edits, so Cancel starts disabled and the dirty flag
            ' starts cleared.
            btnCancel.Enabled = False
            mblnSaveData = False 'indicates no changes have been made
            Me.Refresh()
            ' In add mode the form holds only the staging row, so moving, deleting, adding and
            ' manual payroll are all disabled. Cancel is enabled, and the SSN box is editable only
            ' here; an existing employee's SSN is changed through the lblSSN dialog.
            If mblnAdd = True Then
                btnAdd.Enabled = False
                btnDelete.Enabled = False
                btnNext.Enabled = False
                btnPrevious.Enabled = False
                btnFirst.Enabled = False
                btnLast.Enabled = False
                btnManualPayroll.Enabled = False
                btnCancel.Enabled = True
                Me.txtSSN.ReadOnly = False
            Else
                ' When blnTrial is set and the Employee table already holds two or more rows, Add
                ' is disabled. With exactly 2 employees, for example, the button stays off.
                If blnTrial And dbh.GetEmployeeCount() >= 2 Then
                    btnAdd.Enabled = False
                Else
                    btnAdd.Enabled = True
                End If
                btnDelete.Enabled = True
                btnNext.Enabled = True
                btnPrevious.Enabled = True
                btnFirst.Enabled = True
                btnLast.Enabled = True
                btnManualPayroll.Enabled = True
                btnCancel.Enabled = False
                Me.txtSSN.ReadOnly = True
            End If

            ' The salary box follows the checkbox, which already shows the bound row's Salary
            ' value because the bindings were added above.
            If chkSalary.Checked = True Then
                txtSalaryAnnual.Enabled = True
            Else
                txtSalaryAnnual.Enabled = False
            End If

            ' The picker is moved to the bound row while mblnBinding is still True, so its change
            ' handler returns without saving.
            If Not mblnAdd Then cboEmployeeSelect.SelectedIndex = bmb.Position

            mblnBinding = False

            Me.TabControl1.Enabled = True
            Me.grpEmployee.Enabled = True
            Me.grpManual.Enabled = True
            Me.grpEmployeeStatus.Enabled = True

            ' With no rows there is nothing to edit, so the tabs and edit groups are disabled even
            ' though they were just enabled above.
            If bmb.Count = 0 Then
                Me.TabControl1.Enabled = False
                Me.grpEmployee.Enabled = False
                Me.grpManual.Enabled = False
                Me.grpEmployeeStatus.Enabled = False
            Else
                Me.TabControl1.Enabled = True
                Me.grpEmployee.Enabled = True
                Me.grpManual.Enabled = True
                Me.grpEmployeeStatus.Enabled = True
            End If

        Catch
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes every binding that BindControlsToDB adds, so rebinding does not add a second binding
    ''' for the same control property, which WinForms rejects with an exception. Any control bound
    ''' there must also be cleared here.
    ''' </summary>
    Private Sub ClearBinding()
        txtLname.DataBindings.Clear()
        txtFName.DataBindings.Clear()
        txtMInit.DataBindings.Clear()
        txtSSN.DataBindings.Clear()
        txtAddress.DataBindings.Clear()
        txtCity.DataBindings.Clear()
        txtState.DataBindings.Clear()
        txtZipCode.DataBindings.Clear()
        txtPhone.DataBindings.Clear()
        txtDOB.DataBindings.Clear()
        txtHire.DataBindings.Clear()
        txtTermination.DataBindings.Clear()
        txtSalaryAnnual.DataBindings.Clear()
        txtPayHourly.DataBindings.Clear()
        txtOTMultiplier.DataBindings.Clear()
        txtNumOfAllowances.DataBindings.Clear()
        txtFedIncomeTaxAdditional.DataBindings.Clear()
        txtNumofAllowancesState.DataBindings.Clear()
        txtNumofAllowancesState1.DataBindings.Clear()
        txtStateTaxPctFedTax.DataBindings.Clear()
        txtStateIncomeTaxAdditional.DataBindings.Clear()
        txtUD1Input.DataBindings.Clear()
        txtUD2Input.DataBindings.Clear()
        txtUD3Input.DataBindings.Clear()
        txtUD4Input.DataBindings.Clear()
        txtUD5Input.DataBindings.Clear()
        cboMaritalStatus.DataBindings.Clear()
        cboMaritalStatusState.DataBindings.Clear()
        ' Under Mono a removed binding still follows its control, and this one writes each change
        ' into the row: it is stopped first, so refilling the state list writes nothing.
        If cboEmploymentState.DataBindings.Count > 0 Then cboEmploymentState.DataBindings(0).DataSourceUpdateMode = DataSourceUpdateMode.Never
        cboEmploymentState.DataBindings.Clear()
        cboResidentStatusState.DataBindings.Clear()
        cboEmploymentCounty.DataBindings.Clear()
        chkEmpTerminated.DataBindings.Clear()
        chkSalary.DataBindings.Clear()
        chkFedIncomeTax.DataBindings.Clear()
        chkFedUnempTax.DataBindings.Clear()
        chkStateIncomeTax.DataBindings.Clear()
        chkStateUnempTax.DataBindings.Clear()
        chkSocialSecurityTax.DataBindings.Clear()
        chkMedicareTax.DataBindings.Clear()
    End Sub
    ''' <summary>
    ''' Binds every edit control to a column of mdtReadDB and fills the lookup combos. The
    ''' employment-state combo is filled and bound before the combos that DisplayStateOptions fills,
    ''' and formatting handlers go on the SSN and three date bindings.
    ''' </summary>
    Private Sub BindControlsToDB()
        ' The array has five slots, but only indexes 0 to 3 are filled and hooked below.
        Dim formatBindings(4) As Binding
        txtLname.DataBindings.Add("text", mdtReadDB, "Lname")
        txtFName.DataBindings.Add("text", mdtReadDB, "Fname")
        txtMInit.DataBindings.Add("text", mdtReadDB, "Minit")

        ' The SSN and the three date bindings are kept so that DataFormat and DataParse can be
        ' attached to them at the end.
        formatBindings(0) = txtSSN.DataBindings.Add("text", mdtReadDB, "SSN")

        txtAddress.DataBindings.Add("text", mdtReadDB, "Address")
        txtCity.DataBindings.Add("text", mdtReadDB, "City")
        txtState.DataBindings.Add("text", mdtReadDB, "State")
        txtZipCode.DataBindings.Add("text", mdtReadDB, "Zipcode")
        txtPhone.DataBindings.Add("text", mdtReadDB, "Phone")

        formatBindings(1) = txtDOB.DataBindings.Add("text", mdtReadDB, "DateOfBirth")
        formatBindings(2) = txtHire.DataBindings.Add("text", mdtReadDB, "HireDate")
        formatBindings(3) = txtTermination.DataBindings.Add("text", mdtReadDB, "TerminationDate")
        txtSalaryAnnual.DataBindings.Add("text", mdtReadDB, "SalaryAnnual")
        txtPayHourly.DataBindings.Add("text", mdtReadDB, "Payrate_Hr")
        txtOTMultiplier.DataBindings.Add("text", mdtReadDB, "OTMultiplier")
        txtUD1Input.DataBindings.Add("text", mdtReadDB, "UD1Input")
        txtUD2Input.DataBindings.Add("text", mdtReadDB, "UD2Input")
        txtUD3Input.DataBindings.Add("text", mdtReadDB, "UD3Input")
        txtUD4Input.DataBindings.Add("text", mdtReadDB, "UD4Input")
        txtUD5Input.DataBindings.Add("text", mdtReadDB, "UD5Input")
        chkSalary.DataBindings.Add("checked", mdtReadDB, "Salary")
        ' The tax tab is selected while its combos are filled and bound; InitilizeBinding selects
        ' the first tab again afterwards.
        Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)

        'Updated Tax Settings databindings
        mdtStates.Clear()
        ' The Clear above empties the old state table, which is then replaced by a fresh one.
        ' Assigning it as DataSource raises SelectedIndexChanged, which runs DisplayStateOptions
        ' against these new rows.
        mdtStates = dbh.GetStatesTable(mstrCnnTaxTable)
        With cboEmploymentState
            .DisplayMember = "StateName"
            .ValueMember = "StateAbbr"
            .DataSource = mdtStates
        End With
        With cboMaritalStatus
            .DisplayMember = "Status"
            .ValueMember = "StatusAbbr"
            .DataSource = dbh.GetMaritalStatusTable
        End With

        txtNumOfAllowances.DataBindings.Add("text", mdtReadDB, "NumOfAllowances")
        txtFedIncomeTaxAdditional.DataBindings.Add("text", mdtReadDB, "FedIncomeTaxAdditional")
        txtNumofAllowancesState.DataBindings.Add("text", mdtReadDB, "NumOfAllowancesState")
        txtNumofAllowancesState1.DataBindings.Add("text", mdtReadDB, "NumOfAllowancesState1")
        txtStateTaxPctFedTax.DataBindings.Add("text", mdtReadDB, "StateTaxPctFedTax")
        txtStateIncomeTaxAdditional.DataBindings.Add("text", mdtReadDB, "StateIncomeTaxAdditional")

        ' These SelectedValue bindings need each combo's DataSource to carry a matching
        ' ValueMember. cboEmploymentState and cboMaritalStatus are filled just above; the others
        ' are filled by DisplayStateOptions when the employment state changes, so the state is
        ' bound first. A picked state reaches the row at once, so the state-field resets in its
        ' handler do not undo the pick.
        cboEmploymentState.DataBindings.Add("SelectedValue", mdtReadDB, "EmploymentState", False, DataSourceUpdateMode.OnPropertyChanged)
        cboMaritalStatus.DataBindings.Add("SelectedValue", mdtReadDB, "MaritalStatus")
        cboMaritalStatusState.DataBindings.Add("SelectedValue", mdtReadDB, "MaritalStatusState")
        cboResidentStatusState.DataBindings.Add("SelectedValue", mdtReadDB, "ResidentStatusState")
        cboEmploymentCounty.DataBindings.Add("SelectedValue", mdtReadDB, "EmploymentCounty")
        chkEmpTerminated.DataBindings.Add("Checked", mdtReadDB, "Terminated")
        chkFedIncomeTax.DataBindings.Add("checked", mdtReadDB, "CollectFedIncomeTax")
        chkFedUnempTax.DataBindings.Add("checked", mdtReadDB, "CollectFedUnempTax")
        chkStateIncomeTax.DataBindings.Add("checked", mdtReadDB, "CollectStateIncomeTax")
        chkStateUnempTax.DataBindings.Add("checked", mdtReadDB, "CollectStateUnempTax")
        chkSocialSecurityTax.DataBindings.Add("checked", mdtReadDB, "CollectSocialSecurityTax")
        chkMedicareTax.DataBindings.Add("checked", mdtReadDB, "CollectMedicareTax")

        ' Only the four stored bindings get the handlers, so plain text fields show and store
        ' their values unchanged.
        For i As Integer = 0 To 3
            AddHandler formatBindings(i).Format, AddressOf DataFormat
            AddHandler formatBindings(i).Parse, AddressOf DataParse
        Next
    End Sub
    ''' <summary>
    ''' Formats values for display only. SSNs other than nine digits and non-date values, including
    ''' DBNull, pass through unchanged. A stored 012345678 shows as 012-34-5678, and a date shows as
    ''' MM/dd/yyyy, such as 03/07/1985.
    ''' </summary>
    Private Sub DataFormat(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If CType(sender, Binding).Control Is txtSSN Then
            ' The Like pattern matches exactly nine digits. Converting through Double drops a
            ' leading zero, and the zero placeholders in the format string restore it.
            If e.Value.ToString Like "#########" Then e.Value = CType(e.Value, Double).ToString("000-00-0000")
        End If
        If CType(sender, Binding).Control Is txtDOB Then
            ' IsDate is False for DBNull and for text that does not parse as a date, so a null
            ' date shows as blank and odd text shows as stored.
            If IsDate(e.Value) Then e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
        End If
        If CType(sender, Binding).Control Is txtHire Then
            If IsDate(e.Value) Then e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
        End If
        If CType(sender, Binding).Control Is txtTermination Then
            If IsDate(e.Value) Then e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
        End If
    End Sub
    ''' <summary>
    ''' An emptied box is stored as DBNull instead of an empty string, so clearing a date or the SSN
    ''' writes a null; an empty string is not a valid value for a date column.
    ''' </summary>
    Private Sub DataParse(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If e.Value = "" Then e.Value = DBNull.Value
    End Sub
    ''' <summary>
    ''' With unsaved changes, closing is routed through btnHome_Click. In edit mode that saves
    ''' without asking. After a successful save mblnSaveData is False, so this close goes on
    ''' (Mono does not enable the owner again when only the Close inside btnHome_Click ends a
    ''' modal form). If validation fails, the form stays open.
    ''' </summary>
    Private Sub frmEmployee_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        If mblnSaveData Then
            btnHome_Click(sender, e)
            e.Cancel = mblnSaveData
        End If
    End Sub
    ''' <summary>
    ''' In add mode the staging table is emptied on every close, saved or not. After a save its row
    ''' has already been copied into Employee by InsertTempEmployeeIntoEmployeeTable.
    ''' </summary>
    Private Sub frmEmployee_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If mblnAdd Then
            Dim strQuery As String = "Delete * from TempEmployee"
            DBHelper.DBExecuteNonQuery(strQuery, mstrCnnPayroll)
        End If
    End Sub
#End Region

#Region "Control Events"
    ''' <summary>
    ''' Leaves the form, saving first when there are pending edits. A pending numeric-input error
    ''' blocks leaving entirely.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click

        If mblnInputError Then Exit Sub

        If Not mblnSaveData Then
            Me.Close()
        Else
            Dim intResponse As Integer
            If mblnSaveData And mblnAdd Then
                ' In edit mode the save happens without a prompt; only a new employee asks Yes, No
                ' or Cancel.
                intResponse = MsgBox("Would you like to save your changes?", MsgBoxStyle.YesNoCancel)
            Else
                intResponse = MsgBoxResult.Yes 'save without prompting
            End If
            ' On Yes the data is validated and saved, and for a new employee the staging row is
            ' copied into Employee before closing. If validation fails the form stays open with
            ' its error marks. Any other answer, Cancel included, drops the dirty flag and closes
            ' without saving.
            If intResponse = MsgBoxResult.Yes Then    'Me.close if yes or if blnSave is false
                If mblnSaveData Or mblnAdd Then
                    If ValidateAndSaveData() Then
                        If mblnAdd Then
                            'update tempdata here 
                            InsertTempEmployeeIntoEmployeeTable()
                        End If
                        Me.Close()
                    End If
                Else
                    Me.Close()
                End If
            Else
                mblnSaveData = False  'no changes have been made if save data not selected
                Me.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Saves the current employee first, then looks for manual year-to-date rows for that SSN in
    ''' PayrollArchive. If any exist they open in frmManualData; if none exist, the user is offered
    ''' an add-mode frmManualData for this SSN.
    ''' </summary>
    Private Sub btnManualPayroll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnManualPayroll.Click


        If ValidateAndSaveData() Then
            Dim dtTempWageData As New DataTable
            ' Single quotes in the SSN text are doubled, so the value stays inside the SQL string
            ' literal.
            Dim mstrQueryReadTempWageData As String = "Select * from PayrollArchive Where SSN ='" & Replace(Me.txtSSN.Text, "'", "''") & "' AND PayPeriodDesc='Manual'"
            dbh.GetTable(dtTempWageData, mstrQueryReadTempWageData, mstrCnnPayroll)

            If dtTempWageData.Rows.Count > 0 Then

                Dim frmManualPayrollData As New frmManualData
                ' After ValidData the row's SSN holds the text-box value, so this and the
                ' txtSSN.Text used in the add branch carry the same string.
                frmManualPayrollData.strSSN = mdtReadDB.Rows(bmb.Position)("SSN")
                frmManualPayrollData.ShowDialog() 'take the user to Manual payroll data by pasing-in the crtieria  : filter by employee SSN, pay period code= 'Manual'
            Else
                Dim intResponse As Integer
                Dim strMessage As String = "Y-T-D payroll data does not currently exist for this employee."
                strMessage &= ControlChars.CrLf & "Would you like to add this data now?"
                intResponse = MsgBox(strMessage, MsgBoxStyle.YesNoCancel)
                If intResponse = MsgBoxResult.Yes Then 'Display Manualpayroll data form
                    Dim frmManual As New frmManualData
                    frmManual.blnAdd = True
                    frmManual.strSSN = Me.txtSSN.Text
                    frmManual.ShowDialog()
                End If
            End If
        End If ' save data
    End Sub

    ''' <summary>
    ''' Each navigation button saves the current row first and moves only when validation and the
    ''' save succeed. Otherwise the row stays put with its error marks.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If ValidateAndSaveData() Then
            bmb.Position = 0
        End If
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If ValidateAndSaveData() Then
            ' The binding manager keeps Position within 0 to Count-1, so Previous on the first row
            ' and Next on the last row leave the position unchanged.
            bmb.Position -= 1
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If ValidateAndSaveData() Then
            bmb.Position += 1
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If ValidateAndSaveData() Then
            bmb.Position = bmb.Count - 1
        End If
    End Sub
    ''' <summary>
    ''' Runs after every move. The label shows the new one-based position. The picker follows, and
    ''' its handler returns because its index now equals Position. Cancel is disabled because it
    ''' only reverts the current row.
    ''' </summary>
    Private Sub bmb_PositionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bmb.PositionChanged
        Me.lblRecord.Text = String.Format("{0} of {1}", bmb.Position + 1, bmb.Count)
        cboEmployeeSelect.SelectedIndex = bmb.Position
        Me.btnCancel.Enabled = False
    End Sub
    ''' <summary>
    ''' Ignored while loading or rebinding, or when it only follows the bound row, so filling or
    ''' syncing the picker does not trigger a save or a move.
    ''' </summary>
    Private Sub cboEmployeeSelect_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployeeSelect.SelectedIndexChanged
        If mblnLoading Or mblnBinding Or cboEmployeeSelect.SelectedIndex = bmb.Position Then Exit Sub
        If ValidateAndSaveData() Then
            ' The picker index maps straight to a row index because both tables use the same sort
            ' order.
            bmb.Position = cboEmployeeSelect.SelectedIndex
        End If
    End Sub
    ''' <summary>
    ''' Existing SSNs are changed only through frmSSNReplace. mblnActivated makes the form reload
    ''' when the dialog closes so the new SSN is shown; in add mode the SSN is typed into the box
    ''' instead.
    ''' </summary>
    Private Sub lblSSN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSSN.Click
        If mblnAdd Then Exit Sub
        mblnActivated = True 'set so when form is activated, it refreshes
        Dim frmSSNChange As New frmSSNReplace
        frmSSNChange.strSSN = Me.txtSSN.Text
        frmSSNChange.ShowDialog()

    End Sub
    ''' <summary>
    ''' The menu items run the same handlers as their buttons, so they follow the same save-first
    ''' rules.
    ''' </summary>
    Private Sub mnuAddEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddEmployee.Click
        btnAdd_Click(sender, e)
    End Sub
    Private Sub MnuAddManualdata_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddManualdata.Click
        btnManualPayroll_Click(sender, e)
    End Sub
    Private Sub mnuBacktoMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBacktoMain.Click
        btnHome_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Adding first saves any pending edit to the current employee and stops if that save fails.
    ''' AddEmployee then prepares the staging row and opens the add dialog.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If mblnInputError Then Exit Sub
        If mblnSaveData Then
            If Not ValidateAndSaveData() Then Exit Sub
        End If

        AddEmployee()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        CancelRowUpdate()
    End Sub
    ''' <summary>
    ''' After confirmation the current row is deleted, the table is saved with the same query, and
    ''' the form reloads, which returns to the first row. No and Cancel both leave the data
    ''' unchanged.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If bmb.Count > 0 Then
            Dim intResponse As Integer

            intResponse = MsgBox("Are you sure you want to delete this record?", MsgBoxStyle.YesNoCancel)

            If intResponse = MsgBoxResult.Yes Then
                mdtReadDB.Rows(bmb.Position).Delete()
                dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
                Me.InitilizeBinding()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reconfigures the state-dependent fields for the chosen state. Each field that the new state
    ''' disables is then set to 0 in both the row and the text box, so a value kept from the
    ''' previous state does not remain. For example, if the new state's row has AllowancesStandard
    ''' False, NumofAllowancesState becomes 0. Nothing is zeroed while loading, so opening a record
    ''' keeps its stored values.
    ''' </summary>
    Private Sub cboEmploymentState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmploymentState.SelectedIndexChanged
        DisplayStateOptions()

        If Not txtNumofAllowancesState.Enabled And Not mblnLoading Then
            cboEmploymentState.Enabled = False
            txtNumofAllowancesState.Enabled = True
            ' Each write is bracketed by enabling the field and disabling the state combo, and
            ' both are restored afterwards.
            mdtReadDB.Rows(bmb.Position)("NumofAllowancesState") = 0
            txtNumofAllowancesState.Text = 0
            txtNumofAllowancesState.Enabled = False
            cboEmploymentState.Enabled = True
        End If

        If Not txtNumofAllowancesState1.Enabled And Not mblnLoading Then
            cboEmploymentState.Enabled = False
            txtNumofAllowancesState1.Enabled = True
            mdtReadDB.Rows(bmb.Position)("NumofAllowancesState1") = 0
            txtNumofAllowancesState1.Text = 0
            txtNumofAllowancesState1.Enabled = False
            cboEmploymentState.Enabled = True
        End If

        If Not txtStateTaxPctFedTax.Enabled And Not mblnLoading Then
            cboEmploymentState.Enabled = False
            txtStateTaxPctFedTax.Enabled = True
            mdtReadDB.Rows(bmb.Position)("StateTaxPctFedTax") = 0
            txtStateTaxPctFedTax.Text = 0
            txtStateTaxPctFedTax.Enabled = False
            cboEmploymentState.Enabled = True
        End If

        If Not txtStateIncomeTaxAdditional.Enabled And Not mblnLoading Then
            cboEmploymentState.Enabled = False
            txtStateIncomeTaxAdditional.Enabled = True
            mdtReadDB.Rows(bmb.Position)("StateIncomeTaxAdditional") = 0
            txtStateIncomeTaxAdditional.Text = 0
            txtStateIncomeTaxAdditional.Enabled = False
            cboEmploymentState.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Unchecking Salary zeroes the annual salary in both the text box and the row, and disables
    ''' the box; focus is moved to it just before that. Checking Salary only enables the box again.
    ''' </summary>
    Private Sub chkSalary_CheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSalary.CheckedChanged


        If chkSalary.Checked = True Then
            txtSalaryAnnual.Enabled = True
        Else
            txtSalaryAnnual.Focus()
            txtSalaryAnnual.Enabled = False
            txtSalaryAnnual.Text = 0.0
            mdtReadDB.Rows(bmb.Position)("SalaryAnnual") = 0.0
        End If
    End Sub
    ''' <summary>
    ''' Accepts any text IsNumeric allows and rewrites it through Single, so "012.50" becomes
    ''' "12.5". Non-numeric text gets an error mark, focus goes back to the box, and mblnInputError
    ''' is set. Modified is cleared only after a good value, so a rejected entry is checked again on
    ''' the next Leave.
    ''' </summary>
    Private Sub txtSalaryAnnual_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalaryAnnual.Leave
        mblnInputError = False
        If txtSalaryAnnual.Modified Then
            ErrorProvider1.SetError(Me.txtSalaryAnnual, "")
            If IsNumeric(Me.txtSalaryAnnual.Text) Then
                Me.txtSalaryAnnual.Text = CType(Me.txtSalaryAnnual.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtSalaryAnnual, "Must be greater than or equal to zero")
                txtSalaryAnnual.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtSalaryAnnual.Modified = False
        End If
    End Sub
    ''' <summary>
    ''' Same check and normalising as the salary box, applied to the hourly rate.
    ''' </summary>
    Private Sub txtPayHourly_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayHourly.Leave
        mblnInputError = False
        If txtPayHourly.Modified Then
            ErrorProvider1.SetError(Me.txtPayHourly, "")
            If IsNumeric(Me.txtPayHourly.Text) Then
                Me.txtPayHourly.Text = CType(Me.txtPayHourly.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtPayHourly, "Must be greater than or equal to zero")
                txtPayHourly.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtPayHourly.Modified = False
        End If
    End Sub
    ''' <summary>
    ''' Same check and normalising as the salary box, applied to the overtime multiplier.
    ''' </summary>
    Private Sub txtOTMultiplier_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOTMultiplier.Leave
        mblnInputError = False
        If txtOTMultiplier.Modified Then
            ErrorProvider1.SetError(Me.txtOTMultiplier, "")
            If IsNumeric(Me.txtOTMultiplier.Text) Then
                Me.txtOTMultiplier.Text = CType(Me.txtOTMultiplier.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtOTMultiplier, "Must be greater than or equal to zero")
                txtOTMultiplier.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtOTMultiplier.Modified = False
        End If
    End Sub
    ''' <summary>
    ''' The five deduction inputs each repeat the salary box's numeric check and normalising on
    ''' their own box.
    ''' </summary>
    Private Sub txtUD1Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD1Input.Leave
        mblnInputError = False
        If txtUD1Input.Modified Then
            ErrorProvider1.SetError(Me.txtUD1Input, "")
            If IsNumeric(Me.txtUD1Input.Text) Then
                Me.txtUD1Input.Text = CType(Me.txtUD1Input.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtUD1Input, "Must be greater than or equal to zero")
                txtUD1Input.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtUD1Input.Modified = False
        End If
    End Sub
    Private Sub txtUD2Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD2Input.Leave
        mblnInputError = False
        If txtUD2Input.Modified Then
            ErrorProvider1.SetError(Me.txtUD2Input, "")
            If IsNumeric(Me.txtUD2Input.Text) Then
                Me.txtUD2Input.Text = CType(Me.txtUD2Input.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtUD2Input, "Must be greater than or equal to zero")
                txtUD2Input.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtUD2Input.Modified = False
        End If
    End Sub
    Private Sub txtUD3Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD3Input.Leave
        mblnInputError = False
        If txtUD3Input.Modified Then
            ErrorProvider1.SetError(Me.txtUD3Input, "")
            If IsNumeric(Me.txtUD3Input.Text) Then
                Me.txtUD3Input.Text = CType(Me.txtUD3Input.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtUD3Input, "Must be greater than or equal to zero")
                txtUD3Input.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtUD3Input.Modified = False
        End If
    End Sub
    Private Sub txtUD4Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD4Input.Leave
        mblnInputError = False
        If txtUD4Input.Modified Then
            ErrorProvider1.SetError(Me.txtUD4Input, "")
            If IsNumeric(Me.txtUD4Input.Text) Then
                Me.txtUD4Input.Text = CType(Me.txtUD4Input.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtUD4Input, "Must be greater than or equal to zero")
                txtUD4Input.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtUD4Input.Modified = False
        End If
    End Sub
    Private Sub txtUD5Input_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD5Input.Leave
        mblnInputError = False
        If txtUD5Input.Modified Then
            ErrorProvider1.SetError(Me.txtUD5Input, "")
            If IsNumeric(Me.txtUD5Input.Text) Then
                Me.txtUD5Input.Text = CType(Me.txtUD5Input.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtUD5Input, "Must be greater than or equal to zero")
                txtUD5Input.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtUD5Input.Modified = False
        End If
    End Sub
    ''' <summary>
    ''' Same numeric check and normalising, applied to the additional federal income tax amount.
    ''' </summary>
    Private Sub txtFedIncomeTaxAdditional_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFedIncomeTaxAdditional.Leave
        mblnInputError = False
        If txtFedIncomeTaxAdditional.Modified Then
            ErrorProvider1.SetError(Me.txtFedIncomeTaxAdditional, "")
            If IsNumeric(Me.txtFedIncomeTaxAdditional.Text) Then
                Me.txtFedIncomeTaxAdditional.Text = CType(Me.txtFedIncomeTaxAdditional.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtFedIncomeTaxAdditional, "Must be greater than or equal to zero")
                txtFedIncomeTaxAdditional.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtFedIncomeTaxAdditional.Modified = False
        End If
    End Sub
    ''' <summary>
    ''' Same numeric check and normalising, applied to the additional state income tax amount.
    ''' </summary>
    Private Sub txtStateIncomeTaxAdditional_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateIncomeTaxAdditional.Leave
        mblnInputError = False
        If txtStateIncomeTaxAdditional.Modified Then
            ErrorProvider1.SetError(Me.txtStateIncomeTaxAdditional, "")
            If IsNumeric(Me.txtStateIncomeTaxAdditional.Text) Then
                Me.txtStateIncomeTaxAdditional.Text = CType(Me.txtStateIncomeTaxAdditional.Text, Single)
            Else
                ErrorProvider1.SetError(Me.txtStateIncomeTaxAdditional, "Must be greater than or equal to zero")
                txtStateIncomeTaxAdditional.Focus()
                mblnInputError = True
                Exit Sub
            End If

            txtStateIncomeTaxAdditional.Modified = False
        End If
    End Sub
    ''' <summary>
    ''' Prepares a new employee and opens it for editing. TempEmployee is emptied and then given
    ''' exactly one row, holding only the company's state as EmploymentState. A second frmEmployee
    ''' in add mode edits that row modally. mblnActivated makes this form reload once the dialog
    ''' closes, so a saved employee appears in its list.
    ''' </summary>
    Private Sub AddEmployee()
        Dim dtState As New DataTable
        dtState = dbh.GetCompanyTable(mstrCnnPayroll)
        Dim strState As String
        If dtState.Rows.Count > 0 Then
            strState = dtState.Rows(0)("State").ToString
        Else
            strState = ""
        End If
        ' When there is no company row, or its state is empty, the literal "AA" is used as the
        ' starting state.
        If strState = "" Then strState = "AA"  'override exception if there is a null state for the company

        Dim strQuery As String

        strQuery = "Delete * from TempEmployee"
        DBHelper.DBExecuteNonQuery(strQuery, mstrCnnPayroll)
        strQuery = "INSERT INTO TempEmployee (EmploymentState) VALUES ('" & Replace(strState, "'", "''") & "')"
        DBHelper.DBExecuteNonQuery(strQuery, mstrCnnPayroll)

        mblnActivated = True
        Dim frmNewEmployee As New frmEmployee
        frmNewEmployee.blnAdd = True
        frmNewEmployee.ShowDialog()
        ' ShowDialog returns only after the add form closes, and its Closed handler has already
        ' emptied TempEmployee by then.
        frmNewEmployee.Dispose()
    End Sub
    ''' <summary>
    ''' RejectChanges puts the current row back to its original version, and the bound controls show
    ''' those values again.
    ''' </summary>
    Protected Sub CancelRowUpdate()
        mdtReadDB.Rows(bmb.Position).RejectChanges()
        btnCancel.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs for every column write in mdtReadDB and marks the form dirty only for a real change.
    ''' Values are compared as text, so 5 and "5", or DBNull and "", count as equal and are ignored.
    ''' While a binding has the row in an edit, Current still holds the old value; EndEdit then
    ''' commits the new one at once, so it is a Current value that Cancel's RejectChanges can undo.
    ''' Each proposed value is also written to the console.
    ''' </summary>
    Protected Sub Columnchanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        Console.WriteLine(e.ProposedValue)
        If IsNothing(e.ProposedValue) Then Exit Sub
        If e.ProposedValue.ToString = e.Row(e.Column, DataRowVersion.Current).ToString Then Exit Sub
        e.Row.EndEdit()
        ' Writes made while loading change the row but do not enable Cancel or mark it for saving.
        If Not mblnLoading Then
            btnCancel.Enabled = True
            mblnSaveData = True
        End If

    End Sub
    ''' <summary>
    ''' Enables or disables each state tax control from the flags in the selected state's row, and
    ''' refills the combos whose choices depend on the state. The row is taken by the employment
    ''' combo's SelectedIndex, which lines up with mdtStates because that table is the combo's
    ''' DataSource.
    ''' </summary>
    Private Sub DisplayStateOptions()
        Dim strAbbrev As String
        Dim blnStateAllowance As Boolean
        Dim blnAdditionalAllowance As Boolean
        Dim blnResidentStatusState As Boolean
        Dim blnCountyTax As Boolean
        Dim blnSingle As Boolean
        Dim blnZeroExemptions As Boolean
        Dim blnHeadOfHousehold As Boolean
        Dim blnMarried1Income As Boolean
        Dim blnMarried2Income As Boolean
        Dim blnMarriedFileSeparate As Boolean
        Dim blnMarriedFileJoint As Boolean
        Dim blnMaritalStatusState As Boolean

        Dim rowState As DataRow
        rowState = mdtStates.Rows(cboEmploymentState.SelectedIndex)
        strAbbrev = rowState.Item("StateAbbr").ToString
        blnStateAllowance = rowState.Item("AllowancesStandard")
        blnAdditionalAllowance = rowState.Item("AllowancesAdditional")
        blnResidentStatusState = rowState.Item("ResidentStatus")
        blnCountyTax = rowState.Item("CountyTax")
        cboEmploymentCounty.Enabled = blnCountyTax
        cboResidentStatusState.Enabled = blnResidentStatusState
        txtNumofAllowancesState.Enabled = blnStateAllowance
        txtNumofAllowancesState1.Enabled = blnAdditionalAllowance
        txtStateTaxPctFedTax.Enabled = rowState.Item("FixedPctOfFedTax")
        txtStateIncomeTaxAdditional.Enabled = rowState.Item("IncomeTax")
        lblEmpCounty.Enabled = blnCountyTax
        lblResidentStatusState.Enabled = blnResidentStatusState
        lblNumofAllowancesState.Enabled = blnStateAllowance
        lblNumofAllowancesState1.Enabled = blnAdditionalAllowance
        lblStateTaxPctFedTax.Enabled = rowState.Item("FixedPctOfFedTax")
        lblStateIncomeTaxAdditional.Enabled = rowState.Item("IncomeTax")
        Dim strAllowanceState As String = Trim(rowState.Item("AllowanceDesc").ToString)
        Dim strAllowanceStateAdditional As String = Trim(rowState.Item("AllowanceDescAdditional").ToString)
        blnSingle = rowState.Item("Single")
        blnZeroExemptions = rowState.Item("ZeroExemptions")
        blnHeadOfHousehold = rowState.Item("HeadOfHousehold")
        blnMarried1Income = rowState.Item("Married1Income")
        blnMarried2Income = rowState.Item("Married2Income")
        blnMarriedFileSeparate = rowState.Item("MarriedFileSeparate")
        blnMarriedFileJoint = rowState.Item("MarriedFileJoint")
        blnMaritalStatusState = False
        ' The state marital-status combo is enabled when the state row sets any of the seven
        ' status flags, and always for CT and NJ.
        If blnSingle Or blnZeroExemptions Or blnHeadOfHousehold Or blnMarried1Income Or blnMarried2Income Or blnMarriedFileSeparate Or blnMarriedFileJoint Or strAbbrev = "CT" Or strAbbrev = "NJ" Then
            blnMaritalStatusState = True
        End If
        lblMaritalStatusState.Enabled = blnMaritalStatusState
        cboMaritalStatusState.Enabled = blnMaritalStatusState
        If blnMaritalStatusState Then
            ' CT and NJ take their list from GetMaritalStatusStatesTable_Letters with False and
            ' True respectively. Every other state builds its list from its seven status flags.
            ' Each refill leaves no item selected.
            Select Case strAbbrev
                Case "CT"
                    With cboMaritalStatusState
                        .DisplayMember = "Status"
                        .ValueMember = "StatusAbbr"
                        .DataSource = dbh.GetMaritalStatusStatesTable_Letters(False)
                        .SelectedIndex = -1
                    End With
                Case "NJ"
                    With cboMaritalStatusState
                        .DisplayMember = "Status"
                        .ValueMember = "StatusAbbr"
                        .DataSource = dbh.GetMaritalStatusStatesTable_Letters(True)
                        .SelectedIndex = -1
                    End With
                Case Else
                    With cboMaritalStatusState
                        .DisplayMember = "Status"
                        .ValueMember = "StatusAbbr"
                        .DataSource = dbh.GetMaritalStatusStatesTable(blnZeroExemptions, blnSingle, blnHeadOfHousehold, blnMarried1Income, blnMarried2Income, blnMarriedFileSeparate, blnMarriedFileJoint)
                        .SelectedIndex = -1
                    End With
            End Select
        Else
            With cboMaritalStatusState
                .DataSource = Nothing
                .SelectedIndex = -1
            End With
        End If

        ' The allowance labels show the state's own description, or "---" when the field is
        ' disabled or the description is blank. ValidData puts this label text into its error
        ' message, so a description of "Exemptions" gives "Must enter Exemptions".
        If blnStateAllowance Then
            If strAllowanceState <> "" Then
                lblNumofAllowancesState.Text = strAllowanceState
            Else
                lblNumofAllowancesState.Text = "---"
            End If
        Else
            lblNumofAllowancesState.Text = "---"
        End If

        If blnAdditionalAllowance Then
            If strAllowanceStateAdditional <> "" Then
                lblNumofAllowancesState1.Text = strAllowanceStateAdditional
            Else
                lblNumofAllowancesState1.Text = "---"
            End If
        Else
            lblNumofAllowancesState1.Text = "---"
        End If
        ' The resident-status list is loaded only for states that use it; otherwise the combo is
        ' emptied and cleared.
        If blnResidentStatusState Then
            With cboResidentStatusState
                .DisplayMember = "Status"
                .ValueMember = "StatusAbbr"
                .DataSource = dbh.GetResidentStatusTable
            End With
        Else
            With cboResidentStatusState
                .DataSource = Nothing
                .SelectedIndex = -1
            End With
        End If
        'the county list is read from the tax table of the selected state
        If blnCountyTax Then
            ' The table name is built from the state abbreviation, so for abbreviation PA the
            ' query reads CountyName and CountyCode from [StateWithholdingPA] in the tax-table
            ' database.
            Dim strQuery As String = "SELECT " & _
                                "[StateWithholding" & strAbbrev & "].[CountyName], " & _
                                "[StateWithholding" & strAbbrev & "].[CountyCode] " & _
                                " FROM " & _
                                "[StateWithholding" & strAbbrev & "]"

            Dim dtStateCounties As New DataTable
            dbh.GetTable(dtStateCounties, strQuery, mstrCnnTaxTable)
            With cboEmploymentCounty
                .DisplayMember = "CountyName"
                .ValueMember = "CountyCode"
                .DataSource = dtStateCounties
            End With
        Else
            With cboEmploymentCounty
                .DataSource = Nothing
                .SelectedIndex = -1
            End With
        End If
    End Sub
    ''' <summary>
    ''' True when any Employee row has an SSN equal to this exact text. Since saved SSNs are stored
    ''' as typed with dashes, the dashed form is what matches.
    ''' </summary>
    Private Function SSNExist(ByVal strSSN As String) As Boolean
        Dim dtSSN As New DataTable
        SSNExist = False
        Dim strQuerySSN As String = "SELECT * FROM Employee Where SSN ='" & Replace(strSSN, "'", "''") & "'"
        dbh.GetTable(dtSSN, strQuerySSN, mstrCnnPayroll)
        If dtSSN.Rows.Count > 0 Then SSNExist = True
    End Function
    ''' <summary>
    ''' Copies every column of the employee's Employee row into the first TempWageData row with the
    ''' same SSN, then saves TempWageData. Every Employee column name must also exist in
    ''' TempWageData. A missing column, or any other exception, is swallowed by the empty Catch, and
    ''' nothing more is copied. With no TempWageData row nothing is copied, and the save runs on the
    ''' unchanged table.
    ''' </summary>
    Protected Friend Sub UpdateTempWageWithEmployeeData(ByVal strSSN As String)
        Dim dtTempWageData As New DataTable
        Dim dtEmployeeData As New DataTable
        Try
            Dim mstrQueryTempWageData As String = "SELECT * FROM TempWageData where SSN='" & Replace(strSSN, "'", "''") & "'"
            dbh.GetTable(dtTempWageData, mstrQueryTempWageData, mstrCnnPayroll)

            If dtTempWageData.Rows.Count > 0 Then
                Dim mstrQueryEmployeeData As String = "SELECT * FROM Employee where SSN='" & Replace(strSSN, "'", "''") & "'"
                dbh.GetTable(dtEmployeeData, mstrQueryEmployeeData, mstrCnnPayroll)

                If dtEmployeeData.Rows.Count > 0 Then
                    For intCount As Integer = 0 To dtEmployeeData.Columns.Count - 1
                        Dim Col As String = dtEmployeeData.Columns(intCount).ColumnName
                        With dtTempWageData.Rows(0)
                            .Item(Col) = dtEmployeeData.Rows(0).Item(Col)
                        End With
                    Next
                End If
            End If
            dbh.SaveDataTableToDB(dtTempWageData, mstrQueryTempWageData, mstrCnnPayroll)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when nothing is missing or malformed. Old error marks are cleared first so
    ''' fixed fields lose their icons. blnPayAndDeductions collects errors on the first tab and
    ''' blnTaxSettings those on the tax tab; first-tab errors decide which tab is shown.
    ''' </summary>
    Protected Function ValidData() As Boolean
        Dim blnPayAndDeductions As Boolean = False
        Dim blnTaxSettings As Boolean = False
        ErrorProvider1.SetError(Me.txtSSN, "")
        ErrorProvider1.SetError(Me.txtLname, "")
        ErrorProvider1.SetError(Me.txtFName, "")
        ErrorProvider1.SetError(Me.txtPayHourly, "")
        ErrorProvider1.SetError(Me.txtOTMultiplier, "")
        ErrorProvider1.SetError(Me.txtSalaryAnnual, "")
        ErrorProvider1.SetError(Me.cboMaritalStatus, "")
        ErrorProvider1.SetError(Me.txtNumOfAllowances, "")
        ErrorProvider1.SetError(Me.cboEmploymentState, "")
        ErrorProvider1.SetError(Me.cboEmploymentCounty, "")
        ErrorProvider1.SetError(Me.cboMaritalStatusState, "")
        ErrorProvider1.SetError(Me.cboResidentStatusState, "")
        ErrorProvider1.SetError(Me.txtNumofAllowancesState, "")
        ErrorProvider1.SetError(Me.txtNumofAllowancesState1, "")
        ErrorProvider1.SetError(Me.txtStateTaxPctFedTax, "")

        ' Accepts three digits, a dash, two digits, the same dash again through the backreference
        ' \1, then four digits, with optional surrounding spaces. "123-45-6789" matches;
        ' "123456789" and "123-456789" do not.
        Dim rx As Regex = New Regex("^\s*\d{3}(-)\d{2}\1(\d{4})\s*$")
        If Not rx.IsMatch(txtSSN.Text) Then
            ErrorProvider1.SetError(Me.txtSSN, "Must enter a 9 digit Social Security Number")
            blnPayAndDeductions = True
        Else
            ' update dataable here
            mdtReadDB.Rows(bmb.Position)("SSN") = txtSSN.Text
        End If

        If txtLname.Text = "" Then
            ErrorProvider1.SetError(Me.txtLname, "Must enter a last name")
            blnPayAndDeductions = True
        End If
        If txtFName.Text = "" Then
            ErrorProvider1.SetError(Me.txtFName, "Must enter a first name")
            blnPayAndDeductions = True
        End If

        ' Hourly staff need a numeric rate and overtime multiplier, while salaried staff need a
        ' numeric salary. A value of zero or less only prompts: Yes returns False at once with
        ' focus on the field, skipping the remaining checks and the summary message; No accepts
        ' the value. For example, "0" in the rate box prompts, while "abc" is marked as an error.
        If chkSalary.Checked = False Then
            If txtPayHourly.Text = "" Or Not IsNumeric(Me.txtPayHourly.Text) Then
                ErrorProvider1.SetError(Me.txtPayHourly, "Must enter hourly pay rate")
                blnPayAndDeductions = True
            ElseIf CType(Me.txtPayHourly.Text, Double) <= 0 Then
                Dim intResponse As Integer
                intResponse = MsgBox("Hourly pay rate typically has a value greater than zero. Would you like to edit this value?", MsgBoxStyle.YesNo)
                If intResponse = MsgBoxResult.Yes Then
                    Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)
                    txtPayHourly.Focus()
                    ValidData = False
                    Exit Function
                End If
            End If

            If txtOTMultiplier.Text = "" Or Not IsNumeric(Me.txtOTMultiplier.Text) Then
                ErrorProvider1.SetError(Me.txtOTMultiplier, "Must enter overtime multiplier")
                blnPayAndDeductions = True
            ElseIf CType(Me.txtOTMultiplier.Text, Double) <= 0 Then
                Dim intResponse As Integer
                intResponse = MsgBox("Overtime Multiplier is currently set to zero. This value is typically 1.5. Would you like to edit this value?", MsgBoxStyle.YesNo)
                If intResponse = MsgBoxResult.Yes Then
                    Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)
                    txtOTMultiplier.Focus()
                    ValidData = False
                    Exit Function
                End If
            End If
        Else 'Salaried employee Validate annual salary value
            If Me.txtSalaryAnnual.Text = "" Or Not IsNumeric(Me.txtSalaryAnnual.Text) Then
                ErrorProvider1.SetError(Me.txtSalaryAnnual, "Must enter annual salary")
                blnPayAndDeductions = True
            ElseIf CType(Me.txtSalaryAnnual.Text, Double) <= 0 Then
                Dim intResponse As Integer
                intResponse = MsgBox("Annual Salary is typically greater than zero. Would you like to edit this value?", MsgBoxStyle.YesNo)
                If intResponse = MsgBoxResult.Yes Then
                    Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)
                    txtSalaryAnnual.Focus()
                    ValidData = False
                    Exit Function
                End If
            End If
        End If

        'Marital status federal withholding
        If cboMaritalStatus.Text = "" Then
            ErrorProvider1.SetError(Me.cboMaritalStatus, "Must select a marital status")
            blnTaxSettings = True
        End If

        'Number of allowances federal withholding
        If Me.txtNumOfAllowances.Text = "" Or Not IsNumeric(Me.txtNumOfAllowances.Text) Then
            ErrorProvider1.SetError(Me.txtNumOfAllowances, "Must enter a number ")
            blnTaxSettings = True
        End If

        'Employment State 
        If cboEmploymentState.Text = "" Then
            ErrorProvider1.SetError(Me.cboEmploymentState, "Must select a state")
            blnTaxSettings = True
        End If

        'Employment County only if County selection is Enabled
        If cboEmploymentCounty.Enabled = True And cboEmploymentCounty.Text = "" Then
            ErrorProvider1.SetError(Me.cboEmploymentCounty, "Must select a county")
            blnTaxSettings = True
        End If

        'Marital status state
        If cboMaritalStatusState.Enabled = True And cboMaritalStatusState.Text = "" Then
            ErrorProvider1.SetError(Me.cboMaritalStatusState, "Must select a marital status")
            blnTaxSettings = True
        End If
        'Resident status state
        If cboResidentStatusState.Enabled = True And cboResidentStatusState.Text = "" Then
            ErrorProvider1.SetError(Me.cboResidentStatusState, "Must select a resident status")
            blnTaxSettings = True
        End If
        'Number of allowance State 
        If Me.txtNumofAllowancesState.Enabled = True And Me.txtNumofAllowancesState.Text = "" Then
            ErrorProvider1.SetError(Me.txtNumofAllowancesState, "Must enter " & lblNumofAllowancesState.Text)
            blnTaxSettings = True
        End If

        'Number of allowance State1
        If Me.txtNumofAllowancesState1.Enabled = True And Me.txtNumofAllowancesState1.Text = "" Then
            ErrorProvider1.SetError(Me.txtNumofAllowancesState1, "Must enter " & lblNumofAllowancesState1.Text)
            blnTaxSettings = True
        End If
        'Percentage of federal for state
        If Me.txtStateTaxPctFedTax.Enabled = True And Me.txtStateTaxPctFedTax.Text = "" Then
            ErrorProvider1.SetError(Me.txtStateTaxPctFedTax, "Must enter state tax as a percent of federal tax.")
            blnTaxSettings = True
        End If

        ' One summary message is shown. The first tab is selected when it has any error, even if
        ' the tax tab has errors too; otherwise the tax tab is shown.
        If blnPayAndDeductions = True Then
            Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(0)
            MsgBox("There are input errors on this form. Please correct all marked items.")
        ElseIf blnTaxSettings Then
            Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            MsgBox("There are input errors on this form. Please correct all marked items.")
        Else
            Return True
        End If
        ValidData = False
    End Function
    ''' <summary>
    ''' Validates, then saves mdtReadDB through mstrQuery, and returns True only after both succeed.
    ''' In edit mode the saved employee's data is then copied into TempWageData. In add mode the
    ''' staging row is saved before the duplicate-SSN check. A duplicate still returns False, which
    ''' keeps btnHome_Click from copying the row into Employee and keeps the form open. When
    ''' ValidData fails, nothing is saved and the function returns False.
    ''' </summary>
    Protected Function ValidateAndSaveData() As Boolean
        If ValidData() Then


            dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
            If Not mblnAdd Then
                'update tempwagedata  with any employee changes
                Dim strSSN As String = mdtReadDB.Rows(bmb.Position)("SSN")
                UpdateTempWageWithEmployeeData(strSSN)
            End If

            If mblnAdd Then
                If SSNExist(txtSSN.Text) Then
                    Dim strMessage As String = "An employee with the Social Security number (" & txtSSN.Text & ") already exists in the database"
                    strMessage = strMessage & ControlChars.CrLf & "Please verify the Social Security number is correct."
                    MsgBox(strMessage)
                    Return False
                End If
            End If
            ' Only a complete save clears Cancel and the dirty flag.
            btnCancel.Enabled = False
            mblnSaveData = False 'indicates no changes have been made
            Return True
        End If
    End Function

    ''' <summary>
    ''' Appends every TempEmployee row to Employee with a column-for-column SELECT *, so the two
    ''' tables need the same column layout. AddEmployee leaves exactly one row in TempEmployee.
    ''' </summary>
    Private Sub InsertTempEmployeeIntoEmployeeTable()
        If mblnAdd Then
            Dim strQuery As String
            strQuery = "INSERT INTO Employee SELECT * FROM TempEmployee "
            DBHelper.DBExecuteNonQuery(strQuery, mstrCnnPayroll)
        End If
    End Sub
#End Region

#Region "Key Enter Events"
    ''' <summary>
    ''' Enter moves focus to the next control in tab order, as Tab would. Marking the key handled
    ''' stops the text box from acting on it. Keys.Enter is 13, the same as the Asc value of the
    ''' carriage return that KeyPress delivers.
    ''' </summary>
    Private Sub txtLname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLname.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtFname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFName.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtMInit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMInit.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtSSN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSSN.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtCity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCity.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtState.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtZipcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZipCode.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtDOB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDOB.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtHire_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHire.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub chkEmpTerminated_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkEmpTerminated.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter from the termination date goes to whichever pay field is enabled: annual salary for
    ''' salaried staff, the hourly rate otherwise.
    ''' </summary>
    Private Sub txtTermination_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTermination.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            If txtSalaryAnnual.Enabled = True Then
                txtSalaryAnnual.Focus()
            Else
                txtPayHourly.Focus()
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtSalaryAnnual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalaryAnnual.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtPayHourly_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayHourly.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on only while the next deduction input is visible. When it is hidden there is
    ''' nothing more to fill on the first tab, so the tax tab is opened instead. Each deduction box
    ''' below follows the same rule for the box after it.
    ''' </summary>
    Private Sub txtOTMultiplier_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOTMultiplier.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            If txtUD1Input.Visible Then
                Me.ProcessTabKey(True)
            Else
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD1Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD1Input.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            If txtUD2Input.Visible Then
                Me.ProcessTabKey(True)
            Else
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD2Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD2Input.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            If txtUD3Input.Visible Then
                Me.ProcessTabKey(True)
            Else
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD3Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD3Input.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            If txtUD4Input.Visible Then
                Me.ProcessTabKey(True)
            Else
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD4Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD4Input.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            If txtUD5Input.Visible Then
                Me.ProcessTabKey(True)
            Else
                Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtUD5Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD5Input.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            ' The last deduction input always opens the tax tab.
            Me.TabControl1.SelectedTab = Me.TabControl1.TabPages.Item(1)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The tax-tab fields all move forward on Enter the same way the first-tab text boxes do.
    ''' </summary>
    Private Sub cboMaritalStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMaritalStatus.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtNumOfAllowances_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumOfAllowances.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtFedIncomeTaxAdditional_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFedIncomeTaxAdditional.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboEmploymentState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEmploymentState.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboEmploymentCounty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEmploymentCounty.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboResidentStatusState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboResidentStatusState.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboMaritalStatusState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMaritalStatusState.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtNumofAllowancesState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumofAllowancesState.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtNumofAllowancesState1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumofAllowancesState1.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtStateTaxPctFedTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateTaxPctFedTax.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtStateIncomeTaxAdditional_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateIncomeTaxAdditional.KeyPress
        Dim retKeyVal As Integer = Asc(e.KeyChar)
        If retKeyVal = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
#End Region


End Class
