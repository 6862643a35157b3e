Option Strict On
Option Explicit On
Imports System.ComponentModel

<LicenseProvider(GetType(LicWindowsFileLicenseProvider))> _
Public Class frmLicense

    Private lic As License = Nothing

    Public Sub New()
        MyBase.New()

        ' Throws LicenseException when no valid licence exists, so the form cannot be built.
        ' Dispose releases the licence.
        lic = LicenseManager.Validate(GetType(frmLicense), Me)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmLicense_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' This form is used solely to embed the license in this assembly for production 
        ' version.

    End Sub

End Class
