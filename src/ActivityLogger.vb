Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows

Public Class ActivityLogger

    Private StringToPrint As String

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The text is copied first because each page shortens StringToPrint, and a fresh copy
        ' restarts printing from the top.
        StringToPrint = rtcLogger.Text
        PrintDocument1.Print()
    End Sub
    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) _
               Handles PrintDocument1.PrintPage

        'e sender is the PrintPageEventArgs 
        'it contains all of the Events Arguments for this event
        'it is where the Graphics property is stored. 
        'We get that from there.

        Dim strFormat As New StringFormat() 'set format rules
        Dim textFont As Font = rtcLogger.Font

        ' subtract textFont.GetHeight(e.Graphics) from height to ensure you don't 
        'crop the bottom row of text
        Dim layoutRectangle As New RectangleF(e.MarginBounds.Left,
         e.MarginBounds.Top,
         e.MarginBounds.Width,
         e.MarginBounds.Height)
        ' The measure area is one text line shorter than the drawn rectangle, so the last measured
        ' line isn't cropped at the bottom margin.
        Dim layoutSize As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - textFont.GetHeight(e.Graphics))

        strFormat.Trimming = StringTrimming.Word 'trim whole words

        ' Measure the string to see how much can print on one page
        Dim numChars, numLines As Integer
        e.Graphics.MeasureString(StringToPrint, textFont, layoutSize, strFormat, numChars, numLines)

        ' get the chars we know will fit to print on the page
        Dim stringForPage As String = StringToPrint.Substring(0, numChars)

        ' print it
        e.Graphics.DrawString(stringForPage, textFont, Brushes.Black,
         layoutRectangle, strFormat)

        ' The leftover text stays in StringToPrint for the next PrintPage call. An empty log
        ' prints one blank page and stops.
        If numChars < StringToPrint.Length Then
            ' if some didn't fit, trim to what did
            StringToPrint = StringToPrint.Substring(numChars)
            e.HasMorePages = True ' more pages
        Else
            e.HasMorePages = False
        End If
    End Sub
    Private Sub ActivityLogger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnPrint.BackColor = CommonStuff.GarmeLixBlue
        btnPrint.ForeColor = System.Drawing.Color.White
        btnSave.BackColor = CommonStuff.GarmeLixBlue
        btnSave.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Saves Rtf, not Text, to keep formatting, and overwrites the same file each time.
        System.IO.File.WriteAllText(CommonStuff.LogOutput & "\ActivityLogger.rtf", rtcLogger.Rtf)
    End Sub
End Class
