Imports App = Tordalor.My

<Collection("Program")>
Public Class UpdaterTests

    ''' <summary>Checks for an update against the stand-in server that names the given newest version.</summary>
    Private Shared Function Check(ByVal newest As String) As String
        Dim port = 18000 + New Random().Next(1000)
        Dim server = Process.Start(New ProcessStartInfo("python3", String.Format("../../../../../stubs/UpdateServer/update_server.py {0} {1}", port, newest)) With {.UseShellExecute = False})
        Try
            Threading.Thread.Sleep(1500)
            App.Settings.UpdateAddress = String.Format("http://127.0.0.1:{0}/res/version.html", port)
            Dim updater = App.Forms.Updater
            updater.Show()
            updater.Button1.PerformClick()
            Return updater.Label1.Text & If(updater.Button2.Enabled, " +website", "")
        Finally
            server.Kill()
            App.Forms.Updater.Close()
        End Try
    End Function

    <Fact>
    Public Sub UpdateCheckTellsSameVersionFromNewer()
        Assert.Equal("У вас последняя версия.", Check(Application.ProductVersion))
        Assert.Equal("У вас не последняя версия. +website", Check("9.9.9.9"))
    End Sub

End Class
