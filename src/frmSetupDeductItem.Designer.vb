Partial Class frmSetupDeductItem
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkSSTaxable5 As System.Windows.Forms.CheckBox
    Friend WithEvents lstDesc As System.Windows.Forms.ListBox
    Friend WithEvents chkSSTaxable4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDesc1 As System.Windows.Forms.Button
    Friend WithEvents chkSSTaxable1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnDesc2 As System.Windows.Forms.Button
    Friend WithEvents btnDesc3 As System.Windows.Forms.Button
    Friend WithEvents btnDesc4 As System.Windows.Forms.Button
    Friend WithEvents btnDesc5 As System.Windows.Forms.Button
    Friend WithEvents lblDescriptions As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxable5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkTaxable3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkTaxable4 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkTaxable2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxable1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLimit2 As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLimit3 As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLimit4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit5 As System.Windows.Forms.TextBox
    Friend WithEvents BntCompany As System.Windows.Forms.Button
    Friend WithEvents btnEdit5 As System.Windows.Forms.Button
    Friend WithEvents btnEdit4 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnEdit3 As System.Windows.Forms.Button
    Friend WithEvents btnEdit2 As System.Windows.Forms.Button
    Friend WithEvents btnEdit1 As System.Windows.Forms.Button
    Friend WithEvents txtLimit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc2 As System.Windows.Forms.TextBox
End Class
