Imports System.Drawing.Printing

''' <summary>
''' The editor of each tab: a RichTextBox that can also print a range of its text page by page.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Draws as much of the text from charFrom up to charTo as fits the page's margin bounds and
    ''' returns the first character not printed. The margin bounds, in hundredths of an inch, are laid
    ''' out in the page's unit: points on a printer's page, where Mono measures and draws text in points.
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        Dim rest As String = Text.Substring(charFrom, charTo - charFrom)
        Dim scale As Single = If(e.Graphics.PageUnit = GraphicsUnit.Point, 72 / 100, 1)
        Dim bounds As New RectangleF(e.MarginBounds.X * scale, e.MarginBounds.Y * scale, e.MarginBounds.Width * scale, e.MarginBounds.Height * scale)
        Dim area As SizeF = bounds.Size
        Dim fitted, lines As Integer
        Using format As New StringFormat(StringFormatFlags.LineLimit)
            e.Graphics.MeasureString(rest, Font, area, format, fitted, lines)
            fitted = Math.Max(fitted, Math.Min(1, rest.Length))
            Using brush As New SolidBrush(ForeColor)
                e.Graphics.DrawString(rest.Substring(0, fitted), Font, brush, bounds, format)
            End Using
        End Using
        Return charFrom + fitted
    End Function

End Class
