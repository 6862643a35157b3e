' What the tests share: a fresh copy of the trial payroll file opened as the program opens one,
' answers to the message boxes and file dialogs that the program shows, and a driver for its other
' modal forms.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class PayrollFileTest
    Implements IDisposable

    Friend ReadOnly dbh As New DBHelper
    Protected ReadOnly PayrollFile As String = dbh.AppPath & "\UserDataBase\Test.mde"
    ' The texts of the message boxes shown so far, and the answers they get in turn (then Cancel).
    Protected ReadOnly Messages As New List(Of String)
    Protected ReadOnly Answers As New Queue(Of DialogResult)
    ' The file names typed into the file dialogs shown, in turn (then the dialog is cancelled).
    Protected ReadOnly FileNames As New Queue(Of String)
    Private ReadOnly mAnswered As New List(Of Form)
    Private ReadOnly mSeen As New HashSet(Of Form)
    Private WithEvents tmr As New Timer With {.Interval = 20, .Enabled = True}

    Protected Sub New()
        FileCopy(dbh.TrialPayrollPathandName, PayrollFile)
        Module1.strPath = PayrollFile
    End Sub

    ' Closes every form of the test, the dialogs too: Mono would otherwise dispose them on its
    ' finalizer thread, where they fail.
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
        For Each f As Form In mSeen.Union(Application.OpenForms.Cast(Of Form)).ToList
            f.Dispose()
        Next
        If Dir(PayrollFile) <> "" Then Kill(PayrollFile)
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            mSeen.Add(f)
            If f.GetType.Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                Messages.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Cancel)
            ElseIf f.GetType.Name = "DialogForm" AndAlso f.Visible AndAlso Not mAnswered.Contains(f) Then
                mAnswered.Add(f)
                AddHandler f.VisibleChanged, Sub() If Not f.Visible Then mAnswered.Remove(f)
                Dim dlg As Object = f.GetType.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                If FileNames.Count > 0 Then
                    FileDialogPart(dlg, "fileNameComboBox").Text = FileNames.Dequeue()
                    CType(FileDialogPart(dlg, "openSaveButton"), Button).PerformClick()
                Else
                    CType(FileDialogPart(dlg, "cancelButton"), Button).PerformClick()
                End If
            End If
        Next
    End Sub

    ' What the user's click on a label, or coming back to a window, raises.
    Protected Shared Sub Raise(ByVal c As Control, ByVal onEvent As String)
        c.GetType.GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Runs the action on the next modal form of type T once it shows; the action must close it.
    ' Check then stops waiting, and fails if the form did not show or throws again an error met
    ' (the form is closed on it).
    Private drive As Timer
    Private failure As Exception
    Protected Sub OnDialog(Of T As Form)(ByVal action As Action(Of T))
        failure = New Exception(GetType(T).Name & " did not show")
        drive = New Timer With {.Interval = 20, .Enabled = True}
        AddHandler drive.Tick, Sub()
                                   Dim dlg As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dlg Is Nothing Then Exit Sub
                                   drive.Stop()
                                   failure = Nothing
                                   Try
                                       action(dlg)
                                       If dlg.Visible Then Throw New Exception(dlg.Name & " stayed open")
                                   Catch ex As Exception
                                       failure = ex
                                       dlg.Dispose()
                                   End Try
                               End Sub
    End Sub
    Protected Sub Check()
        drive.Dispose()
        If failure IsNot Nothing Then Throw New Exception("in the dialog", failure)
    End Sub

    Private Shared Function FileDialogPart(ByVal dlg As Object, ByVal name As String) As Control
        Return CType(GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg), Control)
    End Function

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
