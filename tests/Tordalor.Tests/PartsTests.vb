Imports System.Drawing

' The public parts that the program itself does not use, used as their code intends.
<Collection("Program")>
Public Class PartsTests

    <Fact>
    Public Sub ColorComboBoxListsTheColorsAndShowsTheOneChosen()
        Using f As New Form, box As New Tordalor.ColorComboBox
            f.Controls.Add(box)
            f.Show()
            ' The list contains named colours such as Red but leaves out Transparent and every
            ' system colour.
            Assert.Contains(Color.Red, box.Items.Cast(Of Color))
            Assert.DoesNotContain(Color.Transparent, box.Items.Cast(Of Color))
            Assert.DoesNotContain(box.Items.Cast(Of Color), Function(c) c.IsSystemColor)

            box.SelectedIndex = box.Items.IndexOf(Color.Red)
            Assert.Equal(Color.Red, box.SelectedItem)
            ' The drawn control is sampled 10 pixels in from the left at half its height, which is
            ' where the chosen colour's swatch must show red.
            Using bmp As New Bitmap(box.Width, box.Height)
                box.DrawToBitmap(bmp, New Rectangle(Point.Empty, box.Size))
                Assert.Equal(Color.Red.ToArgb(), bmp.GetPixel(10, box.Height \ 2).ToArgb())
            End Using
            ' A larger font (held at 12 points) makes the items taller.
            Dim itemHeight = box.ItemHeight
            ' Asking for a 14-point font must leave the font at 12 points, and the items must
            ' still end up taller than before the change.
            box.Font = New Font(box.Font.FontFamily, 14)
            Assert.Equal(12, box.Font.SizeInPoints)
            Assert.True(box.ItemHeight > itemHeight)
        End Using
    End Sub

    <Fact>
    Public Sub ShowMessageTitlesEachTypeOfMessage()
        Dialogs.Clear()
        Try
            ' One OK is queued for each of the three messages. Each message type must give its own
            ' title, matched in call order.
            For i = 1 To 3 : Dialogs.Expect(DialogResult.OK) : Next
            Classes.ShowMessage("x", Classes.MessageType.Felmeddelande)
            Classes.ShowMessage("x", Classes.MessageType.Varning)
            Classes.ShowMessage("x", Classes.MessageType.Information)
            Assert.Equal(New String() {"Fel", "Varning", "Information"}, Dialogs.Seen)
        Finally
            Dialogs.Clear()
        End Try
    End Sub

    <Fact>
    Public Sub DividerDrawsALineAlongItsTop()
        Using f As New Form, d As New Tordalor.Divider With {.Width = 100, .Height = 10}
            ' The control is put on a shown form so that it has a handle before it is drawn to the
            ' bitmap.
            f.Controls.Add(d)
            f.Show()
            Using bmp As New Bitmap(d.Width, d.Height)
                d.DrawToBitmap(bmp, New Rectangle(Point.Empty, d.Size))
                ' At x = 50, row 0 must be ControlDark and row 5, halfway down the 10-pixel
                ' height, must be the background colour.
                Assert.Equal(SystemColors.ControlDark.ToArgb(), bmp.GetPixel(50, 0).ToArgb())
                Assert.Equal(d.BackColor.ToArgb(), bmp.GetPixel(50, 5).ToArgb())
            End Using
        End Using
    End Sub

End Class
