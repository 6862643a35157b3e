<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintCheck
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintCheck))
        Me.BntHome = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnChecks = New System.Windows.Forms.Button()
        Me.cboPayrollDates = New System.Windows.Forms.ComboBox()
        Me.cboEmployees = New System.Windows.Forms.ComboBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblEmployees = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BntHome
        '
        Me.BntHome.Location = New System.Drawing.Point(88, 216)
        Me.BntHome.Name = "BntHome"
        Me.BntHome.Size = New System.Drawing.Size(144, 25)
        Me.BntHome.TabIndex = 17
        Me.BntHome.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(48, 32)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(224, 40)
        Me.lblTitle.TabIndex = 16
        Me.lblTitle.Text = "Print Check"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChecks
        '
        Me.btnChecks.Location = New System.Drawing.Point(88, 176)
        Me.btnChecks.Name = "btnChecks"
        Me.btnChecks.Size = New System.Drawing.Size(144, 25)
        Me.btnChecks.TabIndex = 18
        Me.btnChecks.Text = "Print Checks"
        '
        'cboPayrollDates
        '
        Me.cboPayrollDates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayrollDates.Location = New System.Drawing.Point(152, 96)
        Me.cboPayrollDates.Name = "cboPayrollDates"
        Me.cboPayrollDates.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPayrollDates.Size = New System.Drawing.Size(120, 21)
        Me.cboPayrollDates.TabIndex = 124
        '
        'cboEmployees
        '
        Me.cboEmployees.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployees.Location = New System.Drawing.Point(152, 128)
        Me.cboEmployees.Name = "cboEmployees"
        Me.cboEmployees.Size = New System.Drawing.Size(120, 21)
        Me.cboEmployees.TabIndex = 125
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(48, 96)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(88, 16)
        Me.lblDate.TabIndex = 126
        Me.lblDate.Text = "Select Date"
        '
        'lblEmployees
        '
        Me.lblEmployees.Location = New System.Drawing.Point(48, 128)
        Me.lblEmployees.Name = "lblEmployees"
        Me.lblEmployees.Size = New System.Drawing.Size(96, 24)
        Me.lblEmployees.TabIndex = 127
        Me.lblEmployees.Text = "Select Employee"
        '
        'frmPrintCheck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(318, 278)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblEmployees, Me.lblDate, Me.cboEmployees, Me.cboPayrollDates, Me.btnChecks, Me.BntHome, Me.lblTitle})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintCheck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Checks"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboPayrollDates As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents BntHome As System.Windows.Forms.Button
    Friend WithEvents btnChecks As System.Windows.Forms.Button
    Friend WithEvents cboEmployees As System.Windows.Forms.ComboBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblEmployees As System.Windows.Forms.Label
End Class
