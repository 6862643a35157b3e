Public Class frmCompany
    Inherits System.Windows.Forms.Form

    'Declare module level variables

    Private mstrQuery As String               'holds sql string
    Private mstrCnnPayroll As String          'holds connection string to Payroll
    Private mstrCnnTaxtable As String         'holds connection string to TaxTable
    ''' <summary>
    ''' Holds the single Company row. Its Original versions are the baseline for the change check in
    ''' ColumnChanged.
    ''' </summary>
    Dim mdtReadDB As New DataTable            'Holds query results w/o modifications
    Private dbh As New DBHelper
    Private blnLoading As Boolean
    Dim mblnInputError As Boolean
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase
    Private WithEvents bmb1 As System.Windows.Forms.BindingManagerBase

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        mstrCnnPayroll = dbh.strCnnPayroll
        mstrCnnTaxtable = dbh.strCnnTaxtable

        ' The handler is attached once, to this DataTable instance. initilizeBinding clears the
        ' table rather than replacing it, so the handler and the bindings stay attached.
        AddHandler mdtReadDB.ColumnChanged, AddressOf Me.ColumnChanged
    End Sub

#Region "Form Functions"

    ''' <summary>
    ''' blnLoading stays True for the whole load. Selecting radio buttons and binding values write
    ''' to row 0 and raise ColumnChanged, and the flag keeps those writes from enabling Save and
    ''' Cancel.
    ''' </summary>
    Private Sub frmCompany_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        blnLoading = True
        ' This runs before binding so that Company holds a row with ID 1.
        ' SavePayrollSettingsToDataTable writes Rows(0) and CancelRowUpdate indexes by
        ' bmb.Position, and neither checks for an empty table.
        CompanyTableSetup()
        Call initilizeBinding()
        txtCompany.Select()
        blnLoading = False
    End Sub

    ''' <summary>
    ''' Perform initial data binding
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub initilizeBinding()
        Dim dt As New DataTable                         'datatable for states combobox

        Try
            mstrQuery = "Select * from Company"
            ' Clear empties the same table object instead of creating a new one, so the
            ' ColumnChanged handler is kept.
            mdtReadDB.Clear()
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)
            dt = dbh.GetStatesTable(mstrCnnTaxtable)  'populate cbo state data from OLEDB

            'Data bind comboboxes
            With cboState
                ' DisplayMember and ValueMember are set before DataSource so the list is bound
                ' once with the right columns.
                .DisplayMember = "StateName"
                .ValueMember = "StateAbbr"
                .DataSource = dt
            End With

            bmb = Me.BindingContext(mdtReadDB)
            ' cboState and the two description boxes share this currency manager for the states
            ' table. Choosing a state moves its position, so the unemployment rate and wage limit
            ' guidelines follow the selected state.
            bmb1 = Me.BindingContext(dt)

            'Clear databindings
            txtCompany.DataBindings.Clear()
            txtTradeName.DataBindings.Clear()
            txtEmployerID.DataBindings.Clear()
            txtStateID.DataBindings.Clear()
            txtLocalID.DataBindings.Clear()
            txtAddress.DataBindings.Clear()
            txtCity.DataBindings.Clear()
            txtZipCode.DataBindings.Clear()
            txtPhone.DataBindings.Clear()
            txtStateUnempTaxRate.DataBindings.Clear()
            txtStateUnempWageLimit.DataBindings.Clear()
            txtPayPeriodDesc.DataBindings.Clear()
            txtPayPeriodInfo.DataBindings.Clear()
            cboState.DataBindings.Clear()
            txtStateUnempTaxRateDesc.DataBindings.Clear()
            txtStateUnempWageLimitDesc.DataBindings.Clear()

            'suspend binding
            bmb.SuspendBinding()
            bmb1.SuspendBinding()

            'Setup databindings
            txtCompany.DataBindings.Add("text", mdtReadDB, "EmployerName")
            txtTradeName.DataBindings.Add("text", mdtReadDB, "TradeName")
            txtEmployerID.DataBindings.Add("text", mdtReadDB, "EmployerID")
            txtStateID.DataBindings.Add("text", mdtReadDB, "StateID")
            txtLocalID.DataBindings.Add("text", mdtReadDB, "LocalID")
            txtAddress.DataBindings.Add("text", mdtReadDB, "Address")
            txtCity.DataBindings.Add("text", mdtReadDB, "City")
            txtZipCode.DataBindings.Add("text", mdtReadDB, "Zipcode")
            txtPhone.DataBindings.Add("text", mdtReadDB, "Phone")
            txtStateUnempTaxRate.DataBindings.Add("text", mdtReadDB, "StateUnempTaxRate")
            txtStateUnempWageLimit.DataBindings.Add("text", mdtReadDB, "stateunempwagelimit")
            txtPayPeriodDesc.DataBindings.Add("text", mdtReadDB, "PayPeriodDesc")
            txtPayPeriodInfo.DataBindings.Add("text", mdtReadDB, "PayPeriodInfo")
            ' SelectedValue maps to StateAbbr, so the Company State column holds the abbreviation,
            ' not the state name.
            cboState.DataBindings.Add("SelectedValue", mdtReadDB, "State")
            txtStateUnempTaxRateDesc.DataBindings.Add("text", dt, "UnEmpRateDesc")
            txtStateUnempWageLimitDesc.DataBindings.Add("text", dt, "UnEmpTaxableWageLimit")

            'resume binding
            bmb.ResumeBinding()
            bmb1.ResumeBinding()

            'set up pay period settings
            LoadPayrollPeriod()
            DisplayPayPeriodSettings()

            ' This must come after LoadPayrollPeriod. Setting txtLastBiweekly.Text there raises
            ' TextChanged, which enables Save whatever blnLoading says.
            btnSave.Enabled = False
            btnCancel.Enabled = False

        Catch
            ' Any failure while reading or binding closes the form rather than leaving it partly
            ' bound.
            Me.Close()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Handle closing event.  Validate data, prompt user and/or save data
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmCompany_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing with pending changes runs the same save prompt as the Home button, and goes on
        ' once the changes are saved or dropped there.
        If btnSave.Enabled Then
            btnHome_Click(sender, e)
            e.Cancel = btnSave.Enabled
        End If
    End Sub

    ''' <summary>
    ''' Handle click event for cancel button
    ''' </summary>
    ''' <remarks>Cancel changes in current row</remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        CancelRowUpdate()
    End Sub

    ''' <summary>
    ''' Handle click event for home button
    ''' </summary>
    ''' <remarks>If user elects to discard changes, delete current record.  
    ''' Prompt user to save record if changes have been made.</remarks>
    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Dim intUserResponse As Integer

        'if an input exist skip on closing event handler
        If mblnInputError Then Exit Sub

        'changes to the current row are pending.  Prompt user to save
        If btnSave.Enabled Then
            intUserResponse = MsgBox("Would you like to save your changes?", MsgBoxStyle.YesNoCancel)
        Else
            Me.Close()
            Exit Sub
        End If

        ' Yes closes only when validation and the save both succeed. Otherwise the form stays open
        ' with the error markers shown.
        If intUserResponse = MsgBoxResult.Yes Then                    'save edits - close form
            If ValidateAndSaveData() Then Me.Close()
        ElseIf intUserResponse = MsgBoxResult.No Then
            'discard edits - close form
            CancelRowUpdate()
            Me.Close()
        Else
            ' Cancel leaves the form open with the edits intact.
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Handle save button click
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ValidateAndSaveData()
    End Sub

    ''' <summary>
    ''' Handle click event for menu item
    ''' </summary>
    ''' <remarks>Show setup menu option</remarks>
    Private Sub mnuWages_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWages.Click
        BtnSetupWage_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Handle click event for menu item
    ''' </summary>
    ''' <remarks>Show setup menu option</remarks>
    Private Sub mnuDeductions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeductions.Click
        BtnSetupDeduct_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Handle click event for menu item
    ''' </summary>
    ''' <remarks>Show main menu option</remarks>
    Private Sub mnuBacktoMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBacktoMain.Click
        btnHome_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Handle click event for daily payroll period radio button
    ''' </summary>
    ''' <remarks>Show daily setup menu option</remarks>
    Private Sub optDaily_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optDaily.CheckedChanged
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handle click event for weekly payroll period radio button
    ''' </summary>
    ''' <remarks>Show weekly setup menu option</remarks>
    Private Sub optWeekly_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWeekly.CheckedChanged
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handle click event for biweekly payroll period radio button
    ''' </summary>
    ''' <remarks>Show bi-weekly setup menu option</remarks>
    Private Sub optBiWeekly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBiWeekly.CheckedChanged
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handle click event for semi-monthy payroll period radio button
    ''' </summary>
    ''' <remarks>Show semimonthly setup menu option</remarks>
    Private Sub optSemimonthly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSemimonthly.CheckedChanged
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handle click event for monthly payroll period radio button
    ''' </summary>
    ''' <remarks>Show monthly setup menu option</remarks>
    Private Sub optMonthly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optMonthly.CheckedChanged
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handle click event for cbo week day
    ''' </summary>
    ''' <remarks>Store data in datatable to bind later</remarks>
    Private Sub cboWeekDay_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboWeekDay.SelectedIndexChanged
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handles click event for biweekly payperiod info
    ''' </summary>
    ''' <remarks>Set flag</remarks>
    Private Sub txtLastBiweekly_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastBiweekly.Leave
        DisplayPayPeriodSettings()
        SavePayrollSettingsToDataTable()
    End Sub

    ''' <summary>
    ''' Handles click event for biweekly payperiod info
    ''' </summary>
    ''' <remarks>Set flag</remarks>
    Private Sub txtLastBiweekly_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastBiweekly.TextChanged
        ' Save is enabled as soon as the date text changes, before Leave copies it into the row.
        ' Cancel is not enabled here.
        btnSave.Enabled = True
    End Sub

