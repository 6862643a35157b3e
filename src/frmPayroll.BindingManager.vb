#Region " Imports Statements "

Imports System
Imports System.Data.OleDb  ' Namespace for native OleDb .NET data provider.
Imports JRO

#End Region

Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' bmb is WithEvents, so any Handles bmb handlers follow whatever BindingManagerBase is
    ''' assigned here. Assigning Nothing leaves those handlers with no source.
    ''' </summary>
    Private WithEvents bmb As BindingManagerBase


End Class
