''' <summary>
''' Fills the form's list view with a two-column table of keyboard shortcuts and what each one does
''' when the form loads, adding rows in the order they should be displayed.
''' </summary>
Public Class SES

#Region " Event Handlers "

    ''' <summary>
    ''' Each Items.Add puts the key text in the first column and returns the new row, and
    ''' SubItems.Add on that row fills the second column with its description.
    ''' </summary>
    Private Sub SES_Load( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load
        ' Set view to details.
        Me.ListView1.View = View.Details

        ' Add items to the ListView control.
        Dim Item_1 As ListViewItem
        Item_1 = ListView1.Items.Add("CTRL+C")
        Item_1.SubItems.Add("Copy the selected text to the Clipboard.")

        ' Item_2 is reassigned for every later row; this is harmless because each row already
        ' belongs to ListView1.Items once added.
        Dim Item_2 As ListViewItem
        Item_2 = ListView1.Items.Add("CTRL+V")
        Item_2.SubItems.Add("Paste text from the Clipboard.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+T")
        Item_2.SubItems.Add("Retrieves the tag block that the cursor is currently in.")


        Item_2 = ListView1.Items.Add("CTRL+D")
        Item_2.SubItems.Add("Delete visual block position.")


        Item_2 = ListView1.Items.Add("CTRL+F")
        Item_2.SubItems.Add("Opens text find box.")


        Item_2 = ListView1.Items.Add("CTRL+W")
        Item_2.SubItems.Add("Toggles wrapped mode.")

        Item_2 = ListView1.Items.Add("CTRL+Z")
        Item_2.SubItems.Add("Undo the last action.")


        Item_2 = ListView1.Items.Add("CTRL+Y")
        Item_2.SubItems.Add("Redo the last action.")
        Item_2 = ListView1.Items.Add("CTRL+L")
        Item_2.SubItems.Add("Add a list border.")

        Item_2 = ListView1.Items.Add("ALT+1,2,3,4,5,6,7,8,9")
        Item_2.SubItems.Add("Add the specified heading to the document.")

        Item_2 = ListView1.Items.Add("CTRL+K")
        Item_2.SubItems.Add("Paginate.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+E")
        Item_2.SubItems.Add("Export bookmark.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+B")
        ' The ${...} placeholders are plain text in the description and are shown as written, with
        ' nothing substituted here.
        Item_2.SubItems.Add("Bookmark: ${detail}.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+I")
        Item_2.SubItems.Add("Export image: ${title} ${src}.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+L")
        Item_2.SubItems.Add("Export link: ${href}*${detail}*${title}.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+V")
        Item_2.SubItems.Add("Embed movie: ${src}.")

        Item_2 = ListView1.Items.Add("CTRL+SHIFT+D")
        Item_2.SubItems.Add("Embed flash movie: ${src}.")

        Item_2 = ListView1.Items.Add("ALT+SHIFT+Right")
        Item_2.SubItems.Add("Indent text.")

        Item_2 = ListView1.Items.Add("ALT+SHIFT+Left")
        Item_2.SubItems.Add("Outdent text.")

        ' Three blank rows end the list; each still gets an empty subitem so it has a cell in both
        ' columns.
        Item_2 = ListView1.Items.Add("")
        Item_2.SubItems.Add("")

        Item_2 = ListView1.Items.Add("")
        Item_2.SubItems.Add("")

        Item_2 = ListView1.Items.Add("")
        Item_2.SubItems.Add("")


    End Sub

#End Region
End Class
