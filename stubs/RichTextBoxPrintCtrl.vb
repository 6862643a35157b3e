' Stand-in for RichTextBoxPrintCtrl (an outside control that can't be had): a RichTextBox that
' prints its text. Print draws the text from charFrom to charTo into the page's margins, in the
' box's font and colour, wrapped at word breaks, whole lines only, and returns the position of the
' first character that did not fit, where the next page goes on.
Namespace Global.RichTextBoxPrintCtrl.RichTextBoxPrintCtrl

    Public Class RichTextBoxPrintCtrl
        Inherits System.Windows.Forms.RichTextBox

        Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Integer
            Dim strText As String = Text.Substring(charFrom, charTo - charFrom)
            Dim fmt As New StringFormat(StringFormatFlags.LineLimit)
            Dim intFitted, intLines As Integer
            e.Graphics.MeasureString(strText, Font, e.MarginBounds.Size, fmt, intFitted, intLines)
            Using br As New SolidBrush(ForeColor)
                e.Graphics.DrawString(strText.Substring(0, intFitted), Font, br, e.MarginBounds, fmt)
            End Using
            Return charFrom + intFitted
        End Function
    End Class

End Namespace
