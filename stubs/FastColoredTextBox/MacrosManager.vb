' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: records the keys typed into one editor while IsRecording is on and plays them back into it.
Namespace FastColoredTextBoxNS

    Public Class MacrosManager
        Private ReadOnly tb As FastColoredTextBox
        Private recording As Boolean
        ' Each step is a typed Char, a Keys (a caret or delete key) or an FCTBAction (a hotkey's action).
        Private ReadOnly steps As New List(Of Object)

        Friend Sub New(tb As FastColoredTextBox)
            Me.tb = tb
        End Sub

        ''' <summary>Turning it on forgets the last macro and starts recording a new one.</summary>
        Public Property IsRecording As Boolean
            Get
                Return recording
            End Get
            Set(value As Boolean)
                If value AndAlso Not recording Then steps.Clear()
                recording = value
            End Set
        End Property

        Friend Sub Record(stepDone As Object)
            If recording Then steps.Add(stepDone)
        End Sub

        ''' <summary>Plays the recorded macro into the editor (stopping a recording first), as one undo step.</summary>
        Public Sub ExecuteMacros()
            recording = False
            tb.BeginAutoUndo()
            Try
                For Each s As Object In steps.ToArray()
                    If TypeOf s Is Char Then
                        tb.TypeChar(DirectCast(s, Char))
                    ElseIf TypeOf s Is FCTBAction Then
                        tb.DoAction(DirectCast(s, FCTBAction))
                    Else
                        tb.DoKey(DirectCast(s, Keys))
                    End If
                Next
            Finally
                tb.EndAutoUndo()
            End Try
        End Sub
    End Class

End Namespace
