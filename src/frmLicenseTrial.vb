Option Strict On
Option Explicit On
Imports System.ComponentModel

''' <summary>
''' LicenseManager takes the licence provider for this type from this attribute.
''' </summary>
<LicenseProvider(GetType(LicWindowsFileLicenseProvider))> _
Public Class frmLicenseTrial

    Private lic As License = Nothing

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
