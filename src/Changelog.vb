''' <summary>
''' Shows a dialog whose caption and Continue button text are set on load from the language item
''' checked on the Notepad form; Continue just closes it.
''' </summary>
Public Class Changelog

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        Close()
    End Sub

    Private Sub Changelog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The checks run in the order item 2, 3, 1, 4, and the first checked item wins; if none is
        ' checked, the designer texts stay.
        If Notepad.LanguageItem2.Checked = True Then
            Text = "Yenilikler"
            btnContinue.Text = "Devam et"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Text = "Novedades"
            btnContinue.Text = "Continuar"
        ElseIf Notepad.LanguageItem1.Checked = True Then
            Text = "New Changes"
            btnContinue.Text = "Continue"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Text = "Izmjene u jeziku"
            btnContinue.Text = "Nastavi"
        End If
    End Sub

End Class
