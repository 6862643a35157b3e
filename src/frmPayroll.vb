' Declares a Windows Forms form class: its controls as WithEvents fields (group boxes, labels,
' text boxes, combo boxes, buttons, a MainMenu with menu items and an ErrorProvider) and a set of
' private string and Boolean fields. Option Compare Text makes =, <, >, Like and similar string
' comparisons written in this file ignore case and follow the culture's text sort order, so two
' strings that differ only in letter case compare as equal.
Option Compare Text

Imports DorneVia.DBHelper



Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Left unassigned, this field is Nothing, so code that disposes components or adds them
    ''' through it has to test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field here is declared WithEvents, so Handles clauses can bind to it.
    ''' Assigning a new control to such a field detaches the handlers from the old instance and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnLoadEmployee As System.Windows.Forms.Button
    Friend WithEvents cboDateSelected As System.Windows.Forms.ComboBox
    Friend WithEvents lblDateSelected As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtUDPay5ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay4ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay3ValA As System.Windows.Forms.TextBox
    Friend WithEvents lblUDPay1Symbol As System.Windows.Forms.Label
    Friend WithEvents txtUDPay2ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay1ValA As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage5A As System.Windows.Forms.Label
    Friend WithEvents lblLine1 As System.Windows.Forms.Label
    Friend WithEvents lblLine2 As System.Windows.Forms.Label
    Friend WithEvents txtUD1Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD2Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD3Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD4Val As System.Windows.Forms.TextBox
    Friend WithEvents txtUD5Val As System.Windows.Forms.TextBox
    Friend WithEvents txtSStax As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage1 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay2Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage2 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay3Val As System.Windows.Forms.TextBox
    Friend WithEvents grpControls As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelectEmployee As System.Windows.Forms.Label
    Friend WithEvents cboEmployeeSelect As System.Windows.Forms.ComboBox
    Friend WithEvents grpUDInputs As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' MenuItem and MainMenu are the older Windows Forms menu classes, and the menu appears only
    ''' once a MainMenu is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents mnuBackToMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtPayperiodDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUDPay2Symbol As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUDPay3Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDPay4Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDPay5Symbol As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' ErrorProvider draws an error icon beside whichever control SetError is called for and shows
    ''' the message as a tooltip. It flags the input without stopping the user from moving focus
    ''' away.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblUD3 As System.Windows.Forms.Label
    Friend WithEvents txtUD4Input As System.Windows.Forms.TextBox
    Friend WithEvents lblUD4 As System.Windows.Forms.Label
    Friend WithEvents txtUD5Input As System.Windows.Forms.TextBox
    Friend WithEvents lblUD5 As System.Windows.Forms.Label
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblLname As System.Windows.Forms.Label
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents lblFname As System.Windows.Forms.Label
    Friend WithEvents txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents lblMInit As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents grpWages As System.Windows.Forms.GroupBox
    Friend WithEvents btnDeleteAll As System.Windows.Forms.Button
    Friend WithEvents cboEmployees As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmployees As System.Windows.Forms.Label
    Friend WithEvents mnuSubmitPayroll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSubmit As System.Windows.Forms.MenuItem
    Friend WithEvents lblUDInput4 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput1 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput2 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput3 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput5 As System.Windows.Forms.Label
    Friend WithEvents lblPay As System.Windows.Forms.Label
    Friend WithEvents lblHrs As System.Windows.Forms.Label
    Friend WithEvents btnSubmitPayroll As System.Windows.Forms.Button
    Friend WithEvents lblUDWage1A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage2A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage3A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage4A As System.Windows.Forms.Label
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents txtGrossFICATaxableIncome As System.Windows.Forms.TextBox

#End Region

#Region "Module Level Variables"

    ''' <summary>
    ''' String fields start as Nothing until assigned, so calling a String instance member on one
    ''' before assignment throws a NullReferenceException.
    ''' </summary>
    Private mstrQuery As String
    Private mstrCnnPayroll As String
    ''' <summary>
    ''' Boolean fields start as False. Each flag keeps its value for the form's lifetime until code
    ''' changes it, so a flag that is set and never reset carries over into later events.
    ''' </summary>
    Private mblnEdit As Boolean
    Private mstrDate As String
    Private mblnLoading As Boolean
    Private mblnbinding As Boolean
    Private mblnDateTextChanged As Boolean
    Private mblnInputError As Boolean
    Private mblnSaveData As Boolean
#End Region

End Class
