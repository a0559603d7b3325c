''' <summary>
''' Drives a ToolStrip's layout from a pipe-separated list of item names, where "separator" marks a
''' separator. An item's Name is the key both for the saved text and for the list entries in the
''' dialog, so names must be unique and non-empty.
''' </summary>
Public Class CustomizeToolStrip
    Public ToolStrip As ToolStrip
    Public LanguageStrings As New Dictionary(Of CustomizableToolStripLanguageStrings, String)
    Public DefaultSetting As String = ""

    ''' <summary>
    ''' This replaces the whole dictionary. ShowDialog looks up every key, so any dictionary used
    ''' here must contain all of them or a KeyNotFoundException is thrown.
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
    ''' A supplied dictionary replaces the English one outright rather than being merged with it, so
    ''' it must be complete.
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
    ''' Returns the new layout, for example "|New|separator|Save". The leading "|" yields an empty
    ''' first element on Split, which matches no item and is skipped. Cancel returns the layout as
    ''' it was, and any other result returns "".
    ''' </summary>
    Public Function ShowDialog() As String
        Dim Result As String = ""
        Dim Form As New CustomizeDialog
        If DefaultSetting = "" Then
            Form.ResetButton.Visible = False
        End If
        Form.AvailableButtonsLabel.Text = LanguageStrings(CustomizableToolStripLanguageStrings.AvailableToolBarButtons)
        Form.CurrentButtonsLabel.Text = LanguageStrings(CustomizableToolStripLanguageStrings.CurrentToolBatButtons)
        Form.OKButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.OK)
        Form.CancelButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Cancel)
        Form.ResetButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Reset)
        Form.MoveUpButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.MoveUp)
        Form.MoveDownButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.MoveDown)
        Form.AddButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Add)
        Form.RemoveButton.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Remove)
        Form.Text = LanguageStrings(CustomizableToolStripLanguageStrings.TitleBar)
        Form.SeparatorName = LanguageStrings(CustomizableToolStripLanguageStrings.Separator)
        ' This assumes the dialog's available list already holds the separator entry at index 0.
        Form.AvailableListBox.Items(0).Text = LanguageStrings(CustomizableToolStripLanguageStrings.Separator)
        Form.ResetWarningText = LanguageStrings(CustomizableToolStripLanguageStrings.WarningText)
        Form.ResetWarningTitle = LanguageStrings(CustomizableToolStripLanguageStrings.WarningTitle)
        ' Non-separator items are captured now because the rebuild below removes every separator
        ' from ToolStrip.Items.
        Dim SeparatedToolStripItems As New List(Of ToolStripItem)
        For Each ToolStripItem As ToolStripItem In ToolStrip.Items
            If Not TypeOf ToolStripItem Is ToolStripSeparator Then
                SeparatedToolStripItems.Add(ToolStripItem)
            End If
        Next
        For Each ToolStripItem As ToolStripItem In ToolStrip.Items
            ' Items pushed to the overflow count as shown, so they stay in the current list rather
            ' than moving to the available one.
            If ToolStripItem.Visible Or ToolStripItem.IsOnOverflow Then
                If TypeOf ToolStripItem Is ToolStripSeparator Then
                    Dim ListViewItem As New ListViewItem
                    ListViewItem.Text = LanguageStrings(CustomizableToolStripLanguageStrings.Separator)
                    ListViewItem.Name = "separator"
                    Form.CurrentListBox.Items.Add(ListViewItem)
                Else
                    Dim ListViewItem As New ListViewItem
                    If Not ToolStripItem.Text = "" Then
                        ' "&" is removed so mnemonic markers do not show in the list.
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
                        Form.CurrentImageList.Images.Add(ToolStripItem.Name, ToolStripItem.Image)
                        ListViewItem.ImageKey = ToolStripItem.Name
                    End If
                    Form.CurrentListBox.Items.Add(ListViewItem)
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
                        Form.CurrentImageList.Images.Add(ToolStripItem.Name, ToolStripItem.Image)
                        ListViewItem.ImageKey = ToolStripItem.Name
                    End If
                    Form.AvailableListBox.Items.Add(ListViewItem)
                End If
            End If
        Next

        Dim CurrentButtonListString As String = ""
        ' Only names still present in ToolStrip.Items are written, so entries without a matching
        ' item are dropped from the Cancel result.
        For Each ListViewItem As ListViewItem In Form.CurrentListBox.Items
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
            ' A leading "#" is accepted and stripped. This rewrites DefaultSetting itself.
            If DefaultSetting(0) = "#" Then
                DefaultSetting = DefaultSetting.Substring(1)
            End If
            DefaultStringArray = DefaultSetting.Split("|")
        Else
            Form.ResetButton.Visible = False
        End If
        Dim ResetDialog As DialogResult = Form.ShowDialog
        ' The reset result rebuilds from DefaultStringArray, which is only assigned when
        ' DefaultSetting is non-empty.
        If ResetDialog = Windows.Forms.DialogResult.Ignore Then
            ' The items are copied first because removing from ToolStrip.Items while enumerating
            ' it would break the loop.
            Dim ToolStripItems As New List(Of ToolStripItem)
            For Each ToolStripItem As Object In ToolStrip.Items
                ToolStripItems.Add(ToolStripItem)
            Next
            For Each ToolStripItem As ToolStripItem In ToolStripItems
                ' Separators are discarded and recreated later. Buttons are only hidden, so
                ' buttons left out of the layout remain on the strip, invisible.
                If TypeOf ToolStripItem Is ToolStripSeparator Then
                    ToolStrip.Items.Remove(ToolStripItem)
                Else
                    ToolStripItem.Visible = False
                End If
            Next
            Dim I As Integer = 0
            For Each ButtonString As String In DefaultStringArray
                If ButtonString = "separator" Then
                    Dim Separator As New ToolStripSeparator
                    Separator.Name = "vikon_separator" + New Random().Next.ToString
                    ToolStrip.Items.Add(Separator)
                    Result += "|separator"
                Else
                    For Each ToolStripItem As ToolStripItem In SeparatedToolStripItems
                        If ButtonString = ToolStripItem.Name Then
                            Dim NewToolStripItem As ToolStripItem = ToolStrip.Items(ToolStripItem.Name)
                            NewToolStripItem.Visible = True
                            ' Removing and re-adding the item moves it to the end, so the strip
                            ' ends up in the listed order.
                            ToolStrip.Items.RemoveByKey(ToolStripItem.Name)
                            ToolStrip.Items.Add(NewToolStripItem)
                            Result += "|" + ToolStripItem.Name
                        End If
                    Next
                End If
                I += 1
            Next
        ElseIf ResetDialog = Windows.Forms.DialogResult.OK Then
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
            Dim I As Integer = 0
            For Each ListViewItem As ListViewItem In Form.CurrentListBox.Items
                If ListViewItem.Name = "separator" Then
                    Dim Separator As New ToolStripSeparator
                    Separator.Name = "vikon_separator" + New Random().Next.ToString
                    ToolStrip.Items.Add(Separator)
                    Result += "|separator"
                Else
                    For Each ToolStripItem As ToolStripItem In SeparatedToolStripItems
                        If ListViewItem.Name = ToolStripItem.Name Then
                            Dim NewToolStripItem As ToolStripItem = ToolStrip.Items(ToolStripItem.Name)
                            NewToolStripItem.Visible = True
                            ToolStrip.Items.RemoveByKey(ToolStripItem.Name)
                            ToolStrip.Items.Add(NewToolStripItem)
                            Result += "|" + ToolStripItem.Name
                        End If
                    Next
                End If
                I += 1
            Next
        ElseIf ResetDialog = Windows.Forms.DialogResult.Cancel Then
            Result = CurrentButtonListString
        End If
        Form.Dispose()
        Return Result
    End Function

    ''' <summary>
    ''' A Nothing argument throws on Length. An empty string, or just "#", falls back to
    ''' DefaultSetting. If that is empty too, every button is hidden and every separator removed.
    ''' Names not found are ignored.
    ''' </summary>
    Public Sub UpdateToolStripWithString(SavedString As String)
        Dim WriteOK As Integer = 0
        If SavedString.Length > 0 Then
            If SavedString(0) = "#" Then
                WriteOK = 1
            End If
        End If
        If WriteOK Then
            SavedString = SavedString.Substring(1)
        End If
        If SavedString = "" Then
            SavedString = DefaultSetting
        End If
        Dim DefaultStringArray() As String
        DefaultStringArray = SavedString.Split("|")
        Dim SeparatedToolStripItems As New List(Of ToolStripItem)
        For Each ToolStripItem As ToolStripItem In ToolStrip.Items
            If Not TypeOf ToolStripItem Is ToolStripSeparator Then
                SeparatedToolStripItems.Add(ToolStripItem)
            End If
        Next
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
        Dim I As Integer = 0
        For Each ButtonString As String In DefaultStringArray

            If ButtonString = "separator" Then
                Dim Separator As New ToolStripSeparator
                Separator.Name = "vikon_separator" + New Random().Next.ToString
                ToolStrip.Items.Add(Separator)
            Else
                For Each ToolStripItem As ToolStripItem In SeparatedToolStripItems
                    If ButtonString = ToolStripItem.Name Then
                        Dim NewToolStripItem As ToolStripItem = ToolStrip.Items(ToolStripItem.Name)
                        NewToolStripItem.Visible = True
                        ToolStrip.Items.RemoveByKey(ToolStripItem.Name)
                        ToolStrip.Items.Add(NewToolStripItem)
                    End If
                Next
            End If
            I += 1
        Next
    End Sub
End Class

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
