''' <summary>
''' Answers the modal dialogs that the program opens, as a user would: a test queues the answers
''' before the action that opens the dialogs; each is given by pressing the button of that answer
''' (OK is also Open, Save or Print). Text given with the answer is typed first: into a file
''' dialog's file name, or into the dialog's first text box (an InputBox).
''' </summary>
Public Class Dialogs

    Private Shared ReadOnly pending As New Collections.Generic.Queue(Of Answer)
    Private Shared WithEvents poller As Timer
    ''' <summary>The captions of the dialogs answered so far, in order.</summary>
    Public Shared ReadOnly Seen As New Collections.Generic.List(Of String)
    ''' <summary>The messages of the message boxes answered so far (Mono keeps a box's text in msgbox_text).</summary>
    Public Shared ReadOnly Said As New Collections.Generic.List(Of String)

    Private Class Answer
        Public Result As DialogResult
        Public Typed As String
    End Class

    Public Shared Sub Expect(ByVal result As DialogResult, Optional ByVal typed As String = Nothing)
        pending.Enqueue(New Answer With {.Result = result, .Typed = typed})
        If poller Is Nothing Then poller = New Timer With {.Interval = 100}
        poller.Start()
    End Sub

    ''' <summary>Drops answers that no dialog took, so that they reach no later test.</summary>
    Public Shared Sub Clear()
        pending.Clear()
        Seen.Clear()
        Said.Clear()
    End Sub

    Private Shared Sub Poll(ByVal sender As Object, ByVal e As EventArgs) Handles poller.Tick
        If pending.Count = 0 Then
            poller.Stop()
            Return
        End If
        ' The last modal form opened is the one on top.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse()
            If f.Modal AndAlso f.Visible Then
                Dim a = pending.Peek()
                Dim button = FindControl(Of Button)(f, Function(b) Answers(a.Result).Contains(b.Text.Replace("&", "")))
                ' A dialog whose buttons are not shown yet is answered at the next tick.
                If button IsNot Nothing AndAlso Not button.CanSelect Then Return
                pending.Dequeue()
                Seen.Add(f.Text)
                Dim message = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If message IsNot Nothing Then Said.Add(CStr(message.GetValue(f)))
                If a.Typed IsNot Nothing Then
                    Dim box As Control = FindControl(Of ComboBox)(f, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If box Is Nothing Then box = FindControl(Of TextBox)(f, Function(c) True)
                    box.Text = a.Typed
                End If
                If button IsNot Nothing Then button.PerformClick() Else f.DialogResult = a.Result
                Return
            End If
        Next
    End Sub

    ''' <summary>Runs the action once the form shows (for a dialog whose own buttons the test presses).</summary>
    Public Shared Sub WhenShown(ByVal f As Form, ByVal action As Action)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               If Not f.Visible Then Return
                               t.Stop()
                               action()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function Answers(ByVal result As DialogResult) As String()
        If result = DialogResult.OK Then Return New String() {"OK", "Open", "Save", "Print"}
        Return New String() {result.ToString()}
    End Function

    Private Shared Function FindControl(Of T As Control)(ByVal parent As Control, ByVal wanted As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso wanted(CType(c, T)) Then Return CType(c, T)
            Dim inner = FindControl(Of T)(c, wanted)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

End Class
