Option Compare Text
Option Strict On
Option Explicit On

''' <summary>
''' Sets a database password when none is stored, or changes it once the current one is checked.
''' </summary>
Public Class frmLoginSetup

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

    ''' <summary>
    ''' Stored password read at load; the current-password entry must match it.
    ''' </summary>
    Dim strDBPassword As String
    Dim dbh As New DBHelper

    Private Sub frmLoginSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Verify that the current database password has been set
        strDBPassword = CType(dbh.ReadDBPW(), String)

        ' If the password is blank, then set up the password
        If strDBPassword = "" Then
            CreatePassword()
        Else
            ChangePassword()
        End If

    End Sub

    Private Sub ChangePassword()
        ' Need to display the current password and allow for input
        Me.txtPassword.Visible = True
        Me.lblPassword.Visible = True
    End Sub


    Private Sub CreatePassword()
        ' Need to display password but the current password has not been set yet
        Me.txtPassword.Visible = False
        Me.lblPassword.Visible = False

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        If ValidData() Then
            dbh.WriteDBPW(txtPassword1.Text)
            MsgBox("Your password has been changed.")
            Me.Close()
        End If
    End Sub

    Private Sub txtCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtCancel.Click
        Me.Close()
    End Sub

    Protected Function ValidData() As Boolean
        ' Starts as OK; each failed check resets it to None. The dialog's own result is set only
        ' once every check has passed: under Mono, setting it on a modal form closes the form at once.
        Dim dlgResult As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.OK

        ErrorProvider1.SetError(txtPassword, "")
        ErrorProvider1.SetError(txtPassword1, "")
        ErrorProvider1.SetError(txtPassword2, "")

        ' An empty entry also fails the comparison below, whose error text replaces this one.
        If txtPassword.Text = "" And txtPassword.Visible = True Then
            ErrorProvider1.SetError((txtPassword), "Password must be entered")
            dlgResult = System.Windows.Forms.DialogResult.None
        End If

        If txtPassword.Visible = True Then
            ' String.Equals compares letter case too, which Option Compare Text would ignore; so
            ' does the match check below.
            If Not String.Equals(strDBPassword, txtPassword.Text) Then
                MsgBox("The value entered for the Current Password field is incorrect")
                ErrorProvider1.SetError(txtPassword, "Password Incorrect")
                dlgResult = System.Windows.Forms.DialogResult.None
            End If
        End If

        If txtPassword1.Visible = True And Not String.Equals(txtPassword1.Text, txtPassword2.Text) Then
            ErrorProvider1.SetError(txtPassword1, "Password don't match")
            ErrorProvider1.SetError(txtPassword2, "Password don't match")
            MsgBox("Your New / Verify Passwords do not match")
            dlgResult = System.Windows.Forms.DialogResult.None
        End If

        If dlgResult <> System.Windows.Forms.DialogResult.OK Then
            Return False
        Else
            Me.DialogResult = dlgResult
            Return True
        End If

    End Function


    Private Sub txtPassword_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPassword.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        ' Keys.Enter is 13, the carriage return code, so Enter moves focus instead of being typed.
        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtPassword1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPassword1.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            Me.ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtPassword2_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPassword2.KeyPress
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        If KeyAscii = System.Windows.Forms.Keys.Enter Then
            Me.ProcessTabKey(True)
            ' Enter in the last field submits, after focus has moved on.
            Call btnOK_Click(sender, e)
            e.Handled = True
        End If
    End Sub
End Class