#End Region

#Region "General Functions"

    ''' <summary>
    ''' Handle click event for wage setup menu and toolbar buttons
    ''' </summary>
    ''' <remarks>show update wage form</remarks>
    Private Sub BtnSetupWage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetupWage.Click
        Dim objWageSetup As frmSetupWageItem
        objWageSetup = New frmSetupWageItem
        objWageSetup.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handle click menu for deduction setup menu and toolbar buttons
    ''' </summary>
    ''' <remarks>show update deduction form </remarks>
    Private Sub BtnSetupDeduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSetupDeduct.Click
        Dim objDeductSetup As frmSetupDeductItem
        objDeductSetup = New frmSetupDeductItem
        objDeductSetup.ShowDialog()
    End Sub

#End Region

#Region "Datagrid Functions"

    ''' <summary>
    ''' Updates the last biweekly date text field from datetimepicker
    ''' </summary>
    Private Sub dtpLastBiweekly_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dtpLastBiweekly.ValueChanged
        ' Picking a date writes it as a short date string in the current culture. That text is
        ' what PayPeriodInfo stores and what IsDate checks in ValidData.
        dtpLastBiweekly.Checked = True
        txtLastBiweekly.Text = dtpLastBiweekly.Value.ToShortDateString
    End Sub

    ''' <summary>
    ''' Handle leave event for company state unemployment income tax rate
    ''' </summary>
    ''' <remarks>Perfom validation and set error flag if incorrect input</remarks>
    Private Sub txtStateUnempTaxRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateUnempTaxRate.Leave
        mblnInputError = False
        ErrorProvider1.SetError(txtStateUnempTaxRate, "")  'clear error

        If Not IsNumeric(txtStateUnempTaxRate.Text) Then
            'Display error and set focus
            ErrorProvider1.SetError(txtStateUnempTaxRate, "Must enter a numeric value.")
            mblnInputError = True
            txtStateUnempTaxRate.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Handle leave event for state unemployment reportable wage limit
    ''' </summary>
    ''' <remarks>Verify valid numeric input and set error flag</remarks>
    Private Sub txtStateUnempWageLimit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateUnempWageLimit.Leave
        mblnInputError = False
        ErrorProvider1.SetError(txtStateUnempWageLimit, "")  'clear error

        If Not IsNumeric(txtStateUnempWageLimit.Text) Then
            'Display error message and set focus
            ErrorProvider1.SetError(txtStateUnempWageLimit, "Must enter a numeric value.")
            mblnInputError = True
            txtStateUnempWageLimit.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Perform cancel process on current row and disable save and cancel buttons
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub CancelRowUpdate()
        ' RejectChanges restores the bound columns of the current row, which is row 0 since
        ' Company holds one row.
        mdtReadDB.Rows(bmb.Position).RejectChanges()
        ' The period options are not bound, so they are set again from the stored period.
        LoadPayrollPeriod()
        btnSave.Enabled = False
        btnCancel.Enabled = False
    End Sub

#End Region

#Region "Database Functions"

    ''' <summary>
    ''' Get data and set first row in Company table of Payroll database
    ''' </summary>
    ''' <remarks>Only one row should exist per table
    '''  Should be called as one of the first things performed </remarks>
    Private Sub CompanyTableSetup()
        Dim strSQL As String                                 'database query string
        Dim dtblTemp As New DataTable                        'data table for records 

        Try
            dtblTemp = dbh.GetCompanyTable(dbh.strCnnPayroll)
            With dtblTemp
                If .Rows.Count < 1 Then                              'No records exist, insert one record
                    strSQL = "Delete * from Company"
                    DBHelper.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
                    strSQL = "INSERT INTO Company (ID) VALUES (1)"
                    DBHelper.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
                ' Only the first row is checked. If its ID is not 1, every Company row is deleted
                ' and replaced by an empty row with ID 1, so the stored employer details are lost.
                ' Extra rows after a first row with ID 1 are left as they are.
                ElseIf .Rows(0)("ID") <> 1 Then                      'Should replace current recd in table 
                    strSQL = "Delete * from Company"
                    DBHelper.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
                    strSQL = "INSERT INTO Company (ID) VALUES (1)"
                    DBHelper.DBExecuteNonQuery(strSQL, mstrCnnPayroll)
                End If
            End With
        Catch
            ' A failure here only shows this message. The load continues, and a later failure in
            ' initilizeBinding closes the form.
            MsgBox("There is a problem with the Company data")
        End Try

    End Sub

    ''' <summary>
    ''' Handle change in datatable. Update flags
    ''' </summary>
    ''' <remarks>Only update flags if there has been an actual change</remarks>
    Protected Sub ColumnChanged(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        ' Marks the form dirty only when the proposed value differs from the row's Original
        ' version, so retyping the loaded value does not enable Save. Both sides are compared as
        ' strings, so 5 and "5" count as equal. This needs a row that has an Original version, as
        ' rows read from the database do.
        If e.ProposedValue.ToString <> e.Row(e.Column, DataRowVersion.Original).ToString Then
            ' EndEdit commits the pending edit so the row holds the proposed value as its current
            ' version.
            e.Row.EndEdit()
            If Not blnLoading Then
                btnSave.Enabled = True
                btnCancel.Enabled = True
            End If
        End If
    End Sub

#End Region

#Region "Payroll Period Functions "

    ''' <summary>
    ''' Enable and disable features based on user selection
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DisplayPayPeriodSettings()
        ' Everything is hidden first, then only the controls for the checked period are shown.
        ' Daily, Semimonthly and Monthly need no extra input.
        cboWeekDay.Visible = False
        lblweekday.Visible = False
        lblLastBiweekly.Visible = False  'Label
        txtLastBiweekly.Visible = False  'Display last payroll date in text format
        dtpLastBiweekly.Visible = False  'use calendar to choose last payroll date

        If optDaily.Checked Then
            ' nothing needs to be here
        End If
        If optWeekly.Checked Then
            cboWeekDay.Visible = True  'Display weekday combobox 
            lblweekday.Visible = True   'set label
        End If
        If optBiWeekly.Checked Then
            lblLastBiweekly.Visible = True  'Label
            txtLastBiweekly.Visible = True  'Display last payroll date in text format
            dtpLastBiweekly.Visible = True  'user calendar to pick last payroll date
        End If
        If optSemimonthly.Checked Then
            ' nothing needs to be here
        End If
        If optMonthly.Checked Then
            ' nothing needs to be here
        End If
    End Sub

    ''' <summary>
    ''' Loads the periodic payroll settings from DB into form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadPayrollPeriod()
        Dim dtblPayrollPeriod As New DataTable  'datatable containing payroll period
        Dim strPayPeriodDesc As String  'contains selected pay period text
        Dim strSQL As String 'sql query string

        ' This reads Company into a separate table, so the option buttons are set from the stored
        ' values, not from the bound copy.
        strSQL = "SELECT * FROM  Company "

        'Read data from database into DataTable object
        dbh.GetTable(dtblPayrollPeriod, strSQL, mstrCnnPayroll)

        'Set initial values
        If dtblPayrollPeriod.Rows.Count > 0 Then

            strPayPeriodDesc = dtblPayrollPeriod.Rows(0)("PayPeriodDesc").ToString

            ' These strings must match exactly the ones SavePayrollSettingsToDataTable writes. An
            ' empty or unknown value leaves no option checked, and ValidData then reports a
            ' missing period. Checked is set before Select, which checks an option on Windows but,
            ' under Mono, only while no other option is checked (as after a Cancel).
            Select Case strPayPeriodDesc

                Case "Daily"
                    optDaily.Checked = True
                    optDaily.Select()

                Case "Weekly"
                    optWeekly.Checked = True
                    optWeekly.Select()
                    ' Selects the stored weekday only if it equals one of the combo items.
                    ' Otherwise cboWeekDay.Text is empty and validation flags it.
                    cboWeekDay.SelectedItem = dtblPayrollPeriod.Rows(0)("PayPeriodInfo")

                Case "Biweekly"
                    optBiWeekly.Checked = True
                    optBiWeekly.Select()
                    ' Assigning the text raises TextChanged, which enables Save.
                    txtLastBiweekly.Text = dtblPayrollPeriod.Rows(0)("PayPeriodInfo")

                Case "Semimonthly"
                    optSemimonthly.Checked = True
                    optSemimonthly.Select()

                Case "Monthly"
                    optMonthly.Checked = True
                    optMonthly.Select()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Saves the payperiod frequency information/settings to the company datatable
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SavePayrollSettingsToDataTable()
        'Save the pay period settings
        If optDaily.Checked Then
            ' Every period except Weekly and Biweekly clears PayPeriodInfo, so a stale weekday or
            ' date is not kept. Switching options raises CheckedChanged on both buttons, so this
            ' runs twice with the same result.
            mdtReadDB.Rows(0)("PayPeriodDesc") = "Daily"
            mdtReadDB.Rows(0)("PayPeriodInfo") = ""
        End If
        If optWeekly.Checked Then
            mdtReadDB.Rows(0)("PayPeriodDesc") = "Weekly"
            mdtReadDB.Rows(0)("PayPeriodInfo") = cboWeekDay.Text
        End If
        If optBiWeekly.Checked Then
            mdtReadDB.Rows(0)("PayPeriodDesc") = "Biweekly"
            mdtReadDB.Rows(0)("PayPeriodInfo") = txtLastBiweekly.Text
        End If
        If optSemimonthly.Checked Then
            mdtReadDB.Rows(0)("PayPeriodDesc") = "Semimonthly"
            mdtReadDB.Rows(0)("PayPeriodInfo") = ""
        End If
        If optMonthly.Checked Then
            mdtReadDB.Rows(0)("PayPeriodDesc") = "Monthly"
            mdtReadDB.Rows(0)("PayPeriodInfo") = ""
        End If

    End Sub

#End Region

#Region "Validation & Save Functions"

    ''' <summary>
    ''' Validate data and save changes if all data is valid
    ''' </summary>
    ''' <returns>True if there is no invalid data and changes have been made</returns>
    ''' <remarks></remarks>
    Protected Function ValidateAndSaveData() As Boolean
        'if changes have been made to this form
        If btnSave.Enabled Then

            'validate change
            If ValidData() Then

                'if validation is completed and change made, save data
                SavePayrollSettingsToDataTable()
                ' mstrQuery is still the Company select set in initilizeBinding. It is passed as
                ' the query the save is based on.
                dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)

                'reset state variables
                btnSave.Enabled = False
                btnCancel.Enabled = False

                'store success
                ValidateAndSaveData = True

            Else
                'errors exist on form
                'False return value-it is defined by data type 
            End If
        Else
            'success - no changes were pending or errors 
            Return True
        End If
    End Function

    ''' <summary>
    ''' Validate contents of each field on the form
    ''' </summary>
    ''' <returns>False if any errors are detected</returns>
    ''' <remarks></remarks>
    Protected Function ValidData() As Boolean
        Dim bError As Boolean = False           'set error flag to false
        Dim intResponse As Integer              'msgbox result

        'clear any old errors
        ErrorProvider1.SetError(txtStateUnempTaxRate, "")
        ErrorProvider1.SetError(txtStateUnempWageLimit, "")
        ErrorProvider1.SetError(txtCompany, "")
        ErrorProvider1.SetError(cboWeekDay, "")
        ErrorProvider1.SetError(dtpLastBiweekly, "")
        ErrorProvider1.SetError(grpPayPeriod, "")

        'make sure state unem tax rate is numeric
        If Not IsNumeric(txtStateUnempTaxRate.Text) Then
            'display error
            ErrorProvider1.SetError(txtStateUnempTaxRate, "Must enter a numeric value.")
            bError = True
        ElseIf CDbl(txtStateUnempTaxRate.Text) <= 0 Then
            'if number entered and is negative or zero prompt UI
            intResponse = MsgBox("State Unemployment Tax Rate field  typically has a value greater than zero (see guidelines below field)." & ControlChars.NewLine & _
            "Would you like to edit this value?", MsgBoxStyle.YesNo)
            ' Yes returns False at once. The remaining checks are skipped and no error summary is
            ' shown. No accepts a zero or negative rate, for example "0" or "-1.5".
            If intResponse = MsgBoxResult.Yes Then
                'set focus to this box and load new data row
                txtStateUnempTaxRate.Focus()
                Return False    'to allow some updates
            End If
        End If

        'make sure unempwage limit is numeric
        If Not IsNumeric(txtStateUnempWageLimit.Text) Then
            'display error
            ErrorProvider1.SetError(txtStateUnempWageLimit, "Must enter a numeric value.")
            bError = True
        ElseIf CDbl(txtStateUnempWageLimit.Text) <= 0 Then
            'if number entered and is negative or zero prompt UI
            intResponse = MsgBox("State Unemployment Wage Limit field  typically has a value greater than zero (see guidelines below field)." & ControlChars.NewLine & _
            "Would you like to edit this value?", MsgBoxStyle.YesNo)
            ' Same rule as the tax rate: Yes stops validation here, No keeps the zero or negative
            ' limit.
            If intResponse = MsgBoxResult.Yes Then
                'set focus to this box and load new data row
                txtStateUnempWageLimit.Focus()
                Return False    'to allow some updates
            End If
        End If

        'make sure company name is not blank
        If txtCompany.Text = "" Then
            ErrorProvider1.SetError(txtCompany, "Must enter a company name.")
            bError = True
        End If

        'check for validity of cbo weekday selected
        If optWeekly.Checked Then
            If cboWeekDay.Text = "" Then
                ErrorProvider1.SetError(cboWeekDay, "Must select a payroll weekday.")
                bError = True
            End If
        End If

        'Check for date validity in lastbiweekly date
        If optBiWeekly.Checked Then
            If Not IsDate(txtLastBiweekly.Text) Then
                ErrorProvider1.SetError(dtpLastBiweekly, "Must enter a last payroll date.")
                bError = True
            End If
        End If

        'Check to see if user selected a payroll period
        If Not (optDaily.Checked Or optBiWeekly.Checked Or optWeekly.Checked _
                         Or optSemimonthly.Checked Or optMonthly.Checked) Then
            If Not IsDate(txtLastBiweekly.Text) Then
                ErrorProvider1.SetError(grpPayPeriod, "Must select a payroll period .")
                bError = True
            End If
        End If

        If bError Then
            'display error message
            MsgBox("There are input errors on this form. Please correct all marked items.")
            Return False
        Else
            Return True
        End If

    End Function

#End Region

#Region "Form Input Control Functions - Enter key"

    ''' <summary>
    ''' Handle press of enter key and move to the next field
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtCompany_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCompany.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)

        ' Keys.Enter is 13, the carriage return that Enter produces. Handled stops it from
        ' reaching the control, and ProcessTabKey(True) moves forward in tab order.
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Handle press of enter key and move to the next field
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtTradeName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTradeName.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtStateID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateID.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtEmployerID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmployerID.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtLocalID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocalID.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtCity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCity.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtZipCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZipCode.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            ' Enter on Phone goes to whichever pay-period field is visible, and to the tax rate
            ' when neither is.
            If txtLastBiweekly.Visible Then
                txtLastBiweekly.Focus()
            ElseIf cboWeekDay.Visible Then
                cboWeekDay.Focus()
            Else
                txtStateUnempTaxRate.Focus()
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub txtLastBiweekly_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastBiweekly.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtStateUnempTaxRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateUnempTaxRate.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtStateUnempWageLimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateUnempWageLimit.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            ' Enter on the wage limit goes to Save when changes are pending, otherwise to Home.
            If btnSave.Enabled Then
                btnSave.Focus()
            Else
                btnHome.Focus()
            End If
            e.Handled = True
        End If
    End Sub
    Private Sub cboState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboState.KeyPress
        Dim intKeyAscii As Integer
        intKeyAscii = Asc(e.KeyChar)
        If intKeyAscii = Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
#End Region

End Class
