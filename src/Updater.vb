' Checks whether the running build is current by downloading the page at the configured update
' address and searching it for the product version. The load handler hides the result label,
' disables the website button and sets captions from whichever language item is checked on the
' Notepad form. The check click then shows the label and reports either the request error or the
' match result. Only a check that finds no match enables the website button, and nothing here
' disables it again.
Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Updater

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click
        ' Both result branches, and a failed request, enable it again, so repeated clicks cannot
        ' start overlapping checks.
        btnCheck.Enabled = False
        ' The first checked item in this order decides, and if none is checked the caption keeps
        ' its current text.
        If Notepad.LanguageItem1.Checked = True Then
            btnCheck.Text = "Скачать"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            btnCheck.Text = "Скачать"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            btnCheck.Text = "Скачать"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            btnCheck.Text = "Скачать"
        End If
        lblResult.Visible = True
        Dim request As HttpWebRequest = WebRequest.Create(My.Settings.UpdateAddress)
        Dim response As HttpWebResponse
        Try
            response = request.GetResponse()
        Catch ex As WebException
            lblResult.Text = ex.Message
            btnCheck.Enabled = True
            Exit Sub
        End Try
        ' The whole body is read into one string, and both reader and response are closed before
        ' matching.
        Dim reader As New StreamReader(response.GetResponseStream())
        Dim html As String = reader.ReadToEnd()
        reader.Close()
        response.Close()
        Dim version As String = Application.ProductVersion
        ' The product version counts as current wherever it stands on its own in the downloaded
        ' page (not inside a longer one such as 1.0.0.1 or 11.0.0); the page is not parsed further.
        If Regex.IsMatch(html, "(?<![\d.])" & Regex.Escape(version) & "(?!\.?\d)") Then
            lblResult.Text = "У вас последняя версия."
            btnCheck.Enabled = True
        Else
            lblResult.Text = "У вас не последняя версия."
            btnWebsite.Enabled = True
            btnCheck.Enabled = True
        End If
    End Sub

    Private Sub Updater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblResult.Visible = False
        btnWebsite.Enabled = False
        lblVersion.Text = "Версия: " & Application.ProductVersion
        ' As in the check click, the first checked language item wins, and the designer texts stay
        ' when none is checked.
        If Notepad.LanguageItem1.Checked = True Then
            Me.Text = "Обновление версии EN"
            btnCheck.Text = "Check for an update!"
            btnWebsite.Text = "Cancel"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.Text = "Обновление версии RU"
            btnCheck.Text = "Перевірити на оновлення!"
            btnWebsite.Text = "Відміна"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.Text = "Оновлення версії UA"
            btnCheck.Text = "Перевірити на оновлення!"
            btnWebsite.Text = "Відміна"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.Text = "Update version DE"
            btnCheck.Text = "Prüfen Sie auf ein Update!"
            btnWebsite.Text = "Stornieren"
        End If
    End Sub

    Private Sub btnWebsite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebsite.Click
        ' The process is started with the website address, so the system's default handler for it
        ' opens the page.
        Process.Start("http://www.vendor.example")
    End Sub
End Class
