''' <summary>
''' Lets the user choose which items of a ToolStrip are shown, and in what order, through a
''' CustomizeDialog, and encodes that layout as a pipe-delimited string of item names and
''' "separator" tokens. ShowDialog fills the dialog's two lists from the strip's current items,
''' applies the user's choice or the default layout back to the strip, and returns the resulting
''' string. UpdateToolStripWithString replays such a string onto the strip without any dialog. Both
''' rebuild the strip the same way: separators are removed and every other item is hidden, then the
''' listed items are made visible and moved to the end in list order, with new separators added
''' between them. The ToolStrip field must be set before either method runs.
''' </summary>
Public Class CustomizeToolStrip
    ''' <summary>
    ''' The strip that is read and rearranged in place. Items are matched by Name throughout, so
    ''' each customizable item needs a distinct, non-empty Name to be placed reliably.
    ''' </summary>
    Public ToolStrip As ToolStrip
    ''' <summary>
    ''' ShowDialog indexes this for every enum member, so a replacement dictionary that lacks any
    ''' key makes ShowDialog throw KeyNotFoundException.
    ''' </summary>
    Public LanguageStrings As New Dictionary(Of CustomizableToolStripLanguageStrings, String)
    ''' <summary>
    ''' Layout applied on an Ignore result and by UpdateToolStripWithString when the saved string is
    ''' empty. An empty value hides the dialog's reset button.
    ''' </summary>
    Public DefaultSetting As String = ""

    ''' <summary>
    ''' Builds a new dictionary holding all thirteen keys and replaces LanguageStrings with it, so
    ''' each lookup in ShowDialog finds a caption.
    ''' </summary>
    Public Sub SetEnglishDictionary()
        Dim EnglishDictionary As New Dictionary(Of CustomizableToolStripLanguageStrings, String)
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.Add, "Add")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.AvailableToolBarButtons, "Available toolbar buttons:")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.Cancel, "Cancel")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.CurrentToolBatButtons, "Current toolbar buttons:")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.MoveDown, "Move down")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.MoveUp, "Move up")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.OK, "OK")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.Remove, "Remove")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.Reset, "Reset")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.Separator, "Separator")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.TitleBar, "Customize Toolbar")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.WarningTitle, "Confirm reset")
        EnglishDictionary.Add(CustomizableToolStripLanguageStrings.WarningText, "Are you sure you want to reset the toolbar?")
        Me.LanguageStrings = EnglishDictionary
    End Sub

    Public Sub New()
        SetEnglishDictionary()
    End Sub

    ''' <summary>
    ''' The English captions are loaded first so that passing Nothing still leaves a complete
    ''' dictionary. A supplied dictionary replaces it wholesale rather than merging, so it must
    ''' carry every key.
    ''' </summary>
    Public Sub New(ByVal ToolStrip As ToolStrip, Optional LanguageStrings As Dictionary(Of CustomizableToolStripLanguageStrings, String) = Nothing, Optional DefaultString As String = "")
        SetEnglishDictionary()
        Me.ToolStrip = ToolStrip
        If LanguageStrings IsNot Nothing Then
            Me.LanguageStrings = LanguageStrings
        End If
        Me.DefaultSetting = DefaultString
    End Sub


    ''' <summary>
    ''' Returns "|name|separator|..." built from the items actually applied for OK or Ignore, the
    ''' layout as it was before the dialog for Cancel, and an empty string for any other result.
    ''' </summary>
    Public Function ShowDialog() As String
        Dim Result As String = ""
        Dim Dialog As New CustomizeDialog
        If DefaultSetting = "" Then
            Dialog.ResetButton.Visible = False
        End If
        Dialog.AvailableButtonsLabel.Text = LanguageStrings(CustomizableToolStripLanguageStrings.AvailableToolBarButtons)
        Dialog.CurrentButtonsLabel.Text = LanguageStrings(CustomizableToolStripLanguageStrings.CurrentToolBatButtons)
        Dialog.OKButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.OK)
        Dialog.CancelButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Cancel)
        Dialog.ResetButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Reset)
        Dialog.MoveUpButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.MoveUp)
        Dialog.MoveDownButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.MoveDown)
        Dialog.AddButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Add)
        Dialog.RemoveButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Remove)
        Dialog.Text = LanguageStrings(CustomizableToolStripLanguageStrings.TitleBar)
        Dialog.SeparatorName = LanguageStrings(CustomizableToolStripLanguageStrings.Separator)
        ' Item 0 of the available list is taken to be the dialog's own separator entry, so it gets
        ' the same caption as separator rows.
        Dialog.AvailableListView.Items(0).Text = LanguageStrings(CustomizableToolStripLanguageStrings.Separator)
        Dialog.ResetWarningText = LanguageStrings(CustomizableToolStripLanguageStrings.WarningText)
        Dialog.ResetWarningTitle = LanguageStrings(CustomizableToolStripLanguageStrings.WarningTitle)
        ' Snapshot of the non-separator items, taken before the strip is changed. It is used later
        ' to find items by name while the collection is being reordered.
        Dim NonSeparatorItems As New List(Of ToolStripItem)
        For Each ToolStripItem As ToolStripItem In ToolStrip.Items
            If Not TypeOf ToolStripItem Is ToolStripSeparator Then
                NonSeparatorItems.Add(ToolStripItem)
            End If
        Next
        For Each ToolStripItem As ToolStripItem In ToolStrip.Items
            ' Visible or overflowed items count as current; hidden ones go to the available list.
            ' Hidden separators are left out, since the dialog's fixed separator entry stands for
            ' them.
            If ToolStripItem.Visible Or ToolStripItem.IsOnOverflow Then
                If TypeOf ToolStripItem Is ToolStripSeparator Then
                    Dim ListViewItem As New ListViewItem
                    ListViewItem.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Separator)
                    ListViewItem.Name = "separator"
                    Dialog.CurrentListView.Items.Add(ListViewItem)
                Else
                    Dim ListViewItem As New ListViewItem
                    ' The row label falls back from Text (with & mnemonic markers dropped, so
                    ' "&Save" shows as "Save") to ToolTipText, then Tag, then Name.
                    If Not ToolStripItem.Text = "" Then
                        ListViewItem.Text = ToolStripItem.Text.Replace("&", "")
                    ElseIf Not ToolStripItem.ToolTipText = "" Then
                        ListViewItem.Text = ToolStripItem.ToolTipText
                    ElseIf ToolStripItem.Tag <> "" Then
                        ListViewItem.Text = CStr(ToolStripItem.Tag)
                    Else
                        ListViewItem.Text = ToolStripItem.Name
                    End If
                    ListViewItem.Name = ToolStripItem.Name
                    If Not ToolStripItem.Image Is Nothing Then
                        ' Images are keyed by item Name, and the row's ImageKey points at that
                        ' entry.
                        Dialog.CurrentImageList.Images.Add(ToolStripItem.Name, ToolStripItem.Image)
                        ListViewItem.ImageKey = ToolStripItem.Name
                    End If
                    Dialog.CurrentListView.Items.Add(ListViewItem)
                End If
            Else
                If Not TypeOf ToolStripItem Is ToolStripSeparator Then
                    Dim ListViewItem As New ListViewItem
                    If Not ToolStripItem.Text = "" Then
                        ListViewItem.Text = ToolStripItem.Text.Replace("&", "")
                    ElseIf Not ToolStripItem.ToolTipText = "" Then
                        ListViewItem.Text = ToolStripItem.ToolTipText
                    ElseIf ToolStripItem.Tag <> "" Then
                        ListViewItem.Text = CStr(ToolStripItem.Tag)
                    Else
                        ListViewItem.Text = ToolStripItem.Name
                    End If
                    ListViewItem.Name = ToolStripItem.Name
                    If Not ToolStripItem.Image Is Nothing Then
                        Dialog.CurrentImageList.Images.Add(ToolStripItem.Name, ToolStripItem.Image)
                        ListViewItem.ImageKey = ToolStripItem.Name
                    End If
                    ' Hidden items go to the available list with the same labelling rules as
                    ' current ones.
                    Dialog.AvailableListView.Items.Add(ListViewItem)
                End If
            End If
        Next

        ' Captures the layout as it stands before the dialog. For example, visible Save, a
        ' separator and Print give "|Save|separator|Print", which is returned as-is on Cancel.
        Dim CurrentButtonListString As String = ""
        For Each ListViewItem As ListViewItem In Dialog.CurrentListView.Items
            If ListViewItem.Name = "separator" Then
                CurrentButtonListString += "|separator"
            Else
                For Each ToolStripItem As ToolStripItem In ToolStrip.Items
                    If ListViewItem.Name = ToolStripItem.Name Then
                        CurrentButtonListString += "|" + ToolStripItem.Name
                        Exit For
                    End If
                Next
            End If
        Next
        Dim DefaultStringArray() As String
        If DefaultSetting.Length > 0 Then
            ' The leading "#" is removed from the DefaultSetting field itself, so it stays
            ' stripped for later calls.
            If DefaultSetting(0) = "#" Then
                DefaultSetting = DefaultSetting.Substring(1)
            End If
            ' Splitting a string such as "|Save|separator" yields a leading empty token, which
            ' matches no item name and so changes nothing below.
            DefaultStringArray = DefaultSetting.Split("|")
        Else
            Dialog.ResetButton.Visible = False
        End If
        ' Ignore applies DefaultSetting, OK applies the dialog's current list, and Cancel leaves
        ' the strip untouched.
        Dim Answer As DialogResult = Dialog.ShowDialog
        If Answer = Windows.Forms.DialogResult.Ignore Then
            ' Items are copied to a list first because separators are removed inside the loop, and
            ' removing from ToolStrip.Items while enumerating it directly would fail.
            Dim ToolStripItems As New List(Of ToolStripItem)
            For Each ToolStripItem As Object In ToolStrip.Items
                ToolStripItems.Add(ToolStripItem)
            Next
            For Each ToolStripItem As ToolStripItem In ToolStripItems
                If TypeOf ToolStripItem Is ToolStripSeparator Then
                    ToolStrip.Items.Remove(ToolStripItem)
                Else
                    ToolStripItem.Visible = False
                End If
            Next
            ' Each named item is removed and re-added at the end, so after the loop the visible
            ' items follow the token order. Unlisted items stay hidden ahead of them.
            For Each ButtonString As String In DefaultStringArray
                If ButtonString = "separator" Then
                    Dim NewSeparator As New ToolStripSeparator
                    ' The generated name is never read back; saved layouts store only the token
                    ' "separator".
                    NewSeparator.Name = "vikon_separator" + New Random().Next.ToString
                    ToolStrip.Items.Add(NewSeparator)
                    Result += "|separator"
                Else
                    For Each ToolStripItem As ToolStripItem In NonSeparatorItems
                        If ButtonString = ToolStripItem.Name Then
                            ' The item is looked up by key in the live collection. A name listed
                            ' twice is moved again and appended to Result again, so it ends up at
                            ' its last position.
                            Dim NewToolStripItem As ToolStripItem = ToolStrip.Items(ToolStripItem.Name)
                            NewToolStripItem.Visible = True
                            ToolStrip.Items.RemoveByKey(ToolStripItem.Name)
                            ToolStrip.Items.Add(NewToolStripItem)
                            Result += "|" + ToolStripItem.Name
                        End If
                    Next
                End If
            Next
        ElseIf Answer = Windows.Forms.DialogResult.OK Then
            Dim ToolStripItems As New List(Of ToolStripItem)
            For Each ToolStripItem As Object In ToolStrip.Items
                ToolStripItems.Add(ToolStripItem)
            Next
            For Each ToolStripItem As ToolStripItem In ToolStripItems
                If TypeOf ToolStripItem Is ToolStripSeparator Then
                    ToolStrip.Items.Remove(ToolStripItem)
                Else
                    ToolStripItem.Visible = False
                End If
            Next
            ' Same rebuild as the reset branch, but the order comes from the rows the user left in
            ' the current list.
            For Each ListViewItem As ListViewItem In Dialog.CurrentListView.Items
                If ListViewItem.Name = "separator" Then
                    Dim NewSeparator As New ToolStripSeparator
                    NewSeparator.Name = "vikon_separator" + New Random().Next.ToString
                    ToolStrip.Items.Add(NewSeparator)
                    Result += "|separator"
                Else
                    For Each ToolStripItem As ToolStripItem In NonSeparatorItems
                        If ListViewItem.Name = ToolStripItem.Name Then
                            Dim NewToolStripItem As ToolStripItem = ToolStrip.Items(ToolStripItem.Name)
                            NewToolStripItem.Visible = True
                            ToolStrip.Items.RemoveByKey(ToolStripItem.Name)
                            ToolStrip.Items.Add(NewToolStripItem)
                            Result += "|" + ToolStripItem.Name
                        End If
                    Next
                End If
            Next
        ElseIf Answer = Windows.Forms.DialogResult.Cancel Then
            ' Only Cancel returns the pre-dialog layout; any other result leaves Result empty.
            Result = CurrentButtonListString
        End If
        Dialog.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' Applies a saved layout string with the same hide-then-re-add steps as ShowDialog. Names that
    ''' are not found on the strip are skipped, and items that are not listed end up hidden.
    ''' </summary>
    Public Sub UpdateToolStripWithString(SavedString As String)
        Dim StartsWithHash As Boolean = False
        If SavedString.Length > 0 Then
            If SavedString(0) = "#" Then
                StartsWithHash = True
            End If
        End If
        If StartsWithHash Then
            SavedString = SavedString.Substring(1)
        End If
        ' An empty string, or just "#", falls back to DefaultSetting. If both are empty, the split
        ' yields one empty token, so every item is hidden and all separators are removed.
        If SavedString = "" Then
            SavedString = DefaultSetting
        End If
        Dim SavedStringArray() As String
        SavedStringArray = SavedString.Split("|")
        ' Snapshot taken before any reordering, used to test each token against existing names.
        Dim NonSeparatorItems As New List(Of ToolStripItem)
        For Each ToolStripItem As ToolStripItem In ToolStrip.Items
            If Not TypeOf ToolStripItem Is ToolStripSeparator Then
                NonSeparatorItems.Add(ToolStripItem)
            End If
        Next
        ' Copied first because separators are removed while iterating.
        Dim ToolStripItems As New List(Of ToolStripItem)
        For Each ToolStripItem As Object In ToolStrip.Items
            ToolStripItems.Add(ToolStripItem)
        Next
        For Each ToolStripItem As ToolStripItem In ToolStripItems
            If TypeOf ToolStripItem Is ToolStripSeparator Then
                ToolStrip.Items.Remove(ToolStripItem)
            Else
                ToolStripItem.Visible = False
            End If
        Next
        For Each ButtonString As String In SavedStringArray

            If ButtonString = "separator" Then
                Dim NewSeparator As New ToolStripSeparator
                NewSeparator.Name = "vikon_separator" + New Random().Next.ToString
                ToolStrip.Items.Add(NewSeparator)
            Else
                For Each ToolStripItem As ToolStripItem In NonSeparatorItems
                    If ButtonString = ToolStripItem.Name Then
                        Dim NewToolStripItem As ToolStripItem = ToolStrip.Items(ToolStripItem.Name)
                        NewToolStripItem.Visible = True
                        ToolStrip.Items.RemoveByKey(ToolStripItem.Name)
                        ToolStrip.Items.Add(NewToolStripItem)
                    End If
                Next
            End If
        Next
    End Sub
End Class

''' <summary>
''' Keys of LanguageStrings, one per caption in the dialog; ShowDialog reads every member.
''' </summary>
Public Enum CustomizableToolStripLanguageStrings
    Add
    AvailableToolBarButtons
    Cancel
    CurrentToolBatButtons
    MoveDown
    MoveUp
    OK
    Remove
    Reset
    Separator
    TitleBar
    WarningTitle
    WarningText
End Enum
