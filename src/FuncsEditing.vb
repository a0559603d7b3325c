''' <summary>
''' Shared helpers that work on the editor's RichTextBox.
''' </summary>
Partial Public Class Funcs

    ''' <summary>
    ''' Find and replace for the Find dialog, which passes its own text boxes and the editor of the
    ''' selected tab.
    ''' </summary>
    Public Class Editing

        ' The position of the last match. Find searches from one past it, so -1 starts at the top.
        Public Shared targetPosition As Integer = -1

        Public Shared Sub FindText(ByVal start As Integer, ByVal txtDisplay As RichTextBox, ByVal findBox As TextBox, ByVal matchCase As Boolean)
            targetPosition = -1
            If start <= txtDisplay.TextLength Then targetPosition = txtDisplay.Find(findBox.Text, start, Options(matchCase))

            ' With no match left the next search starts at the top again.
            If targetPosition < 0 Then
                MsgBox("Cannot find """ + findBox.Text + """.", MsgBoxStyle.Information, "Find and Replace")
            Else
                ' Find keeps the focus, so the selection must show without it.
                txtDisplay.HideSelection = False
                txtDisplay.Select(targetPosition, findBox.Text.Length)
                txtDisplay.ScrollToCaret()
            End If
        End Sub

        Public Shared Sub ReplaceText(ByVal start As Integer, ByVal txtDisplay As RichTextBox, ByVal findBox As TextBox, ByVal matchCase As Boolean, ByVal replaceBox As TextBox)
            ' The match that Find selected is replaced; without one the next match is found first.
            If String.Compare(txtDisplay.SelectedText, findBox.Text, Not matchCase) <> 0 Then
                FindText(start, txtDisplay, findBox, matchCase)
                If targetPosition < 0 Then Exit Sub
            End If
            txtDisplay.SelectedText = replaceBox.Text
            FindText(txtDisplay.SelectionStart, txtDisplay, findBox, matchCase)
        End Sub

        Public Shared Sub ReplaceAll(ByVal txtDisplay As RichTextBox, ByVal findBox As TextBox, ByVal matchCase As Boolean, ByVal replaceBox As TextBox)
            Dim position As Integer = txtDisplay.Find(findBox.Text, 0, Options(matchCase))
            While position >= 0
                txtDisplay.Select(position, findBox.Text.Length)
                txtDisplay.SelectedText = replaceBox.Text
                position = txtDisplay.Find(findBox.Text, position + replaceBox.Text.Length, Options(matchCase))
            End While
            targetPosition = -1
        End Sub

        Private Shared Function Options(ByVal matchCase As Boolean) As RichTextBoxFinds
            If matchCase Then Return RichTextBoxFinds.MatchCase
            Return RichTextBoxFinds.None
        End Function

    End Class

End Class
