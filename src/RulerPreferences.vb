Public Class RulerPreferences
    ''' <summary>
    ''' Shows the rulers' scale, mark side and mouse tracking as the main window's ruler has them.
    ''' </summary>
    Private Sub RulerPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboScale.DataSource = [Enum].GetValues(GetType(Lyquidity.UtilityLibrary.Controls.enumScaleMode))
        cboMarks.DataSource = [Enum].GetValues(GetType(Lyquidity.UtilityLibrary.Controls.enumRulerAlignment))
        cboScale.SelectedItem = Notepad.RulerControl.ScaleMode
        cboMarks.SelectedItem = Notepad.RulerControl.RulerAlignment
        chkMouseTracking.Checked = Notepad.RulerControl.MouseTrackingOn
    End Sub

    ''' <summary>
    ''' OK gives both rulers the chosen settings; Cancel leaves them as they were.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        For Each ruler As Lyquidity.UtilityLibrary.Controls.RulerControl In New Lyquidity.UtilityLibrary.Controls.RulerControl() {Notepad.RulerControl, Notepad.VerticalRuler}
            ruler.ScaleMode = cboScale.SelectedItem
            ruler.RulerAlignment = cboMarks.SelectedItem
            ruler.MouseTrackingOn = chkMouseTracking.Checked
        Next
        Me.Close()
    End Sub
End Class
