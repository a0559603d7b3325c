Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports App = Tordalor.My

' The program's forms are default instances shared by every test; one collection keeps the tests in sequence.
<Collection("Program")>
Public Class StartTests

    ''' <summary>Runs the program's own start-up and returns the main form it picks.</summary>
    Private Shared Function StartUp() As Form
        ' A fresh application object is created, and its protected OnStartup is called through
        ' reflection with an empty argument list. This runs the start-up choice without starting a
        ' message loop.
        Dim app As New App.MyApplication
        Dim onStartup = GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onStartup.Invoke(app, New Object() {New StartupEventArgs(New ReadOnlyCollection(Of String)(New String() {}))})
        Return app.ApplicationContext.MainForm
    End Function

    <Fact>
    Public Sub StartShowsWelcomeUntilItIsToldNeverToShowAgain()
        Dim welcome = App.Forms.Welcome
        ' With the item unchecked, start-up must pick the welcome form. Clicking the item must set
        ' DontShowAgain, and after that start-up must pick the editor instead.
        welcome.NeverShowThisDialogAgainToolStripMenuItem.Checked = False
        Assert.Same(welcome, StartUp())

        welcome.NeverShowThisDialogAgainToolStripMenuItem.PerformClick()
        Try
            Assert.True(App.Settings.DontShowAgain)
            Assert.Same(App.Forms.Notepad, StartUp())
        Finally
            ' Unchecking the item again lets later start-ups show the welcome form.
            welcome.NeverShowThisDialogAgainToolStripMenuItem.Checked = False
        End Try
    End Sub

    <Fact>
    Public Sub TheEditorOpenedFromWelcomeEndsTheProgramAndTheExitKeepsTheSettings()
        App.Forms.Welcome.Show()
        ' Opening the editor from the welcome form must make the main window the application's
        ' main form.
        App.Forms.Welcome.OpenEditorButton.PerformClick()
        Assert.Same(App.Forms.Notepad, App.Application.ApplicationContext.MainForm)

        ' The setting is flipped so the test can tell a value saved at shutdown apart from the
        ' stored one. OnShutdown is called through reflection, and Reload then reads the settings
        ' back from storage.
        Dim kept = Not App.Settings.ChkAnyColor1
        App.Settings.ChkAnyColor1 = kept
        Try
            GetType(WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(App.Application, Nothing)
            App.Settings.Reload()
            Assert.Equal(kept, App.Settings.ChkAnyColor1)
        Finally
            ' The original value is put back and saved, so the stored settings end as they began.
            App.Settings.ChkAnyColor1 = Not kept
            App.Settings.Save()
        End Try
    End Sub

End Class
