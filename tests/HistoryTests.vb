' Payroll history and the manual (year-to-date) payroll entries, through frmHistory and
' frmManualData as the user drives them.
Public Class HistoryTests
    Inherits PayrollFileTest

    Public Sub New()
        Exec("INSERT INTO Employee (SSN, LName, FName) VALUES ('123-45-6789', 'Adams', 'Ann')")
    End Sub

    ' An archived record of Adams (or of Baker, 987-65-4321) for the period ending on the date.
    Private Sub Archive(ByVal period As String, ByVal ending As String, ByVal lname As String, ByVal gross As Integer, ByVal tax As Integer)
        Exec("INSERT INTO PayrollArchive (SSN, LName, FName, PayPeriodDesc, DateStartPeriod, DateEndPeriod, DateSubmitted, PayRegular, GrossIncome, IncomeTax, NetIncome) VALUES ('" & _
             If(lname = "Adams", "123-45-6789", "987-65-4321") & "', '" & lname & "', 'Ann', '" & period & "', '2026-01-01 00:00:00', '" & ending & " 00:00:00', '" & ending & " 10:00:00', " & _
             gross & ", " & gross & ", " & tax & ", " & (gross - tax) & ")")
    End Sub

    ' Types into a box and leaves it, as the user does.
    Private Shared Sub Enter(ByVal box As TextBox, ByVal text As String)
        box.Focus()
        box.Text = text
        box.Modified = True
        box.FindForm().SelectNextControl(box, True, True, True, True)
        Application.DoEvents()
    End Sub

    Private Shared Function Manual(ByVal ssn As String, Optional ByVal add As Boolean = False) As frmManualData
        Manual = New frmManualData
        Manual.strSSN = ssn
        Manual.blnAdd = add
        Manual.Show()
        Application.DoEvents()
    End Function

    <Fact>
    Public Sub ManualRecordIsAddedToTheArchive()
        For i As Integer = 1 To 5
            Exec("INSERT INTO UDPayrollDeductions (ID, Description, Taxable) VALUES (" & i & ", '" & If(i = 1, "Union", "") & "', 0)")
            Exec("INSERT INTO UDPayrollWages (ID, Description) VALUES (" & i & ", '" & If(i = 1, "Bonus", "") & "')")
        Next
        Dim frm As frmManualData = Manual("123-45-6789", True)
        Assert.Equal("Adams", frm.txtLname.Text)
        Assert.True(frm.txtUD1Val.Visible)
        Assert.False(frm.txtUD2Val.Visible)
        frm.dtpStartPeriod.Value = #1/1/2026#
        frm.dtpEndPeriod.Value = #3/31/2026#
        Enter(frm.txtHrsRegular, "40")
        Enter(frm.txtPayRegular, "1000")
        Enter(frm.txtUDPay1Val, "50")
        Enter(frm.txtIncomeTax, "100")
        Enter(frm.txtUD1Val, "20")
        Assert.Equal("1050.00", frm.txtGrossIncome.Text)
        Assert.Equal("930.00", frm.txtNetIncome.Text)
        Answers.Enqueue(DialogResult.Yes)
        frm.BtnEmployee.PerformClick()
        Application.DoEvents()

        Assert.Equal({"Would you like to save your changes?"}, Messages)
        Assert.True(frm.IsDisposed)
        Dim row As DataRow = Table("SELECT * FROM PayrollArchive").Rows.Cast(Of DataRow).Single
        Assert.Equal("Manual", row("PayPeriodDesc"))
        Assert.Equal(1050D, row("GrossIncome"))
        Assert.Equal(930D, row("NetIncome"))
        Assert.Equal(40.0F, row("HrsRegular"))
        Assert.Equal(#3/31/2026#, row("DateEndPeriod"))
        Assert.Equal("*Union", row("UD1Desc"))
        Assert.Equal("Bonus", row("UDPay1Desc"))
        Assert.Empty(Table("SELECT * FROM TempArchiveEditAdd").Rows)
    End Sub

    <Fact>
    Public Sub EditedManualValueIsSaved()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As frmManualData = Manual("123-45-6789")
        Assert.Equal("1 of 1", frm.lblRecord.Text)
        Enter(frm.txtIncomeTax, "150")
        Assert.Equal("850.00", frm.txtNetIncome.Text)
        frm.BtnEmployee.PerformClick()
        Application.DoEvents()

        Assert.Empty(Messages)
        Assert.True(frm.IsDisposed)
        Dim row As DataRow = Table("SELECT * FROM PayrollArchive").Rows(0)
        Assert.Equal(150D, row("IncomeTax"))
        Assert.Equal(850D, row("NetIncome"))
    End Sub

    <Fact>
    Public Sub NonNumericEntryIsRefused()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As frmManualData = Manual("123-45-6789")
        Enter(frm.txtIncomeTax, "ten")
        Assert.Equal("Must be greater than or equal to zero", frm.ErrorProvider1.GetError(frm.txtIncomeTax))
        Assert.Same(frm.txtIncomeTax, frm.ActiveControl)
        frm.BtnEmployee.PerformClick()
        Application.DoEvents()

        Assert.False(frm.IsDisposed)
        Assert.Equal(100D, Table("SELECT * FROM PayrollArchive").Rows(0)("IncomeTax"))
    End Sub

    <Fact>
    Public Sub ManualRecordsAreMovedThroughAndDeleted()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Archive("Manual", "2026-06-30", "Adams", 2000, 200)
        Dim frm As frmManualData = Manual("123-45-6789")
        Assert.Equal("1 of 2", frm.lblRecord.Text)
        frm.btnNext.PerformClick()
        Assert.Equal("2 of 2", frm.lblRecord.Text)
        Assert.Equal(#6/30/2026#, frm.dtpEndPeriod.Value)
        Assert.Equal("2000.00", frm.txtGrossIncome.Text)
        Answers.Enqueue(DialogResult.Yes)
        frm.btnDelete.PerformClick()

        Assert.Equal("1 of 1", frm.lblRecord.Text)
        Assert.Equal(#3/31/2026#, Table("SELECT * FROM PayrollArchive").Rows.Cast(Of DataRow).Single()("DateEndPeriod"))
    End Sub

    <Fact>
    Public Sub CancelledEditIsNotSaved()
        Archive("Manual", "2026-03-31", "Adams", 1000, 100)
        Dim frm As frmManualData = Manual("123-45-6789")
        Enter(frm.txtIncomeTax, "150")
        Assert.True(frm.btnCancel.Enabled)
        frm.btnCancel.PerformClick()
        Application.DoEvents()
        Assert.Equal("100.00", frm.txtIncomeTax.Text)
        frm.BtnEmployee.PerformClick()

        Assert.Equal(100D, Table("SELECT * FROM PayrollArchive").Rows(0)("IncomeTax"))
    End Sub
End Class
