' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: the editor's hotkey map and the dialog that edits a copy of it.
Namespace FastColoredTextBoxNS

    ''' <summary>The commands a hotkey can do.</summary>
    Friend Enum FCTBAction
        ''' <summary>
        ''' The library's own FCTBAction enum is public and has many more commands (caret movement,
        ''' find, replace and more); this stub keeps only the commands its editor can carry out.
        ''' </summary>
        None
        Undo
        Redo
        Cut
        Copy
        Paste
        SelectAll
        IndentIncrease
        IndentDecrease
        AutoIndent
        BookmarkLine
        UnbookmarkLine
        MacroRecord
        MacroExecute
    End Enum

    ''' <summary>Which key does which command in an editor.</summary>
    Public Class HotkeysMapping
        ''' <summary>
        ''' In the library, HotkeysMapping itself derives from SortedDictionary(Of Keys,
        ''' FCTBAction), so callers index it directly. In this stub it wraps a Friend Dictionary
        ''' that keeps no key order, so the dialog lists entries in insertion order.
        ''' </summary>
        Friend ReadOnly Map As New Dictionary(Of Keys, FCTBAction)

        ''' <summary>
        ''' The library's default map also binds dialog commands such as find (Ctrl+F) and replace
        ''' (Ctrl+H), which this stub leaves out.
        ''' </summary>
        Friend Shared Function CreateDefault() As HotkeysMapping
            Dim h As New HotkeysMapping()
            h.Map(Keys.Control Or Keys.Z) = FCTBAction.Undo
            h.Map(Keys.Control Or Keys.Y) = FCTBAction.Redo
            h.Map(Keys.Control Or Keys.Shift Or Keys.Z) = FCTBAction.Redo
            h.Map(Keys.Control Or Keys.X) = FCTBAction.Cut
            h.Map(Keys.Shift Or Keys.Delete) = FCTBAction.Cut
            h.Map(Keys.Control Or Keys.C) = FCTBAction.Copy
            h.Map(Keys.Control Or Keys.Insert) = FCTBAction.Copy
            h.Map(Keys.Control Or Keys.V) = FCTBAction.Paste
            h.Map(Keys.Shift Or Keys.Insert) = FCTBAction.Paste
            h.Map(Keys.Control Or Keys.A) = FCTBAction.SelectAll
            h.Map(Keys.Control Or Keys.OemCloseBrackets) = FCTBAction.IndentIncrease
            h.Map(Keys.Control Or Keys.OemOpenBrackets) = FCTBAction.IndentDecrease
            h.Map(Keys.Shift Or Keys.Tab) = FCTBAction.IndentDecrease
            h.Map(Keys.Control Or Keys.Shift Or Keys.F) = FCTBAction.AutoIndent
            h.Map(Keys.Control Or Keys.B) = FCTBAction.BookmarkLine
            h.Map(Keys.Control Or Keys.Shift Or Keys.B) = FCTBAction.UnbookmarkLine
            h.Map(Keys.Control Or Keys.M) = FCTBAction.MacroRecord
            h.Map(Keys.Control Or Keys.E) = FCTBAction.MacroExecute
            Return h
        End Function

        Friend Function Clone() As HotkeysMapping
            Dim h As New HotkeysMapping()
            For Each kv As KeyValuePair(Of Keys, FCTBAction) In Map
                h.Map(kv.Key) = kv.Value
            Next
            Return h
        End Function
    End Class

    ''' <summary>Edits a copy of a hotkey map: pick a row or press keys in the box, choose a command, Set or
    ''' Remove; OK keeps the copy for GetHotkeys, Cancel leaves the editor's map as it was.</summary>
    Public Class HotkeysEditorForm
        Inherits Form

        Private ReadOnly hotkeys As HotkeysMapping
        Private ReadOnly list As New ListView() With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True,
                                                      .MultiSelect = False, .HideSelection = False}
        Private ReadOnly keyBox As New TextBox() With {.ReadOnly = True, .Width = 150, .Text = "(press the keys here)"}
        Private ReadOnly actionBox As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 130}
        Private ReadOnly names As New KeysConverter()
        Private chosenKeys As Keys = Keys.None

        Public Sub New(hotkeys As HotkeysMapping)
            Me.hotkeys = If(hotkeys Is Nothing, New HotkeysMapping(), hotkeys.Clone())
            Text = "Hotkeys"
            ClientSize = New Size(460, 320)
            StartPosition = FormStartPosition.CenterParent
            list.Columns.Add("Keys", 180)
            list.Columns.Add("Command", 180)
            For Each a As FCTBAction In [Enum].GetValues(GetType(FCTBAction))
                If a <> FCTBAction.None Then actionBox.Items.Add(a)
            Next
            actionBox.SelectedIndex = 0

            Dim setButton As New Button() With {.Text = "Set", .Width = 60}
            Dim removeButton As New Button() With {.Text = "Remove", .Width = 70}
            Dim okButton As New Button() With {.Text = "OK", .Width = 70, .DialogResult = DialogResult.OK}
            Dim cancel As New Button() With {.Text = "Cancel", .Width = 70, .DialogResult = DialogResult.Cancel}
            Dim editRow As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .Height = 32}
            editRow.Controls.AddRange(New Control() {keyBox, actionBox, setButton, removeButton})
            Dim closeRow As New FlowLayoutPanel() With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
            closeRow.Controls.AddRange(New Control() {cancel, okButton})
            Controls.AddRange(New Control() {list, editRow, closeRow})
            CancelButton = cancel

            AddHandler keyBox.PreviewKeyDown, Sub(s, e) e.IsInputKey = True
            AddHandler keyBox.KeyDown, AddressOf KeyBox_KeyDown
            AddHandler list.SelectedIndexChanged, AddressOf List_SelectedIndexChanged
            AddHandler setButton.Click, AddressOf SetButton_Click
            AddHandler removeButton.Click, AddressOf RemoveButton_Click
            FillList()
        End Sub

        ''' <summary>The edited map.</summary>
        Public Function GetHotkeys() As HotkeysMapping
            Return hotkeys
        End Function

        Private Sub FillList()
            list.Items.Clear()
            For Each kv As KeyValuePair(Of Keys, FCTBAction) In hotkeys.Map
                Dim item As New ListViewItem(names.ConvertToString(kv.Key)) With {.Tag = kv.Key}
                item.SubItems.Add(kv.Value.ToString())
                list.Items.Add(item)
            Next
        End Sub

        Private Sub ShowKeys(k As Keys)
            chosenKeys = k
            keyBox.Text = names.ConvertToString(k)
        End Sub

        Private Sub KeyBox_KeyDown(sender As Object, e As KeyEventArgs)
            e.SuppressKeyPress = True
            e.Handled = True
            Select Case e.KeyCode
                Case Keys.ControlKey, Keys.ShiftKey, Keys.Menu
                    Return ' wait for the key that goes with the modifiers
            End Select
            ShowKeys(e.KeyData)
        End Sub

        Private Sub List_SelectedIndexChanged(sender As Object, e As EventArgs)
            If list.SelectedItems.Count = 0 Then Return
            Dim k As Keys = DirectCast(list.SelectedItems(0).Tag, Keys)
            ShowKeys(k)
            actionBox.SelectedItem = hotkeys.Map(k)
        End Sub

        Private Sub SetButton_Click(sender As Object, e As EventArgs)
            If chosenKeys = Keys.None OrElse actionBox.SelectedItem Is Nothing Then Return
            hotkeys.Map(chosenKeys) = DirectCast(actionBox.SelectedItem, FCTBAction)
            FillList()
        End Sub

        Private Sub RemoveButton_Click(sender As Object, e As EventArgs)
            If hotkeys.Map.Remove(chosenKeys) Then FillList()
        End Sub
    End Class

End Namespace
