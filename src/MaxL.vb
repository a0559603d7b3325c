Public Class MaxL

    ''' <summary>
    ''' Shows the most characters the selected tab's editor accepts.
    ''' </summary>
    Private Sub MaxL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NumericUpDown1.Value = CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).MaxLength
    End Sub

    ''' <summary>
    ''' Sets that maximum length and closes.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).MaxLength = NumericUpDown1.Value
        Me.Close()
    End Sub

End Class
