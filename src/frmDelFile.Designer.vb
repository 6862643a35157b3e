<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDelFile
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dirList = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.filList = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.drvList = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.btnDelFile = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtfile = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtRename = New System.Windows.Forms.TextBox
        Me.lblfile = New System.Windows.Forms.Label
        Me.lblRename = New System.Windows.Forms.Label
        Me.btnRename = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'dirList
        '
        Me.dirList.IntegralHeight = False
        Me.dirList.Location = New System.Drawing.Point(48, 96)
        Me.dirList.Name = "dirList"
        Me.dirList.Size = New System.Drawing.Size(144, 176)
        Me.dirList.TabIndex = 0
        '
        'filList
        '
        Me.filList.Location = New System.Drawing.Point(216, 96)
        Me.filList.Name = "filList"
        Me.filList.Pattern = "*.mde"
        Me.filList.Size = New System.Drawing.Size(176, 173)
        Me.filList.TabIndex = 1
        '
        'drvList
        '
        Me.drvList.Location = New System.Drawing.Point(48, 64)
        Me.drvList.Name = "drvList"
        Me.drvList.Size = New System.Drawing.Size(144, 21)
        Me.drvList.TabIndex = 2
        '
        'btnDelFile
        '
        Me.btnDelFile.Location = New System.Drawing.Point(400, 280)
        Me.btnDelFile.Name = "btnDelFile"
        Me.btnDelFile.Size = New System.Drawing.Size(64, 24)
        Me.btnDelFile.TabIndex = 3
        Me.btnDelFile.Text = "Delete"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(216, 64)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(176, 24)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "Select file to delete"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtfile
        '
        Me.txtfile.Location = New System.Drawing.Point(216, 280)
        Me.txtfile.Name = "txtfile"
        Me.txtfile.Size = New System.Drawing.Size(176, 20)
        Me.txtfile.TabIndex = 5
        Me.txtfile.Text = "txtFile"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(232, 376)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(144, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'txtRename
        '
        Me.txtRename.Location = New System.Drawing.Point(216, 312)
        Me.txtRename.Name = "txtRename"
        Me.txtRename.Size = New System.Drawing.Size(176, 20)
        Me.txtRename.TabIndex = 7
        Me.txtRename.Text = ""
        '
        'lblfile
        '
        Me.lblfile.Location = New System.Drawing.Point(128, 288)
        Me.lblfile.Name = "lblfile"
        Me.lblfile.Size = New System.Drawing.Size(88, 16)
        Me.lblfile.TabIndex = 8
        Me.lblfile.Text = "File Name"
        '
        'lblRename
        '
        Me.lblRename.Location = New System.Drawing.Point(128, 312)
        Me.lblRename.Name = "lblRename"
        Me.lblRename.Size = New System.Drawing.Size(88, 16)
        Me.lblRename.TabIndex = 9
        Me.lblRename.Text = "New File Name"
        '
        'btnRename
        '
        Me.btnRename.Location = New System.Drawing.Point(232, 344)
        Me.btnRename.Name = "btnRename"
        Me.btnRename.Size = New System.Drawing.Size(144, 24)
        Me.btnRename.TabIndex = 10
        Me.btnRename.Text = "Rename"
        '
        'frmDelFile
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(496, 430)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRename, Me.lblRename, Me.lblfile, Me.txtRename, Me.btnCancel, Me.txtfile, Me.lblTitle, Me.btnDelFile, Me.drvList, Me.filList, Me.dirList})
        Me.Name = "frmDelFile"
        Me.Text = "frmDelFile"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblRename As System.Windows.Forms.Label
    Friend WithEvents lblfile As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtRename As System.Windows.Forms.TextBox
    Friend WithEvents dirList As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Friend WithEvents btnRename As System.Windows.Forms.Button
    Friend WithEvents filList As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents txtfile As System.Windows.Forms.TextBox
    Friend WithEvents drvList As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents btnDelFile As System.Windows.Forms.Button
End Class
