Public Class RulerPreferences
    ''' <summary>
    ''' Shows the rulers' scale, mark side and mouse tracking as the main window's ruler has them.
    ''' </summary>
    Private Sub RulerPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.DataSource = [Enum].GetValues(GetType(Lyquidity.UtilityLibrary.Controls.enumScaleMode))
        ComboBox2.DataSource = [Enum].GetValues(GetType(Lyquidity.UtilityLibrary.Controls.enumRulerAlignment))
        ComboBox1.SelectedItem = Notepad.RulerControl.ScaleMode
        ComboBox2.SelectedItem = Notepad.RulerControl.RulerAlignment
        CheckBox1.Checked = Notepad.RulerControl.MouseTrackingOn
    End Sub

    ''' <summary>
    ''' OK gives both rulers the chosen settings; Cancel leaves them as they were.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        For Each ruler As Lyquidity.UtilityLibrary.Controls.RulerControl In New Lyquidity.UtilityLibrary.Controls.RulerControl() {Notepad.RulerControl, Notepad.VerticalRuler}
            ruler.ScaleMode = ComboBox1.SelectedItem
            ruler.RulerAlignment = ComboBox2.SelectedItem
            ruler.MouseTrackingOn = CheckBox1.Checked
        Next
        Me.Close()
    End Sub
End Class
