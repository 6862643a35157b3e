Imports System.Data.SqlClient

''' <summary>
''' Renames an employee's SSN in Employee, PayrollArchive and TempWageData. It first rejects the new
''' SSN if any of those tables already contains it.
''' </summary>
Public Class frmSSNReplace

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Local Variables and Objects"

    Dim dbh As DBHelper = New DBHelper()
    Private mstrSSN As String
    Private mstrSSNReplace As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' The caller sets this before showing the form; Load copies it into txtSSN.
    ''' </summary>
    Public Property strSSN() As String
        Get

        End Get
        Set(ByVal Value As String)
            mstrSSN = Value
        End Set
    End Property

#End Region

#Region "Form and Control Events"

    'Perform form initializations
    Private Sub frmSSNReplace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtSSN.Text = mstrSSN

    End Sub
    'Replace old SSN with new 
    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        Dim dt As DataTable = New DataTable()
        Dim strQuerySelect As String

        ' Requires ddd-dd-dddd, allowing surrounding whitespace; the \1 backreference makes the
        ' second separator match the first hyphen. "123-45-6789" passes, "123456789" fails.
        Dim SSNregex As New System.Text.RegularExpressions.Regex("^\s*\d{3}(-)\d{2}\1(\d{4})\s*$")

        ' Both the current and the new SSN must be in dashed form before any database work starts.
        If SSNregex.IsMatch(txtSSNRename.Text) And SSNregex.IsMatch(txtSSN.Text) Then

            strQuerySelect = "SELECT SSN FROM PayrollArchive where SSN = '" & txtSSNRename.Text & "'"
            ' The same DataTable is reused for all three lookups, so it is cleared to keep rows
            ' from an earlier query from being counted.
            dt.Clear()
            dbh.GetTable(dt, strQuerySelect, CType(dbh.strCnnPayroll, String))
            If dt.Rows.Count > 0 Then
                MsgBox("The SSN " & txtSSNRename.Text & " has already been associated with another employee and used in payroll processing. The new SSN can not be used.")
                Exit Sub
            End If

            strQuerySelect = "SELECT SSN FROM Employee where SSN = '" & txtSSNRename.Text & "'"
            dt.Clear()
            dbh.GetTable(dt, strQuerySelect, CType(dbh.strCnnPayroll, String))
            If dt.Rows.Count > 0 Then
                MsgBox("The SSN " & txtSSNRename.Text & " is currently associated with another employee.  The new SSN can not be used.")
                Exit Sub
            End If

            strQuerySelect = "SELECT SSN FROM TempWageData where SSN = '" & txtSSNRename.Text & "'"
            dt.Clear()
            dbh.GetTable(dt, strQuerySelect, CType(dbh.strCnnPayroll, String))
            If dt.Rows.Count > 0 Then
                MsgBox("The SSN " & txtSSNRename.Text & " is currently associated with another employee.  The new SSN can not be used.")
                Exit Sub
            End If

            ' The three updates run as separate calls in this order, each matching rows by the old
            ' SSN.
            strQuerySelect = "UPDATE Employee  SET  [SSN]= '" & txtSSNRename.Text & "' Where SSN='" & txtSSN.Text & "'"
            DBHelper.DBExecuteNonQuery(strQuerySelect, CType(dbh.strCnnPayroll, String))

            strQuerySelect = "UPDATE PayrollArchive  SET  [SSN]= '" & txtSSNRename.Text & "' Where SSN='" & txtSSN.Text & "'"
            DBHelper.DBExecuteNonQuery(strQuerySelect, CType(dbh.strCnnPayroll, String))

            strQuerySelect = "UPDATE TempWageData  SET  [SSN]= '" & txtSSNRename.Text & "' Where SSN='" & txtSSN.Text & "'"
            DBHelper.DBExecuteNonQuery(strQuerySelect, CType(dbh.strCnnPayroll, String))

            MsgBox("SSN was updated successfully")
            Me.Close()
        Else
            MsgBox("SSN must enter a 9 digit Social Security Number")
        End If

    End Sub
    'Close Form
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On leaving the box, exactly nine bare digits are reformatted. For example, "012345678"
    ''' becomes 12345678 via CDbl, and the mask restores it as "012-34-5678".
    ''' </summary>
    Private Sub txtSSNRename_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSSNRename.Leave
        Dim SSNregex As New System.Text.RegularExpressions.Regex("^\s*\d{3}(-)\d{2}\1(\d{4})\s*$")

        If txtSSNRename.Text Like "#########" Then
            mstrSSNReplace = CDbl(txtSSNRename.Text).ToString("000-00-0000")
            txtSSNRename.Text = mstrSSNReplace
        End If
        ' Only warns the user; focus is not kept in the box, and the click handler checks the
        ' format again.
        If Not SSNregex.IsMatch(txtSSNRename.Text) Then
            MsgBox("SSN must enter a 9 digit Social Security Number")
            Exit Sub
        End If
    End Sub
#End Region


End Class
