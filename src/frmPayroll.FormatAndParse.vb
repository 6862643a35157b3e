' Turns the raw values of a data binding into display text for the payroll form's text boxes.
' DataFormat finds out which control the calling Binding is attached to and rewrites e.Value to
' suit that field. Dates get a month/day/year pattern, the SSN gets a dashed mask, hour and input
' fields get fixed-point text, and pay and tax amounts get currency text. DataParse is the
' matching handler for converting back, but it leaves the value as it is.
Option Compare Text
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32

Partial Public Class frmPayroll
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region
	
	
    ''' <summary>
    ''' The signature matches ConvertEventHandler, so the method can handle a Binding's Format
    ''' event. Each If tests the sender's bound control on its own, with no ElseIf. A control
    ''' matches at most one block, so reordering the blocks does not change the result. A binding on
    ''' a control not listed here passes through unchanged.
    ''' </summary>
    Private Sub DataFormat(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
        If CType(sender, System.Windows.Forms.Binding).Control Is txtDateEndPeriod Then
            ' IsDate guards the conversion, so a null, DBNull or unparseable value is shown
            ' without formatting. The end-period and start-period boxes use the same pattern.
            If IsDate(e.Value) Then
                e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
            End If
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtDateStartPeriod Then
            If IsDate(e.Value) Then
                e.Value = Format(CDate(e.Value), "MM/dd/yyyy")
            End If
        End If
        ' Only a value that is already numeric is masked; text that already has dashes fails
        ' IsNumeric and is shown unchanged. For example, 012345678 becomes "012-34-5678".
        If CType(sender, System.Windows.Forms.Binding).Control Is txtSSN Then
            If IsNumeric(e.Value) Then
                ' CDbl gives a number to the custom pattern, which fills the zeros from the right.
                ' The zero placeholders pad leading digits, and any fraction is rounded away.
                e.Value = CDbl(e.Value).ToString("000-00-0000")
            End If
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtSalaryAnnual Then
            ' A value that is not numeric, such as DBNull, becomes 0 first, so the box shows a
            ' zero amount instead of failing. For example, 52000 becomes "$52,000.00" under a US
            ' English culture.
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtPayHourly Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtHrsRegular Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            ' "F" gives fixed-point text with the culture's default number of decimals, which is
            ' two under US English. So 40 becomes "40.00", and a missing value becomes "0.00". The
            ' same guard and format repeat for the overtime, vacation, sick and five user-defined
            ' input boxes.
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtHrsOT Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtHrsVacation Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtHrsSick Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD1Input Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD2Input Then

            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD3Input Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD4Input Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD5Input Then
            If Not IsNumeric(e.Value) Then e.Value = 0
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUDPay1Val Then
            ' Unlike the input boxes above, these value fields have no IsNumeric guard. CDbl
            ' receives e.Value as it is, so DBNull or non-numeric text raises an
            ' InvalidCastException out of the formatting event.
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUDPay2Val Then
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUDPay3Val Then
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUDPay4Val Then
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUDPay5Val Then
            e.Value = CDbl(e.Value).ToString("F")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtGrossIncome Then
            ' The gross, net, pay-component, tax and user-defined amount fields below all use
            ' currency format without a guard. For example, 1234.5 becomes "$1,234.50" under US
            ' English.
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtGrossTaxableIncome Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtGrossFICATaxableIncome Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtNetIncome Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtPaySalary Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtPayRegular Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtPayOT Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtPayVacation Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtPaySick Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtIncomeTax Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtSStax Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtMedicareTax Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtStateIncomeTax Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD1Val Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD2Val Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD3Val Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD4Val Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
        If CType(sender, System.Windows.Forms.Binding).Control Is txtUD5Val Then
            e.Value = CDbl(e.Value).ToString("C")
        End If
    End Sub
    ''' <summary>
    ''' The body is empty, so e.Value keeps the control's text, with currency symbols, group
    ''' separators or SSN dashes intact. Any conversion back to a number or date is left to whatever
    ''' handles the value after this event.
    ''' </summary>
    Private Sub DataParse(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ConvertEventArgs)
    End Sub
End Class
