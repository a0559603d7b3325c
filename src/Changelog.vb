Public Class Changelog

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' The first checked item, tested in this order, sets the captions; if none is checked, the
    ''' designer's English text stays.
    ''' </summary>
    Private Sub Changelog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Notepad.LanguageItem2.Checked = True Then
            Text = "Yenilikler"
            Button1.Text = "Devam et"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Text = "Novedades"
            Button1.Text = "Continuar"
        ElseIf Notepad.LanguageItem1.Checked = True Then
            Text = "New Changes"
            Button1.Text = "Continue"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Text = "Izmjene u jeziku"
            Button1.Text = "Nastavi"
        End If
    End Sub

End Class
