Imports System.Drawing.Printing

''' <summary>
''' The editor of each tab: a RichTextBox that can also print a range of its text page by page.
''' </summary>
Public Class RichTextBoxPrintCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Draws as much of the text from charFrom up to charTo as fits the page's margin bounds and
    ''' returns the first character not printed.
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        Dim rest As String = Text.Substring(charFrom, charTo - charFrom)
        Dim area As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height)
        Dim fitted, lines As Integer
        Using format As New StringFormat(StringFormatFlags.LineLimit)
            e.Graphics.MeasureString(rest, Font, area, format, fitted, lines)
            fitted = Math.Max(fitted, Math.Min(1, rest.Length))
            Using brush As New SolidBrush(ForeColor)
                e.Graphics.DrawString(rest.Substring(0, fitted), Font, brush, e.MarginBounds, format)
            End Using
        End Using
        Return charFrom + fitted
    End Function

End Class
