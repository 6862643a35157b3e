Option Explicit On

Public Class frmAbout
    Inherits System.Windows.Forms.Form
    Private dbh As New DBHelper

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strMessage As String
        Dim strDBVersion As String
        Dim strAppVersion As String

        strAppVersion = "Payroll 2005 version " & dbh.AppVersion
        lblProgram.Text = strAppVersion

        ' Both database versions share one label, with a comma between the tax and user parts.
        strDBVersion = "TaxDB version " & dbh.ReadTaxTabledbVersion & " ,  UserDB version " _
            & dbh.ReadUserdbVersion
        lblDBVersion.Text = strDBVersion

        strMessage = "Copyright " & Chr(169) & "  2005 R. Meyer. All rights reserved."
        Dim strMessageR As String = "Warning: This program is protected by copyright law. Unauthorized reproduction or distribution of " _
                & "this program or any portion of it may result in civil or criminal penalties. "

        Me.lblCopyright.Text = strMessage & vbCrLf & vbCrLf & strMessageR

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Me.Close()

    End Sub
End Class
