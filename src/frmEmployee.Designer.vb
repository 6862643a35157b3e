Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents lblDOB As System.Windows.Forms.Label
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents lblMInit As System.Windows.Forms.Label
    Friend WithEvents txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents lblFname As System.Windows.Forms.Label
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents lblLname As System.Windows.Forms.Label
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents lblUD5 As System.Windows.Forms.Label
    Friend WithEvents txtUD5Input As System.Windows.Forms.TextBox
    Friend WithEvents lblUD4 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtUD4Input As System.Windows.Forms.TextBox
    Friend WithEvents lblUD3 As System.Windows.Forms.Label
    Friend WithEvents txtUD3Input As System.Windows.Forms.TextBox
    Friend WithEvents lblUD2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUD2Input As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUD1 As System.Windows.Forms.Label
    Friend WithEvents txtUD1Input As System.Windows.Forms.TextBox
    Friend WithEvents lblTermination As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTermination As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblHire As System.Windows.Forms.Label
    Friend WithEvents txtHire As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents txtNumOfAllowances As System.Windows.Forms.TextBox
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents mnuSetup As System.Windows.Forms.MenuItem
    Friend WithEvents txtFedIncomeTaxAdditional As System.Windows.Forms.TextBox
    Friend WithEvents lblMaritalStatus As System.Windows.Forms.Label
    Friend WithEvents cboMaritalStatus As System.Windows.Forms.ComboBox
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents lblAdditionaltax As System.Windows.Forms.Label
    Friend WithEvents mnuBacktoMain As System.Windows.Forms.MenuItem
    Friend WithEvents lblFedAllowances As System.Windows.Forms.Label
    Friend WithEvents cboEmploymentCounty As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmpCounty As System.Windows.Forms.Label
    Friend WithEvents cboResidentStatusState As System.Windows.Forms.ComboBox
    Friend WithEvents cboEmploymentState As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmpState As System.Windows.Forms.Label
    Friend WithEvents cboMaritalStatusState As System.Windows.Forms.ComboBox
    Friend WithEvents lblMaritalStatusState As System.Windows.Forms.Label
    Friend WithEvents lblResidentStatusState As System.Windows.Forms.Label
    Friend WithEvents lblNumofAllowancesState As System.Windows.Forms.Label
    Friend WithEvents txtNumofAllowancesState As System.Windows.Forms.TextBox
    Friend WithEvents lblNumofAllowancesState1 As System.Windows.Forms.Label
    Friend WithEvents txtNumofAllowancesState1 As System.Windows.Forms.TextBox
    Friend WithEvents txtStateIncomeTaxAdditional As System.Windows.Forms.TextBox
    Friend WithEvents lblStateTaxPctFedTax As System.Windows.Forms.Label
    Friend WithEvents txtStateTaxPctFedTax As System.Windows.Forms.TextBox
    Friend WithEvents lblStateIncomeTaxAdditional As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFedIncomeTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkFedUnempTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkStateUnempTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkStateIncomeTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkMedicareTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkSocialSecurityTax As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmpTerminated As System.Windows.Forms.CheckBox
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents grpEmployeeStatus As System.Windows.Forms.GroupBox
    Friend WithEvents grpRates As System.Windows.Forms.GroupBox
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents btnManualPayroll As System.Windows.Forms.Button
    Friend WithEvents grpControls As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents grpManual As System.Windows.Forms.GroupBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents mnuAddEmployee As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddManualdata As System.Windows.Forms.MenuItem
    Friend WithEvents grpEmployee As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblSelectEmployee As System.Windows.Forms.Label
    Friend WithEvents lblUD1Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD2Symbol As System.Windows.Forms.Label
    Friend WithEvents cboEmployeeSelect As System.Windows.Forms.ComboBox
    Friend WithEvents lblUD3Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD4Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD5Symbol As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents grpUDInputs As System.Windows.Forms.GroupBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblSelectEmployee = New System.Windows.Forms.Label
        Me.cboEmployeeSelect = New System.Windows.Forms.ComboBox
        Me.grpEmployee = New System.Windows.Forms.GroupBox
        Me.lblLname = New System.Windows.Forms.Label
        Me.txtLname = New System.Windows.Forms.TextBox
        Me.lblFname = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.lblMInit = New System.Windows.Forms.Label
        Me.txtMInit = New System.Windows.Forms.TextBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblState = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.lblDOB = New System.Windows.Forms.Label
        Me.txtDOB = New System.Windows.Forms.TextBox
        Me.grpEmployeeStatus = New System.Windows.Forms.GroupBox
        Me.lblHire = New System.Windows.Forms.Label
        Me.txtHire = New System.Windows.Forms.TextBox
        Me.chkEmpTerminated = New System.Windows.Forms.CheckBox
        Me.lblTermination = New System.Windows.Forms.Label
        Me.txtTermination = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpRates = New System.Windows.Forms.GroupBox
        Me.chkSalary = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPayHourly = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox
        Me.grpUDInputs = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblUD1 = New System.Windows.Forms.Label
        Me.txtUD1Input = New System.Windows.Forms.TextBox
        Me.lblUD1Symbol = New System.Windows.Forms.Label
        Me.lblUD2 = New System.Windows.Forms.Label
        Me.txtUD2Input = New System.Windows.Forms.TextBox
        Me.lblUD2Symbol = New System.Windows.Forms.Label
        Me.lblUD3 = New System.Windows.Forms.Label
        Me.txtUD3Input = New System.Windows.Forms.TextBox
        Me.lblUD3Symbol = New System.Windows.Forms.Label
        Me.lblUD4 = New System.Windows.Forms.Label
        Me.txtUD4Input = New System.Windows.Forms.TextBox
        Me.lblUD4Symbol = New System.Windows.Forms.Label
        Me.lblUD5 = New System.Windows.Forms.Label
        Me.txtUD5Input = New System.Windows.Forms.TextBox
        Me.lblUD5Symbol = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblMaritalStatus = New System.Windows.Forms.Label
        Me.cboMaritalStatus = New System.Windows.Forms.ComboBox
        Me.lblFedAllowances = New System.Windows.Forms.Label
        Me.txtNumOfAllowances = New System.Windows.Forms.TextBox
        Me.lblAdditionaltax = New System.Windows.Forms.Label
        Me.txtFedIncomeTaxAdditional = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblEmpState = New System.Windows.Forms.Label
        Me.cboEmploymentState = New System.Windows.Forms.ComboBox
        Me.lblEmpCounty = New System.Windows.Forms.Label
        Me.cboEmploymentCounty = New System.Windows.Forms.ComboBox
        Me.lblMaritalStatusState = New System.Windows.Forms.Label
        Me.cboMaritalStatusState = New System.Windows.Forms.ComboBox
        Me.lblResidentStatusState = New System.Windows.Forms.Label
        Me.cboResidentStatusState = New System.Windows.Forms.ComboBox
        Me.lblNumofAllowancesState = New System.Windows.Forms.Label
        Me.txtNumofAllowancesState = New System.Windows.Forms.TextBox
        Me.lblNumofAllowancesState1 = New System.Windows.Forms.Label
        Me.txtNumofAllowancesState1 = New System.Windows.Forms.TextBox
        Me.lblStateTaxPctFedTax = New System.Windows.Forms.Label
        Me.txtStateTaxPctFedTax = New System.Windows.Forms.TextBox
        Me.lblStateIncomeTaxAdditional = New System.Windows.Forms.Label
        Me.txtStateIncomeTaxAdditional = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkFedIncomeTax = New System.Windows.Forms.CheckBox
        Me.chkFedUnempTax = New System.Windows.Forms.CheckBox
        Me.chkStateIncomeTax = New System.Windows.Forms.CheckBox
        Me.chkStateUnempTax = New System.Windows.Forms.CheckBox
        Me.chkSocialSecurityTax = New System.Windows.Forms.CheckBox
        Me.chkMedicareTax = New System.Windows.Forms.CheckBox
        Me.grpManual = New System.Windows.Forms.GroupBox
        Me.btnManualPayroll = New System.Windows.Forms.Button
        Me.grpControls = New System.Windows.Forms.GroupBox
        Me.btnFirst = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.lblRecord = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnHome = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuBacktoMain = New System.Windows.Forms.MenuItem
        Me.mnuSetup = New System.Windows.Forms.MenuItem
        Me.mnuAddEmployee = New System.Windows.Forms.MenuItem
        Me.mnuAddManualdata = New System.Windows.Forms.MenuItem
        Me.grpEmployee.SuspendLayout()
        Me.grpEmployeeStatus.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpRates.SuspendLayout()
        Me.grpUDInputs.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.grpManual.SuspendLayout()
        Me.grpControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(24, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 48)
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.Point(152, 10)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(272, 48)
        Me.lblTitle.TabIndex = 21
        Me.lblTitle.Text = "Employee"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelectEmployee
        '
        Me.lblSelectEmployee.Location = New System.Drawing.Point(440, 12)
        Me.lblSelectEmployee.Name = "lblSelectEmployee"
        Me.lblSelectEmployee.Size = New System.Drawing.Size(280, 16)
        Me.lblSelectEmployee.TabIndex = 22
        Me.lblSelectEmployee.Text = "Select Employee"
        '
        'cboEmployeeSelect
        '
        Me.cboEmployeeSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployeeSelect.Location = New System.Drawing.Point(440, 32)
        Me.cboEmployeeSelect.Name = "cboEmployeeSelect"
        Me.cboEmployeeSelect.Size = New System.Drawing.Size(280, 21)
        Me.cboEmployeeSelect.TabIndex = 5
        '
        'grpEmployee
        '
        Me.grpEmployee.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblLname, Me.txtLname, Me.lblFname, Me.txtFName, Me.lblMInit, Me.txtMInit, Me.lblSSN, Me.txtSSN, Me.lblAddress, Me.txtAddress, Me.lblCity, Me.txtCity, Me.lblState, Me.txtState, Me.lblZip, Me.txtZipCode, Me.lblPhone, Me.txtPhone, Me.lblDOB, Me.txtDOB})
        Me.grpEmployee.Location = New System.Drawing.Point(16, 64)
        Me.grpEmployee.Name = "grpEmployee"
        Me.grpEmployee.Size = New System.Drawing.Size(344, 308)
        Me.grpEmployee.TabIndex = 0
        Me.grpEmployee.TabStop = False
        Me.grpEmployee.Text = "Employee Information"
        '
        'lblLname
        '
        Me.lblLname.Location = New System.Drawing.Point(16, 24)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(104, 20)
        Me.lblLname.TabIndex = 20
        Me.lblLname.Text = "Last Name"
        '
        'txtLname
        '
        Me.txtLname.Location = New System.Drawing.Point(128, 24)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.Size = New System.Drawing.Size(200, 20)
        Me.txtLname.TabIndex = 0
        Me.txtLname.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Location = New System.Drawing.Point(16, 52)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(104, 20)
        Me.lblFname.TabIndex = 21
        Me.lblFname.Text = "First Name"
        '
        'txtFName
        '
        Me.txtFName.Location = New System.Drawing.Point(128, 52)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.Size = New System.Drawing.Size(200, 20)
        Me.txtFName.TabIndex = 1
        Me.txtFName.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Location = New System.Drawing.Point(16, 80)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(104, 20)
        Me.lblMInit.TabIndex = 22
        Me.lblMInit.Text = "Middle Initial"
        '
        'txtMInit
        '
        Me.txtMInit.Location = New System.Drawing.Point(128, 80)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.Size = New System.Drawing.Size(32, 20)
        Me.txtMInit.TabIndex = 2
        Me.txtMInit.Text = ""
        '
        'lblSSN
        '
        Me.lblSSN.Location = New System.Drawing.Point(16, 108)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(104, 20)
        Me.lblSSN.TabIndex = 23
        Me.lblSSN.Text = "SSN"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSSN
        '
        Me.txtSSN.Location = New System.Drawing.Point(128, 108)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.Size = New System.Drawing.Size(104, 20)
        Me.txtSSN.TabIndex = 3
        Me.txtSSN.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Location = New System.Drawing.Point(16, 136)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(104, 20)
        Me.lblAddress.TabIndex = 24
        Me.lblAddress.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(128, 136)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(200, 20)
        Me.txtAddress.TabIndex = 4
        Me.txtAddress.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(16, 164)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(104, 20)
        Me.lblCity.TabIndex = 25
        Me.lblCity.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(128, 164)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(200, 20)
        Me.txtCity.TabIndex = 5
        Me.txtCity.Text = ""
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(16, 192)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(104, 20)
        Me.lblState.TabIndex = 26
        Me.lblState.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(128, 192)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(40, 20)
        Me.txtState.TabIndex = 6
        Me.txtState.Text = ""
        '
        'lblZip
        '
        Me.lblZip.Location = New System.Drawing.Point(16, 220)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(104, 20)
        Me.lblZip.TabIndex = 27
        Me.lblZip.Text = "Zip Code"
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(128, 220)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(80, 20)
        Me.txtZipCode.TabIndex = 7
        Me.txtZipCode.Text = ""
        '
        'lblPhone
        '
        Me.lblPhone.Location = New System.Drawing.Point(16, 248)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(104, 20)
        Me.lblPhone.TabIndex = 28
        Me.lblPhone.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(128, 248)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(104, 20)
        Me.txtPhone.TabIndex = 8
        Me.txtPhone.Text = ""
        '
        'lblDOB
        '
        Me.lblDOB.Location = New System.Drawing.Point(16, 276)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(104, 20)
        Me.lblDOB.TabIndex = 29
        Me.lblDOB.Text = "Date of Birth"
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(128, 276)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(80, 20)
        Me.txtDOB.TabIndex = 9
        Me.txtDOB.Text = ""
        '
        'grpEmployeeStatus
        '
        Me.grpEmployeeStatus.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblHire, Me.txtHire, Me.chkEmpTerminated, Me.lblTermination, Me.txtTermination})
        Me.grpEmployeeStatus.Location = New System.Drawing.Point(16, 384)
        Me.grpEmployeeStatus.Name = "grpEmployeeStatus"
        Me.grpEmployeeStatus.Size = New System.Drawing.Size(344, 120)
        Me.grpEmployeeStatus.TabIndex = 1
        Me.grpEmployeeStatus.TabStop = False
        Me.grpEmployeeStatus.Text = "Employment Status"
        '
        'lblHire
        '
        Me.lblHire.Location = New System.Drawing.Point(16, 28)
        Me.lblHire.Name = "lblHire"
        Me.lblHire.Size = New System.Drawing.Size(104, 20)
        Me.lblHire.TabIndex = 20
        Me.lblHire.Text = "Hire Date"
        '
        'txtHire
        '
        Me.txtHire.Location = New System.Drawing.Point(128, 28)
        Me.txtHire.Name = "txtHire"
        Me.txtHire.Size = New System.Drawing.Size(80, 20)
        Me.txtHire.TabIndex = 0
        Me.txtHire.Text = ""
        '
        'chkEmpTerminated
        '
        Me.chkEmpTerminated.Location = New System.Drawing.Point(16, 54)
        Me.chkEmpTerminated.Name = "chkEmpTerminated"
        Me.chkEmpTerminated.Size = New System.Drawing.Size(104, 24)
        Me.chkEmpTerminated.TabIndex = 1
        Me.chkEmpTerminated.Text = "Terminated"
        '
        'lblTermination
        '
        Me.lblTermination.Location = New System.Drawing.Point(16, 84)
        Me.lblTermination.Name = "lblTermination"
        Me.lblTermination.Size = New System.Drawing.Size(104, 20)
        Me.lblTermination.TabIndex = 21
        Me.lblTermination.Text = "Termination Date"
        '
        'txtTermination
        '
        Me.txtTermination.Location = New System.Drawing.Point(128, 84)
        Me.txtTermination.Name = "txtTermination"
        Me.txtTermination.Size = New System.Drawing.Size(80, 20)
        Me.txtTermination.TabIndex = 2
        Me.txtTermination.Text = ""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2})
        Me.TabControl1.Location = New System.Drawing.Point(376, 64)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(352, 440)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpRates, Me.grpUDInputs})
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(344, 414)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Pay and Deductions"
        '
        'grpRates
        '
        Me.grpRates.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkSalary, Me.Label1, Me.txtSalaryAnnual, Me.Label2, Me.txtPayHourly, Me.Label3, Me.txtOTMultiplier})
        Me.grpRates.Location = New System.Drawing.Point(8, 8)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(328, 132)
        Me.grpRates.TabIndex = 0
        Me.grpRates.TabStop = False
        Me.grpRates.Text = "Pay Rate"
        '
        'chkSalary
        '
        Me.chkSalary.Location = New System.Drawing.Point(16, 20)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.Size = New System.Drawing.Size(160, 24)
        Me.chkSalary.TabIndex = 0
        Me.chkSalary.Text = "Salaried Employee"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 20)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Annual Salary"
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(168, 48)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.Size = New System.Drawing.Size(96, 20)
        Me.txtSalaryAnnual.TabIndex = 1
        Me.txtSalaryAnnual.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Hourly Pay Rate"
        '
        'txtPayHourly
        '
        Me.txtPayHourly.Location = New System.Drawing.Point(168, 76)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.Size = New System.Drawing.Size(96, 20)
        Me.txtPayHourly.TabIndex = 2
        Me.txtPayHourly.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 20)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Overtime Multiplier"
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.Location = New System.Drawing.Point(168, 104)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.Size = New System.Drawing.Size(96, 20)
        Me.txtOTMultiplier.TabIndex = 3
        Me.txtOTMultiplier.Text = ""
        '
        'grpUDInputs
        '
        Me.grpUDInputs.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.Label5, Me.lblUD1, Me.txtUD1Input, Me.lblUD1Symbol, Me.lblUD2, Me.txtUD2Input, Me.lblUD2Symbol, Me.lblUD3, Me.txtUD3Input, Me.lblUD3Symbol, Me.lblUD4, Me.txtUD4Input, Me.lblUD4Symbol, Me.lblUD5, Me.txtUD5Input, Me.lblUD5Symbol})
        Me.grpUDInputs.Location = New System.Drawing.Point(8, 148)
        Me.grpUDInputs.Name = "grpUDInputs"
        Me.grpUDInputs.Size = New System.Drawing.Size(328, 188)
        Me.grpUDInputs.TabIndex = 1
        Me.grpUDInputs.TabStop = False
        Me.grpUDInputs.Text = "Deductions per Pay Period"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 16)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Deduction"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(168, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Amount"
        '
        'lblUD1
        '
        Me.lblUD1.Location = New System.Drawing.Point(16, 40)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(144, 20)
        Me.lblUD1.TabIndex = 22
        Me.lblUD1.Text = ""
        '
        'txtUD1Input
        '
        Me.txtUD1Input.Location = New System.Drawing.Point(168, 40)
        Me.txtUD1Input.Name = "txtUD1Input"
        Me.txtUD1Input.Size = New System.Drawing.Size(96, 20)
        Me.txtUD1Input.TabIndex = 0
        Me.txtUD1Input.Text = ""
        '
        'lblUD1Symbol
        '
        Me.lblUD1Symbol.Location = New System.Drawing.Point(268, 40)
        Me.lblUD1Symbol.Name = "lblUD1Symbol"
        Me.lblUD1Symbol.Size = New System.Drawing.Size(24, 20)
        Me.lblUD1Symbol.TabIndex = 23
        Me.lblUD1Symbol.Text = "$"
        '
        'lblUD2
        '
        Me.lblUD2.Location = New System.Drawing.Point(16, 68)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(144, 20)
        Me.lblUD2.TabIndex = 24
        Me.lblUD2.Text = ""
        '
        'txtUD2Input
        '
        Me.txtUD2Input.Location = New System.Drawing.Point(168, 68)
        Me.txtUD2Input.Name = "txtUD2Input"
        Me.txtUD2Input.Size = New System.Drawing.Size(96, 20)
        Me.txtUD2Input.TabIndex = 1
        Me.txtUD2Input.Text = ""
        '
        'lblUD2Symbol
        '
        Me.lblUD2Symbol.Location = New System.Drawing.Point(268, 68)
        Me.lblUD2Symbol.Name = "lblUD2Symbol"
        Me.lblUD2Symbol.Size = New System.Drawing.Size(24, 20)
        Me.lblUD2Symbol.TabIndex = 25
        Me.lblUD2Symbol.Text = "$"
        '
        'lblUD3
        '
        Me.lblUD3.Location = New System.Drawing.Point(16, 96)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(144, 20)
        Me.lblUD3.TabIndex = 26
        Me.lblUD3.Text = ""
        '
        'txtUD3Input
        '
        Me.txtUD3Input.Location = New System.Drawing.Point(168, 96)
        Me.txtUD3Input.Name = "txtUD3Input"
        Me.txtUD3Input.Size = New System.Drawing.Size(96, 20)
        Me.txtUD3Input.TabIndex = 2
        Me.txtUD3Input.Text = ""
        '
        'lblUD3Symbol
        '
        Me.lblUD3Symbol.Location = New System.Drawing.Point(268, 96)
        Me.lblUD3Symbol.Name = "lblUD3Symbol"
        Me.lblUD3Symbol.Size = New System.Drawing.Size(24, 20)
        Me.lblUD3Symbol.TabIndex = 27
        Me.lblUD3Symbol.Text = "$"
        '
        'lblUD4
        '
        Me.lblUD4.Location = New System.Drawing.Point(16, 124)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(144, 20)
        Me.lblUD4.TabIndex = 28
        Me.lblUD4.Text = ""
        '
        'txtUD4Input
        '
        Me.txtUD4Input.Location = New System.Drawing.Point(168, 124)
        Me.txtUD4Input.Name = "txtUD4Input"
        Me.txtUD4Input.Size = New System.Drawing.Size(96, 20)
        Me.txtUD4Input.TabIndex = 3
        Me.txtUD4Input.Text = ""
        '
        'lblUD4Symbol
        '
        Me.lblUD4Symbol.Location = New System.Drawing.Point(268, 124)
        Me.lblUD4Symbol.Name = "lblUD4Symbol"
        Me.lblUD4Symbol.Size = New System.Drawing.Size(24, 20)
        Me.lblUD4Symbol.TabIndex = 29
        Me.lblUD4Symbol.Text = "$"
        '
        'lblUD5
        '
        Me.lblUD5.Location = New System.Drawing.Point(16, 152)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(144, 20)
        Me.lblUD5.TabIndex = 30
        Me.lblUD5.Text = ""
        '
        'txtUD5Input
        '
        Me.txtUD5Input.Location = New System.Drawing.Point(168, 152)
        Me.txtUD5Input.Name = "txtUD5Input"
        Me.txtUD5Input.Size = New System.Drawing.Size(96, 20)
        Me.txtUD5Input.TabIndex = 4
        Me.txtUD5Input.Text = ""
        '
        'lblUD5Symbol
        '
        Me.lblUD5Symbol.Location = New System.Drawing.Point(268, 152)
        Me.lblUD5Symbol.Name = "lblUD5Symbol"
        Me.lblUD5Symbol.Size = New System.Drawing.Size(24, 20)
        Me.lblUD5Symbol.TabIndex = 31
        Me.lblUD5Symbol.Text = "$"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox4, Me.GroupBox5, Me.GroupBox6})
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(344, 414)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Tax Settings"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMaritalStatus, Me.cboMaritalStatus, Me.lblFedAllowances, Me.txtNumOfAllowances, Me.lblAdditionaltax, Me.txtFedIncomeTaxAdditional})
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(328, 100)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Federal Income Tax"
        '
        'lblMaritalStatus
        '
        Me.lblMaritalStatus.Location = New System.Drawing.Point(16, 20)
        Me.lblMaritalStatus.Name = "lblMaritalStatus"
        Me.lblMaritalStatus.Size = New System.Drawing.Size(152, 20)
        Me.lblMaritalStatus.TabIndex = 20
        Me.lblMaritalStatus.Text = "Marital Status"
        '
        'cboMaritalStatus
        '
        Me.cboMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaritalStatus.Location = New System.Drawing.Point(176, 20)
        Me.cboMaritalStatus.Name = "cboMaritalStatus"
        Me.cboMaritalStatus.Size = New System.Drawing.Size(136, 21)
        Me.cboMaritalStatus.TabIndex = 0
        '
        'lblFedAllowances
        '
        Me.lblFedAllowances.Location = New System.Drawing.Point(16, 46)
        Me.lblFedAllowances.Name = "lblFedAllowances"
        Me.lblFedAllowances.Size = New System.Drawing.Size(152, 20)
        Me.lblFedAllowances.TabIndex = 21
        Me.lblFedAllowances.Text = "Allowances"
        '
        'txtNumOfAllowances
        '
        Me.txtNumOfAllowances.Location = New System.Drawing.Point(176, 46)
        Me.txtNumOfAllowances.Name = "txtNumOfAllowances"
        Me.txtNumOfAllowances.Size = New System.Drawing.Size(56, 20)
        Me.txtNumOfAllowances.TabIndex = 1
        Me.txtNumOfAllowances.Text = ""
        '
        'lblAdditionaltax
        '
        Me.lblAdditionaltax.Location = New System.Drawing.Point(16, 72)
        Me.lblAdditionaltax.Name = "lblAdditionaltax"
        Me.lblAdditionaltax.Size = New System.Drawing.Size(152, 20)
        Me.lblAdditionaltax.TabIndex = 22
        Me.lblAdditionaltax.Text = "Additional Withholding"
        '
        'txtFedIncomeTaxAdditional
        '
        Me.txtFedIncomeTaxAdditional.Location = New System.Drawing.Point(176, 72)
        Me.txtFedIncomeTaxAdditional.Name = "txtFedIncomeTaxAdditional"
        Me.txtFedIncomeTaxAdditional.Size = New System.Drawing.Size(80, 20)
        Me.txtFedIncomeTaxAdditional.TabIndex = 2
        Me.txtFedIncomeTaxAdditional.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblEmpState, Me.cboEmploymentState, Me.lblEmpCounty, Me.cboEmploymentCounty, Me.lblMaritalStatusState, Me.cboMaritalStatusState, Me.lblResidentStatusState, Me.cboResidentStatusState, Me.lblNumofAllowancesState, Me.txtNumofAllowancesState, Me.lblNumofAllowancesState1, Me.txtNumofAllowancesState1, Me.lblStateTaxPctFedTax, Me.txtStateTaxPctFedTax, Me.lblStateIncomeTaxAdditional, Me.txtStateIncomeTaxAdditional})
        Me.GroupBox5.Location = New System.Drawing.Point(8, 112)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(328, 228)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "State Income Tax"
        '
        'lblEmpState
        '
        Me.lblEmpState.Location = New System.Drawing.Point(16, 20)
        Me.lblEmpState.Name = "lblEmpState"
        Me.lblEmpState.Size = New System.Drawing.Size(152, 20)
        Me.lblEmpState.TabIndex = 20
        Me.lblEmpState.Text = "Work State"
        '
        'cboEmploymentState
        '
        Me.cboEmploymentState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmploymentState.Location = New System.Drawing.Point(176, 20)
        Me.cboEmploymentState.Name = "cboEmploymentState"
        Me.cboEmploymentState.Size = New System.Drawing.Size(136, 21)
        Me.cboEmploymentState.TabIndex = 0
        '
        'lblEmpCounty
        '
        Me.lblEmpCounty.Location = New System.Drawing.Point(16, 46)
        Me.lblEmpCounty.Name = "lblEmpCounty"
        Me.lblEmpCounty.Size = New System.Drawing.Size(152, 20)
        Me.lblEmpCounty.TabIndex = 21
        Me.lblEmpCounty.Text = "County"
        '
        'cboEmploymentCounty
        '
        Me.cboEmploymentCounty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmploymentCounty.Location = New System.Drawing.Point(176, 46)
        Me.cboEmploymentCounty.Name = "cboEmploymentCounty"
        Me.cboEmploymentCounty.Size = New System.Drawing.Size(136, 21)
        Me.cboEmploymentCounty.TabIndex = 1
        '
        'lblMaritalStatusState
        '
        Me.lblMaritalStatusState.Location = New System.Drawing.Point(16, 72)
        Me.lblMaritalStatusState.Name = "lblMaritalStatusState"
        Me.lblMaritalStatusState.Size = New System.Drawing.Size(152, 20)
        Me.lblMaritalStatusState.TabIndex = 22
        Me.lblMaritalStatusState.Text = "Marital Status"
        '
        'cboMaritalStatusState
        '
        Me.cboMaritalStatusState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaritalStatusState.Location = New System.Drawing.Point(176, 72)
        Me.cboMaritalStatusState.Name = "cboMaritalStatusState"
        Me.cboMaritalStatusState.Size = New System.Drawing.Size(136, 21)
        Me.cboMaritalStatusState.TabIndex = 2
        '
        'lblResidentStatusState
        '
        Me.lblResidentStatusState.Location = New System.Drawing.Point(16, 98)
        Me.lblResidentStatusState.Name = "lblResidentStatusState"
        Me.lblResidentStatusState.Size = New System.Drawing.Size(152, 20)
        Me.lblResidentStatusState.TabIndex = 23
        Me.lblResidentStatusState.Text = "Resident Status"
        '
        'cboResidentStatusState
        '
        Me.cboResidentStatusState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResidentStatusState.Location = New System.Drawing.Point(176, 98)
        Me.cboResidentStatusState.Name = "cboResidentStatusState"
        Me.cboResidentStatusState.Size = New System.Drawing.Size(136, 21)
        Me.cboResidentStatusState.TabIndex = 3
        '
        'lblNumofAllowancesState
        '
        Me.lblNumofAllowancesState.Location = New System.Drawing.Point(16, 124)
        Me.lblNumofAllowancesState.Name = "lblNumofAllowancesState"
        Me.lblNumofAllowancesState.Size = New System.Drawing.Size(152, 20)
        Me.lblNumofAllowancesState.TabIndex = 24
        Me.lblNumofAllowancesState.Text = "---"
        '
        'txtNumofAllowancesState
        '
        Me.txtNumofAllowancesState.Location = New System.Drawing.Point(176, 124)
        Me.txtNumofAllowancesState.Name = "txtNumofAllowancesState"
        Me.txtNumofAllowancesState.Size = New System.Drawing.Size(56, 20)
        Me.txtNumofAllowancesState.TabIndex = 4
        Me.txtNumofAllowancesState.Text = ""
        '
        'lblNumofAllowancesState1
        '
        Me.lblNumofAllowancesState1.Location = New System.Drawing.Point(16, 150)
        Me.lblNumofAllowancesState1.Name = "lblNumofAllowancesState1"
        Me.lblNumofAllowancesState1.Size = New System.Drawing.Size(152, 20)
        Me.lblNumofAllowancesState1.TabIndex = 25
        Me.lblNumofAllowancesState1.Text = "---"
        '
        'txtNumofAllowancesState1
        '
        Me.txtNumofAllowancesState1.Location = New System.Drawing.Point(176, 150)
        Me.txtNumofAllowancesState1.Name = "txtNumofAllowancesState1"
        Me.txtNumofAllowancesState1.Size = New System.Drawing.Size(56, 20)
        Me.txtNumofAllowancesState1.TabIndex = 5
        Me.txtNumofAllowancesState1.Text = ""
        '
        'lblStateTaxPctFedTax
        '
        Me.lblStateTaxPctFedTax.Location = New System.Drawing.Point(16, 176)
        Me.lblStateTaxPctFedTax.Name = "lblStateTaxPctFedTax"
        Me.lblStateTaxPctFedTax.Size = New System.Drawing.Size(152, 20)
        Me.lblStateTaxPctFedTax.TabIndex = 26
        Me.lblStateTaxPctFedTax.Text = "Percent of Federal Tax"
        '
        'txtStateTaxPctFedTax
        '
        Me.txtStateTaxPctFedTax.Location = New System.Drawing.Point(176, 176)
        Me.txtStateTaxPctFedTax.Name = "txtStateTaxPctFedTax"
        Me.txtStateTaxPctFedTax.Size = New System.Drawing.Size(56, 20)
        Me.txtStateTaxPctFedTax.TabIndex = 6
        Me.txtStateTaxPctFedTax.Text = ""
        '
        'lblStateIncomeTaxAdditional
        '
        Me.lblStateIncomeTaxAdditional.Location = New System.Drawing.Point(16, 202)
        Me.lblStateIncomeTaxAdditional.Name = "lblStateIncomeTaxAdditional"
        Me.lblStateIncomeTaxAdditional.Size = New System.Drawing.Size(152, 20)
        Me.lblStateIncomeTaxAdditional.TabIndex = 27
        Me.lblStateIncomeTaxAdditional.Text = "Additional Withholding"
        '
        'txtStateIncomeTaxAdditional
        '
        Me.txtStateIncomeTaxAdditional.Location = New System.Drawing.Point(176, 202)
        Me.txtStateIncomeTaxAdditional.Name = "txtStateIncomeTaxAdditional"
        Me.txtStateIncomeTaxAdditional.Size = New System.Drawing.Size(80, 20)
        Me.txtStateIncomeTaxAdditional.TabIndex = 7
        Me.txtStateIncomeTaxAdditional.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkFedIncomeTax, Me.chkFedUnempTax, Me.chkStateIncomeTax, Me.chkStateUnempTax, Me.chkSocialSecurityTax, Me.chkMedicareTax})
        Me.GroupBox6.Location = New System.Drawing.Point(8, 344)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(328, 64)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Taxes Collected"
        '
        'chkFedIncomeTax
        '
        Me.chkFedIncomeTax.Location = New System.Drawing.Point(16, 16)
        Me.chkFedIncomeTax.Name = "chkFedIncomeTax"
        Me.chkFedIncomeTax.Size = New System.Drawing.Size(100, 20)
        Me.chkFedIncomeTax.TabIndex = 0
        Me.chkFedIncomeTax.Text = "Federal Income"
        '
        'chkFedUnempTax
        '
        Me.chkFedUnempTax.Location = New System.Drawing.Point(16, 38)
        Me.chkFedUnempTax.Name = "chkFedUnempTax"
        Me.chkFedUnempTax.Size = New System.Drawing.Size(100, 20)
        Me.chkFedUnempTax.TabIndex = 1
        Me.chkFedUnempTax.Text = "Federal Unemp."
        '
        'chkStateIncomeTax
        '
        Me.chkStateIncomeTax.Location = New System.Drawing.Point(120, 16)
        Me.chkStateIncomeTax.Name = "chkStateIncomeTax"
        Me.chkStateIncomeTax.Size = New System.Drawing.Size(100, 20)
        Me.chkStateIncomeTax.TabIndex = 2
        Me.chkStateIncomeTax.Text = "State Income"
        '
        'chkStateUnempTax
        '
        Me.chkStateUnempTax.Location = New System.Drawing.Point(120, 38)
        Me.chkStateUnempTax.Name = "chkStateUnempTax"
        Me.chkStateUnempTax.Size = New System.Drawing.Size(100, 20)
        Me.chkStateUnempTax.TabIndex = 3
        Me.chkStateUnempTax.Text = "State Unemp."
        '
        'chkSocialSecurityTax
        '
        Me.chkSocialSecurityTax.Location = New System.Drawing.Point(224, 16)
        Me.chkSocialSecurityTax.Name = "chkSocialSecurityTax"
        Me.chkSocialSecurityTax.Size = New System.Drawing.Size(100, 20)
        Me.chkSocialSecurityTax.TabIndex = 4
        Me.chkSocialSecurityTax.Text = "Social Security"
        '
        'chkMedicareTax
        '
        Me.chkMedicareTax.Location = New System.Drawing.Point(224, 38)
        Me.chkMedicareTax.Name = "chkMedicareTax"
        Me.chkMedicareTax.Size = New System.Drawing.Size(100, 20)
        Me.chkMedicareTax.TabIndex = 5
        Me.chkMedicareTax.Text = "Medicare"
        '
        'grpManual
        '
        Me.grpManual.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnManualPayroll})
        Me.grpManual.Location = New System.Drawing.Point(16, 512)
        Me.grpManual.Name = "grpManual"
        Me.grpManual.Size = New System.Drawing.Size(344, 88)
        Me.grpManual.TabIndex = 3
        Me.grpManual.TabStop = False
        Me.grpManual.Text = "Manual Payroll"
        '
        'btnManualPayroll
        '
        Me.btnManualPayroll.Location = New System.Drawing.Point(16, 32)
        Me.btnManualPayroll.Name = "btnManualPayroll"
        Me.btnManualPayroll.Size = New System.Drawing.Size(312, 32)
        Me.btnManualPayroll.TabIndex = 0
        Me.btnManualPayroll.Text = "&Manual Y-T-D Payroll Data"
        '
        'grpControls
        '
        Me.grpControls.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnFirst, Me.btnPrevious, Me.lblRecord, Me.btnNext, Me.btnLast, Me.btnAdd, Me.btnDelete, Me.btnCancel, Me.btnHome})
        Me.grpControls.Location = New System.Drawing.Point(376, 512)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Size = New System.Drawing.Size(352, 88)
        Me.grpControls.TabIndex = 4
        Me.grpControls.TabStop = False
        '
        'btnFirst
        '
        Me.btnFirst.Location = New System.Drawing.Point(16, 20)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(40, 24)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "|<"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(60, 20)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(40, 24)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Text = "<"
        '
        'lblRecord
        '
        Me.lblRecord.Location = New System.Drawing.Point(104, 20)
        Me.lblRecord.Name = "lblRecord"
        Me.lblRecord.Size = New System.Drawing.Size(144, 24)
        Me.lblRecord.TabIndex = 20
        Me.lblRecord.Text = ""
        Me.lblRecord.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(252, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(40, 24)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(296, 20)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 24)
        Me.btnLast.TabIndex = 3
        Me.btnLast.Text = ">|"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(16, 52)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "&Add"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(96, 52)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(72, 24)
        Me.btnDelete.TabIndex = 5
        Me.btnDelete.Text = "&Delete"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(176, 52)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(72, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(256, 52)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(72, 24)
        Me.btnHome.TabIndex = 7
        Me.btnHome.Text = "&Home"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuSetup})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBacktoMain})
        Me.mnuMain.Text = "&Main"
        '
        'mnuBacktoMain
        '
        Me.mnuBacktoMain.Index = 0
        Me.mnuBacktoMain.Text = "&Back to Main Menu"
        '
        'mnuSetup
        '
        Me.mnuSetup.Index = 1
        Me.mnuSetup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddEmployee, Me.mnuAddManualdata})
        Me.mnuSetup.Text = "&Setup"
        '
        'mnuAddEmployee
        '
        Me.mnuAddEmployee.Index = 0
        Me.mnuAddEmployee.Text = "Add &Employee"
        '
        'mnuAddManualdata
        '
        Me.mnuAddManualdata.Index = 1
        Me.mnuAddManualdata.Text = "Add &Manual Payroll Data"
        '
        'frmEmployee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(744, 616)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.grpControls, Me.grpManual, Me.TabControl1, Me.grpEmployeeStatus, Me.grpEmployee, Me.cboEmployeeSelect, Me.lblSelectEmployee, Me.lblTitle, Me.PictureBox1})
        Me.Menu = Me.MainMenu1
        Me.Name = "frmEmployee"
        Me.Text = "Employees"
        Me.grpEmployee.ResumeLayout(False)
        Me.grpEmployeeStatus.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpRates.ResumeLayout(False)
        Me.grpUDInputs.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.grpManual.ResumeLayout(False)
        Me.grpControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
