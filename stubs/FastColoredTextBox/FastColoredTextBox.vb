' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: the code editor control. It is a RichTextBox that keeps its text with plain line feeds and
' does the editing over that text: its own undo and redo (with grouping), line prefixes, indentation, auto-indent,
' bookmarks, keyboard macros and a hotkey map. Language, PreferredLineWidth, LineNumberColor and CurrentLineColor
' are stored only: there is no syntax colouring, line-number gutter or margin line.
Namespace FastColoredTextBoxNS

    Public Class FastColoredTextBox
        Inherits RichTextBox

        Private Const IndentText As String = "    "
        Private Const MaxUndo As Integer = 500

        Private ReadOnly marks As New Global.FastColoredTextBoxNS.Bookmarks(Me)
        Private ReadOnly selectionRange As Global.FastColoredTextBoxNS.Range
        Private ReadOnly macros As Global.FastColoredTextBoxNS.MacrosManager
        Private hotkeys As Global.FastColoredTextBoxNS.HotkeysMapping = Global.FastColoredTextBoxNS.HotkeysMapping.CreateDefault()

        ' Undo and redo keep whole texts with the caret to put back; each text change is one step, except that
        ' letters typed one after another make one step, and so do all changes between BeginAutoUndo and EndAutoUndo.
        Private ReadOnly undoSteps As New List(Of KeyValuePair(Of String, Integer))
        Private ReadOnly redoSteps As New List(Of KeyValuePair(Of String, Integer))
        Private lastText As String = ""
        Private restoring As Boolean
        Private autoUndoDepth As Integer
        Private groupSaved As Boolean
        Private typingAt As Integer = -1

        Public Sub New()
            selectionRange = New Global.FastColoredTextBoxNS.Range(Me)
            macros = New Global.FastColoredTextBoxNS.MacrosManager(Me)
            AcceptsTab = True
            DetectUrls = False
            WordWrap = False
            ShortcutsEnabled = False ' the hotkey map does the keyboard commands
            Font = New Font(FontFamily.GenericMonospace, 10.0F)
        End Sub

        Public Property Language As Global.FastColoredTextBoxNS.Language
        Public Property PreferredLineWidth As Integer
        Public Property LineNumberColor As Color = Color.Teal
        Public Property CurrentLineColor As Color = Color.Transparent

        Public ReadOnly Property Bookmarks As Global.FastColoredTextBoxNS.Bookmarks
            Get
                Return marks
            End Get
        End Property

        Public ReadOnly Property MacrosManager As Global.FastColoredTextBoxNS.MacrosManager
            Get
                Return macros
            End Get
        End Property

        ''' <summary>The keys the editor answers and the command each one does.</summary>
        Public Property HotkeysMapping As Global.FastColoredTextBoxNS.HotkeysMapping
            Get
                Return hotkeys
            End Get
            Set(value As Global.FastColoredTextBoxNS.HotkeysMapping)
                hotkeys = value
            End Set
        End Property

        ''' <summary>The current selection.</summary>
        Public ReadOnly Property Selection As Global.FastColoredTextBoxNS.Range
            Get
                Return selectionRange
            End Get
        End Property

        ''' <summary>The whole document; line breaks are kept as line feeds.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = Norm(value)
            End Set
        End Property

        ''' <summary>Setting it replaces the selection, unless the editor is read-only.</summary>
        Public Shadows Property SelectedText As String
            Get
                Return MyBase.SelectedText
            End Get
            Set(value As String)
                If Not [ReadOnly] Then MyBase.SelectedText = Norm(value)
            End Set
        End Property

        ''' <summary>The number of characters selected (Mono's own count takes each line break as two).</summary>
        Public Shadows Property SelectionLength As Integer
            Get
                Return MyBase.SelectedText.Length
            End Get
            Set(value As Integer)
                Me.Select(SelectionStart, value)
            End Set
        End Property

        Public ReadOnly Property UndoEnabled As Boolean
            Get
                Return undoSteps.Count > 0
            End Get
        End Property

        Public ReadOnly Property RedoEnabled As Boolean
            Get
                Return redoSteps.Count > 0
            End Get
        End Property

        Public Shadows Sub Undo()
            StepBack(undoSteps, redoSteps)
        End Sub

        Public Shadows Sub Redo()
            StepBack(redoSteps, undoSteps)
        End Sub

        ''' <summary>Makes the changes up to EndAutoUndo one undo step.</summary>
        Public Sub BeginAutoUndo()
            If autoUndoDepth = 0 Then groupSaved = False
            autoUndoDepth += 1
            typingAt = -1
        End Sub

        Public Sub EndAutoUndo()
            If autoUndoDepth > 0 Then autoUndoDepth -= 1
        End Sub

        Public Shadows Sub Copy()
            Dim t As String = MyBase.SelectedText
            If t.Length > 0 Then Clipboard.SetText(t)
        End Sub

        Public Shadows Sub Cut()
            Copy()
            If Not [ReadOnly] AndAlso SelectionLength > 0 Then MyBase.SelectedText = ""
        End Sub

        ''' <summary>Pastes the clipboard's text as plain text.</summary>
        Public Shadows Sub Paste()
            If Not [ReadOnly] AndAlso Clipboard.ContainsText() Then InsertText(Clipboard.GetText())
        End Sub

        ''' <summary>Puts the text in place of the selection; the caret ends after it.</summary>
        Public Sub InsertText(text As String)
            If [ReadOnly] Then Return
            MyBase.SelectedText = Norm(text)
            ScrollToCaret()
        End Sub

        ''' <summary>Adds the text at the end of the document; the selection stays where it is.</summary>
        Public Shadows Sub AppendText(text As String)
            If [ReadOnly] Then Return
            Dim s As Integer = SelectionStart, l As Integer = SelectionLength
            Me.Select(MyBase.Text.Length, 0)
            MyBase.SelectedText = Norm(text)
            Me.Select(s, l)
        End Sub

        ''' <summary>Puts the prefix at the start of each line the selection touches.</summary>
        Public Sub InsertLinePrefix(prefix As String)
            TransformLines(Function(line) prefix & line)
        End Sub

        Public Sub IncreaseIndent()
            TransformLines(Function(line) If(line.Length = 0, line, IndentText & line))
        End Sub

        Public Sub DecreaseIndent()
            TransformLines(Function(line)
                               If line.StartsWith(vbTab) Then Return line.Substring(1)
                               Dim n As Integer = 0
                               While n < IndentText.Length AndAlso n < line.Length AndAlso line(n) = " "c
                                   n += 1
                               End While
                               Return line.Substring(n)
                           End Function)
        End Sub

        ''' <summary>Indents the selected lines by the nesting of the lines before them, as the Language counts
        ''' it (braces, tags, Visual Basic blocks, BEGIN/CASE ... END). Custom text is left as it is.</summary>
        Public Sub DoAutoIndent()
            Dim lang As Global.FastColoredTextBoxNS.Language = Language
            If lang = Global.FastColoredTextBoxNS.Language.Custom Then Return
            Dim first, last As Integer
            SelectedBlock(first, last)
            Dim level As Integer = 0
            For Each line As String In MyBase.Text.Substring(0, first).Split(ControlChars.Lf)
                level = Math.Max(0, level + AutoIndenter.Delta(lang, line))
            Next
            TransformLines(Function(line)
                               Dim body As String = line.TrimStart(" "c, ControlChars.Tab)
                               Dim own As Integer = Math.Max(0, level - AutoIndenter.Outdent(lang, body))
                               level = Math.Max(0, level + AutoIndenter.Delta(lang, body))
                               If body.Length = 0 Then Return ""
                               Return New String(" "c, own * IndentText.Length) & body
                           End Function)
        End Sub

        ' ---- keyboard: the hotkey map and the macro recorder ----

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            Dim act As FCTBAction
            If hotkeys IsNot Nothing AndAlso hotkeys.Map.TryGetValue(keyData, act) AndAlso act <> FCTBAction.None Then
                If act <> FCTBAction.MacroRecord AndAlso act <> FCTBAction.MacroExecute Then macros.Record(act)
                DoAction(act)
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.Modifiers <> Keys.None Then Return
            Select Case e.KeyCode
                Case Keys.Back, Keys.Delete, Keys.Left, Keys.Right, Keys.Up, Keys.Down, Keys.Home, Keys.End
                    macros.Record(e.KeyCode)
            End Select
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled AndAlso (e.KeyChar >= " "c OrElse e.KeyChar = ControlChars.Cr OrElse e.KeyChar = ControlChars.Tab) Then
                macros.Record(e.KeyChar)
            End If
        End Sub

        Friend Sub DoAction(act As FCTBAction)
            Select Case act
                Case FCTBAction.Undo : Undo()
                Case FCTBAction.Redo : Redo()
                Case FCTBAction.Cut : Cut()
                Case FCTBAction.Copy : Copy()
                Case FCTBAction.Paste : Paste()
                Case FCTBAction.SelectAll : SelectAll()
                Case FCTBAction.IndentIncrease : IncreaseIndent()
                Case FCTBAction.IndentDecrease : DecreaseIndent()
                Case FCTBAction.AutoIndent : DoAutoIndent()
                Case FCTBAction.BookmarkLine : marks.Add(Selection.Start.iLine)
                Case FCTBAction.UnbookmarkLine : marks.Remove(Selection.Start.iLine)
                Case FCTBAction.MacroRecord : macros.IsRecording = Not macros.IsRecording
                Case FCTBAction.MacroExecute : macros.ExecuteMacros()
            End Select
        End Sub

        Friend Sub TypeChar(c As Char)
            InsertText(If(c = ControlChars.Cr, vbLf, c.ToString()))
        End Sub

        ''' <summary>Does what a recorded caret or delete key does.</summary>
        Friend Sub DoKey(key As Keys)
            Dim length As Integer = MyBase.Text.Length
            Dim s As Integer = SelectionStart, l As Integer = SelectionLength
            Select Case key
                Case Keys.Back, Keys.Delete
                    If [ReadOnly] Then Return
                    If l = 0 Then
                        If key = Keys.Back AndAlso s > 0 Then Me.Select(s - 1, 1)
                        If key = Keys.Delete AndAlso s < length Then Me.Select(s, 1)
                    End If
                    If SelectionLength > 0 Then MyBase.SelectedText = ""
                Case Keys.Left
                    Me.Select(If(l > 0, s, Math.Max(0, s - 1)), 0)
                Case Keys.Right
                    Me.Select(If(l > 0, s + l, Math.Min(length, s + 1)), 0)
                Case Else
                    Dim p As Place = PlaceOf(s)
                    If key = Keys.Home Then p.iChar = 0
                    If key = Keys.End Then p.iChar = Integer.MaxValue
                    If key = Keys.Up Then p.iLine = Math.Max(0, p.iLine - 1)
                    If key = Keys.Down Then p.iLine += 1
                    Me.Select(IndexOfPlace(p), 0)
            End Select
        End Sub

        ' ---- the text as lines ----

        Private Shared Function Norm(text As String) As String
            If text Is Nothing Then Return ""
            Return text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
        End Function

        ''' <summary>The start of the first and the end of the last line the selection touches (a selection that
        ''' ends at the start of a line leaves that line out).</summary>
        Friend Sub SelectedBlock(ByRef first As Integer, ByRef last As Integer)
            Dim t As String = MyBase.Text
            Dim s As Integer = Math.Min(SelectionStart, t.Length)
            Dim e As Integer = Math.Min(s + SelectionLength, t.Length)
            If e > s AndAlso t(e - 1) = ControlChars.Lf Then e -= 1
            first = If(s = 0, 0, t.LastIndexOf(ControlChars.Lf, s - 1) + 1)
            last = t.IndexOf(ControlChars.Lf, e)
            If last < 0 Then last = t.Length
        End Sub

        Friend Function PlaceOf(index As Integer) As Place
            Dim t As String = MyBase.Text
            index = Math.Max(0, Math.Min(index, t.Length))
            Dim line As Integer = 0, lineStart As Integer = 0
            For i As Integer = 0 To index - 1
                If t(i) = ControlChars.Lf Then line += 1 : lineStart = i + 1
            Next
            Return New Place(index - lineStart, line)
        End Function

        Friend Function IndexOfPlace(p As Place) As Integer
            Dim t As String = MyBase.Text
            Dim start As Integer = 0
            For i As Integer = 1 To p.iLine
                Dim n As Integer = t.IndexOf(ControlChars.Lf, start)
                If n < 0 Then Exit For
                start = n + 1
            Next
            Dim lineEnd As Integer = t.IndexOf(ControlChars.Lf, start)
            If lineEnd < 0 Then lineEnd = t.Length
            Return start + Math.Max(0, Math.Min(p.iChar, lineEnd - start))
        End Function

        ''' <summary>Colours the text of one line; the selection stays where it was.</summary>
        Friend Sub ColorLine(line As Integer, color As Color)
            Dim s As Integer = SelectionStart, l As Integer = SelectionLength
            Dim first As Integer = IndexOfPlace(New Place(0, line))
            Me.Select(first, IndexOfPlace(New Place(Integer.MaxValue, line)) - first)
            SelectionColor = color
            Me.Select(s, l)
        End Sub

        ''' <summary>Rewrites each line the selection touches, in one edit. A selection then covers the whole
        ''' rewritten lines; a bare caret stays by its character.</summary>
        Private Sub TransformLines(change As Func(Of String, String))
            If [ReadOnly] Then Return
            Dim first, last As Integer
            SelectedBlock(first, last)
            Dim caret As Integer = SelectionStart, hadSelection As Boolean = SelectionLength > 0
            Dim lines() As String = MyBase.Text.Substring(first, last - first).Split(ControlChars.Lf)
            Dim firstLength As Integer = lines(0).Length
            For i As Integer = 0 To lines.Length - 1
                lines(i) = change(lines(i))
            Next
            Dim block As String = String.Join(vbLf, lines)
            Me.Select(first, last - first)
            MyBase.SelectedText = block
            If hadSelection Then
                Me.Select(first, block.Length)
            Else
                Me.Select(Math.Max(first, caret + lines(0).Length - firstLength), 0)
            End If
        End Sub

        ' ---- undo ----

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            ' The base constructor may change the text before this class's fields exist.
            If undoSteps IsNot Nothing AndAlso Not restoring Then NoteChange(MyBase.Text)
            MyBase.OnTextChanged(e)
        End Sub

        Private Sub NoteChange(now As String)
            Dim before As String = lastText
            If String.Equals(now, before) Then Return
            Dim p As Integer = 0
            While p < before.Length AndAlso p < now.Length AndAlso before(p) = now(p)
                p += 1
            End While
            Dim typed As Boolean = now.Length = before.Length + 1 AndAlso Char.IsLetterOrDigit(now(p)) AndAlso
                String.CompareOrdinal(before, p, now, p + 1, before.Length - p) = 0
            Dim merge As Boolean = If(autoUndoDepth > 0, groupSaved, typed AndAlso p = typingAt)
            If Not merge Then
                undoSteps.Add(New KeyValuePair(Of String, Integer)(before, p))
                If undoSteps.Count > MaxUndo Then undoSteps.RemoveAt(0)
            End If
            redoSteps.Clear()
            groupSaved = autoUndoDepth > 0
            typingAt = If(typed AndAlso autoUndoDepth = 0, p + 1, -1)
            lastText = now
        End Sub

        Private Sub StepBack(fromSteps As List(Of KeyValuePair(Of String, Integer)), toSteps As List(Of KeyValuePair(Of String, Integer)))
            If [ReadOnly] OrElse fromSteps.Count = 0 Then Return
            Dim target As KeyValuePair(Of String, Integer) = fromSteps(fromSteps.Count - 1)
            fromSteps.RemoveAt(fromSteps.Count - 1)
            toSteps.Add(New KeyValuePair(Of String, Integer)(MyBase.Text, SelectionStart))
            restoring = True
            Try
                MyBase.Text = target.Key
            Finally
                restoring = False
            End Try
            lastText = target.Key
            typingAt = -1
            Me.Select(Math.Min(target.Value, target.Key.Length), 0)
            ScrollToCaret()
        End Sub
    End Class

End Namespace
