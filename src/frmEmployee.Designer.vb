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

End Class
