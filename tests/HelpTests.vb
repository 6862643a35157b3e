' The help screen: each topic of the list loads its own help file, and a topic prints page after
' page until all its text is out.
Imports System.Drawing.Printing
Imports System.Reflection

Public Class HelpTests
    Inherits PayrollFileTest

    <Fact>
    Public Sub EachTopicLoadsItsHelpFile()
        Dim frm As New frmHelp
        frm.Show()
        For i As Integer = 0 To 7
            frm.lstFiles.SelectedIndex = i
            ' Each help file begins with its topic's title.
            Assert.Equal(frm.lstFiles.Items(i), frm.rtfHelp.Lines(0))
        Next
    End Sub

    <Fact>
    Public Sub TopicPrintsOnPagesUntilAllTextIsOut()
        Dim frm As New frmHelp
        frm.Show()
        frm.lstFiles.SelectedIndex = 1
        ' Mono prints only to a printer known to CUPS; this registers one by name, and the preview
        ' controller then draws the pages as images.
        Dim prn As Type = GetType(PrintDocument).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix")
        CType(prn.GetField("installed_printers", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing), System.Collections.Hashtable)("Test") = _
            Activator.CreateInstance(prn.Assembly.GetType("System.Drawing.Printing.SysPrn+Printer"), BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Object() {"", "", "", ""}, Nothing)
        With frm.PrintDocument1
            .PrinterSettings.PrinterName = "Test"
            .PrintController = New PreviewPrintController
            ' Margins that leave room for a few lines a page.
            .DefaultPageSettings.Margins = New Margins(100, 100, 100, 1000)
        End With
        ' Counts the pages and keeps whether the form asked for more after the last one; a print
        ' that would never end is stopped at 20 pages.
        Dim pages As Integer, last As Boolean
        AddHandler frm.PrintDocument1.PrintPage, Sub(s As Object, e As PrintPageEventArgs)
                                                     pages += 1
                                                     last = Not e.HasMorePages
                                                     e.Cancel = pages = 20
                                                 End Sub
        ' A second print starts again from the top of the text.
        For Each run As Integer In {1, 2}
            pages = 0
            frm.PrintDocument1.Print()
            Assert.InRange(pages, 2, 19)
            Assert.True(last)
        Next
    End Sub
End Class
