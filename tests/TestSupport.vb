' What the tests share: a fresh copy of the trial payroll file opened as the program opens one,
' and answers to the message boxes that the program shows.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class PayrollFileTest
    Implements IDisposable

    Friend ReadOnly dbh As New DBHelper
    Protected ReadOnly PayrollFile As String = dbh.AppPath & "\UserDataBase\Test.mde"
    ' The texts of the message boxes shown so far, and the answers they get in turn (then Cancel).
    Protected ReadOnly Messages As New List(Of String)
    Protected ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents tmr As New Timer With {.Interval = 20, .Enabled = True}

    Protected Sub New()
        FileCopy(dbh.TrialPayrollPathandName, PayrollFile)
        Module1.strPath = PayrollFile
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Dispose()
        Next
        If Dir(PayrollFile) <> "" Then Kill(PayrollFile)
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            If f.GetType.Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Cancel)
            End If
        Next
    End Sub

    ' Types into a box, then leaves it for the next one as Tab does.
    Protected Shared Sub Enter(ByVal box As Control, ByVal text As String, ByVal nextBox As Control)
        box.Focus()
        box.Text = text
        If TypeOf box Is TextBoxBase Then CType(box, TextBoxBase).Modified = True
        nextBox.Focus()
    End Sub

    Protected Sub Exec(ByVal sql As String)
        DBHelper.DBExecuteNonQuery(sql, dbh.strCnnPayroll)
    End Sub

    Protected Function Table(ByVal sql As String) As DataTable
        Table = New DataTable
        dbh.GetTable(Table, sql, dbh.strCnnPayroll)
    End Function
End Class
