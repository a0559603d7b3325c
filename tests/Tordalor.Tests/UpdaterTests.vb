Imports App = Tordalor.My

''' <summary>
''' Sharing the "Program" collection keeps these tests from running in parallel with others that use
''' the same application forms and settings.
''' </summary>
<Collection("Program")>
Public Class UpdaterTests

    ''' <summary>Checks for an update from the Help menu, against the stand-in server that names the given newest version
    ''' (with none, no server listens at the address).</summary>
    Private Shared Function Check(ByVal newest As String) As String
        ' A random port between 18000 and 18999 makes it likely that each call gets its own
        ' address.
        Dim port = 18000 + New Random().Next(1000)
        Dim server = If(newest Is Nothing, Nothing, Process.Start(New ProcessStartInfo("python3", String.Format("../../../../../stubs/UpdateServer/update_server.py {0} {1}", port, newest)) With {.UseShellExecute = False}))
        Try
            ' This fixed pause gives the python process time to start listening before the check
            ' runs.
            Threading.Thread.Sleep(1500)
            App.Settings.UpdateAddress = String.Format("http://127.0.0.1:{0}/res/version.html", port)
            Dim updater = App.Forms.Updater
            Dim seen As String = Nothing, thrown As Exception = Nothing
            ' When the form is shown, the check is clicked and the result text is recorded, plus "
            ' +website" if the website button is enabled and " -check" if the check button is
            ' disabled.
            Dialogs.WhenShown(updater, Sub()
                                           Try
                                               updater.btnCheck.PerformClick()
                                               seen = updater.lblResult.Text & If(updater.btnWebsite.Enabled, " +website", "") & If(updater.btnCheck.Enabled, "", " -check")
                                           Catch ex As Exception
                                               thrown = ex
                                           End Try
                                           ' The form closes whether or not the check threw.
                                           updater.Close()
                                       End Sub)
            App.Forms.Notepad.Show()
            ' Clicking this menu item is what shows the updater and runs the callback.
            App.Forms.Notepad.UpdatesToolStripMenuItem.PerformClick()
            If thrown IsNot Nothing Then Throw thrown
            Return seen
        Finally
            ' Killing the server in Finally stops it even when the check throws.
            If server IsNot Nothing Then server.Kill()
        End Try
    End Function

    <Fact>
    Public Sub UpdateCheckTellsSameVersionFromNewer()
        Assert.Equal("У вас последняя версия.", Check("1.0.0"))
        ' A higher version enables the website button.
        Assert.Equal("У вас не последняя версия. +website", Check("9.9.9.9"))
        ' With no server listening, the connection failure is reported as the result text.
        Assert.Equal("Error: ConnectFailure (Connection refused)", Check(Nothing))
        Dim rows = App.Forms.Logger.ListView1.Items
        ' The newest logger row must record the check.
        Assert.Equal("Checking for Updates", rows(rows.Count - 1).Text)
    End Sub

End Class
