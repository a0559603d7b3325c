Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Updater

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both result branches, and a failed request, enable it again, so repeated clicks cannot
        ' start overlapping checks.
        Button1.Enabled = False
        If Notepad.LanguageItem1.Checked = True Then
            Button1.Text = "Скачать"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Button1.Text = "Скачать"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Button1.Text = "Скачать"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Button1.Text = "Скачать"
        End If
        Label1.Visible = True
        Dim DataReader As HttpWebRequest = WebRequest.Create(My.Settings.UpdateAddress)
        ' The request runs on the UI thread, so the window does not respond until the page has
        ' been read.
        Dim DataResponse As HttpWebResponse
        Try
            DataResponse = DataReader.GetResponse()
        Catch ex As WebException
            Label1.Text = ex.Message
            Button1.Enabled = True
            Exit Sub
        End Try
        Dim DataStream As New StreamReader(DataResponse.GetResponseStream())
        Dim html As String = DataStream.ReadToEnd()
        DataStream.Close()
        DataResponse.Close()
        Dim version As String = Application.ProductVersion
        ' The product version counts as current wherever it stands on its own in the downloaded
        ' page (not inside a longer one such as 1.0.0.1 or 11.0.0); the page is not parsed further.
        If Regex.IsMatch(html, "(?<![\d.])" & Regex.Escape(version) & "(?!\.?\d)") Then
            Label1.Text = "У вас последняя версия."
            Button1.Enabled = True
        Else
            Label1.Text = "У вас не последняя версия."
            ' The website button opens only when the copy is not current.
            Button2.Enabled = True
            Button1.Enabled = True
        End If
    End Sub

    Private Sub Updater_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Visible = False
        Button2.Enabled = False
        ToolStripStatusLabel1.Text = "Версия: " & Application.ProductVersion
        ' The first checked menu item wins; with none checked, the designer captions stay.
        If Notepad.LanguageItem1.Checked = True Then
            Me.Text = "Обновление версии EN"
            Button1.Text = "Check for an update!"
            Button2.Text = "Cancel"
        ElseIf Notepad.LanguageItem2.Checked = True Then
            Me.Text = "Обновление версии RU"
            Button1.Text = "Перевірити на оновлення!"
            Button2.Text = "Відміна"
        ElseIf Notepad.LanguageItem3.Checked = True Then
            Me.Text = "Оновлення версії UA"
            Button1.Text = "Перевірити на оновлення!"
            Button2.Text = "Відміна"
        ElseIf Notepad.LanguageItem4.Checked = True Then
            Me.Text = "Update version DE"
            Button1.Text = "Prüfen Sie auf ein Update!"
            Button2.Text = "Stornieren"
        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Process.Start("http://www.vendor.example")
    End Sub
End Class
