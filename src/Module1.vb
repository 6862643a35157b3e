Option Strict On
Imports System.Drawing.Printing

''' <summary>
''' Holds app-wide state: the payroll database path, the trial flag and the splash form.
''' </summary>
Module Module1

#Region "Local Variables and Objects"
    Private FH As New FileHelper
    Private strPathPayroll As String
    ''' <summary>
    ''' Starts as a blank Form until a real splash form is assigned through frmSplash.
    ''' </summary>
    Private objSplash As Form = New Form

    Private blnTrialVersion As Boolean
#End Region

#Region "Creating Properties"

    ''' <summary>
    ''' Setting the path also saves it to the XML file through FH each time. Reading it only returns
    ''' the cached field and does not reread the file.
    ''' </summary>
    Friend Property strPath() As String
        Get
            Return strPathPayroll
        End Get
        Set(ByVal Value As String)
            strPathPayroll = Value
            FH.WritePayrollDBPathToXMLFile(strPathPayroll)
        End Set
    End Property

    Friend Property blnTrial() As Boolean
        Get
            Return blnTrialVersion
        End Get
        Set(ByVal Value As Boolean)
            blnTrialVersion = Value
        End Set
    End Property

    Friend Property frmSplash() As Form
        Get
            Return objSplash
        End Get

        Set(ByVal Value As Form)
            objSplash = Value
        End Set
    End Property

#End Region


End Module
