Imports Tordalor.Common

Imports System.Security.Permissions

Imports ICSharpCode.SharpZipLib
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core

Imports itextsharp
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports itextsharp.text.html
Imports System.Security.Cryptography

Partial Public Class Notepad
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Items 1 and 3 have no captions of their own in the code: a click ticks the item alone and
    ''' logs the change as item 4 does.
    ''' </summary>
    Private Sub LanguageItem1_Click(sender As Object, e As EventArgs) Handles LanguageItem1.Click, LanguageItem3.Click
        Dim logItem As ListViewItem = My.Forms.Logger.ListView1.Items.Add("")
        logItem.SubItems.Add(CStr(DateTime.Now))
        logItem.SubItems.Add("")
        LanguageItem1.Checked = sender Is LanguageItem1
        LanguageItem2.Checked = False
        LanguageItem3.Checked = sender Is LanguageItem3
        LanguageItem4.Checked = False
    End Sub

    ''' <summary>
    ''' Neither sender nor e is read, so this handler can also be called directly with Nothing for
    ''' both.
    ''' </summary>
    Private Sub LanguageItem4_Click(sender As Object, e As EventArgs) Handles LanguageItem4.Click
        ' My.Forms.Logger creates the Logger form's default instance if it does not exist yet, so
        ' this line builds that form even when it has never been shown. The row's columns are
        ' filled in order, so they must match the column order of LogListView.
        Dim logItem As ListViewItem = My.Forms.Logger.ListView1.Items.Add("")
        ' CStr formats the time with the current culture, so the logged text depends on the
        ' machine's regional settings.
        logItem.SubItems.Add(CStr(DateTime.Now))
        logItem.SubItems.Add("")
        ' A menu item is not ticked or cleared by its siblings on its own. A new language item has
        ' to be cleared here as well, or two languages will show as ticked at once.
        LanguageItem1.Checked = False
        LanguageItem2.Checked = False
        LanguageItem3.Checked = False
        LanguageItem4.Checked = True
        ' Each caption is set by hand. A control that is not listed here keeps whatever caption it
        ' showed before the switch, so a new menu item, button or label needs its own line.
        TextItem1.Text = ""
        TextItem2.Text = ""
        TextItem3.Text = ""
        TextItem4.Text = ""
        TextItem5.Text = ""
        TextItem6.Text = ""
        TextItem7.Text = ""
        TextItem8.Text = ""
        TextItem9.Text = ""
        TextItem10.Text = ""
        TextItem11.Text = ""
        TextItem12.Text = ""
        TextItem13.Text = ""
        TextItem14.Text = ""
        TextItem15.Text = ""
        TextItem16.Text = ""
        TextItem17.Text = ""
        TextItem18.Text = ""
        TextItem19.Text = ""
        TextItem20.Text = ""
        TextItem21.Text = ""
        TextItem22.Text = ""
        TextItem23.Text = ""
        TextItem24.Text = ""
        TextItem25.Text = ""
        TextItem26.Text = ""
        TextItem27.Text = ""
        TextItem28.Text = ""
        TextItem29.Text = ""
        TextItem30.Text = ""
        TextItem31.Text = ""
        TextItem32.Text = ""
        TextItem33.Text = ""
        TextItem34.Text = ""
        TextItem35.Text = ""
        TextItem36.Text = ""
        TextItem37.Text = ""
        TextItem38.Text = ""
        TextItem39.Text = ""
        TextItem40.Text = ""
        TextItem41.Text = ""
        TextItem42.Text = ""
        TextItem43.Text = ""
        TextItem44.Text = ""
        TextItem45.Text = ""
        TextItem46.Text = ""
        TextItem47.Text = ""
        TextItem48.Text = ""
        TextItem49.Text = ""
        TextItem50.Text = ""
        TextItem51.Text = ""
        TextItem52.Text = ""
        TextItem53.Text = ""
        TextItem54.Text = ""
        TextItem55.Text = ""
        TextItem56.Text = ""
        TextItem57.Text = ""
        TextItem58.Text = ""
        TextItem59.Text = ""
        TextItem60.Text = ""
        TextItem61.Text = ""
        TextItem62.Text = ""
        TextItem63.Text = ""
        TextItem64.Text = ""
        TextItem65.Text = ""
        TextItem66.Text = ""
        TextItem67.Text = ""
        TextItem68.Text = ""
        TextItem69.Text = ""
        TextItem70.Text = ""
        TextItem71.Text = ""
        TextItem72.Text = ""
        TextItem73.Text = ""
        TextItem74.Text = ""
        TextItem75.Text = ""
        TextItem76.Text = ""
        TextItem77.Text = ""
        TextItem78.Text = ""
        TextItem79.Text = ""
        TextItem80.Text = ""
        TextItem81.Text = ""
        TextItem82.Text = ""
        TextItem83.Text = ""
        TextItem84.Text = ""
        TextItem85.Text = ""
        TextItem86.Text = ""
        TextItem87.Text = ""
        TextItem88.Text = ""
        TextItem89.Text = ""
        TextItem90.Text = ""
        TextItem91.Text = ""
        TextItem92.Text = ""
        TextItem93.Text = ""
        TextItem94.Text = ""
        TextItem95.Text = ""
        TextItem96.Text = ""
        TextItem97.Text = ""
        TextItem98.Text = ""
        TextItem99.Text = ""
        TextItem100.Text = ""
        TextItem101.Text = ""
        TextItem102.Text = ""
        TextItem103.Text = ""
        TextItem104.Text = ""
        TextItem105.Text = ""
        TextItem106.Text = ""
        TextItem107.Text = ""
        TextItem108.Text = ""
        TextItem109.Text = ""
        TextItem110.Text = ""
        TextItem111.Text = ""
        TextItem112.Text = ""
        TextItem113.Text = ""
        TextItem114.Text = ""
        TextItem115.Text = ""
        TextItem116.Text = ""
        TextItem117.Text = ""
        TextItem118.Text = ""
        TextItem119.Text = ""
        TextItem120.Text = ""
        TextItem121.Text = ""
        TextItem122.Text = ""
        TextItem123.Text = ""
        TextItem124.Text = ""
        TextItem125.Text = ""
        TextItem126.Text = ""
        TextItem127.Text = ""
        TextItem128.Text = ""
        TextItem129.Text = ""
        TextItem130.Text = ""
        TextItem131.Text = ""
        TextItem132.Text = ""
        TextItem133.Text = ""
        TextItem134.Text = ""
        TextItem135.Text = ""
        TextItem136.Text = ""
        TextItem137.Text = ""
        TextItem138.Text = ""
        TextItem139.Text = ""
        TextItem140.Text = ""
        TextItem141.Text = ""
        TextItem142.Text = ""
        TextItem143.Text = ""
        TextItem144.Text = ""
        TextItem145.Text = ""
        TextItem146.Text = ""
        TextItem147.Text = ""
        TextItem148.Text = ""
        TextItem149.Text = ""
        TextItem150.Text = ""
        TextItem151.Text = ""
        TextItem152.Text = ""
        TextItem153.Text = ""
        TextItem154.Text = ""
        TextItem155.Text = ""
        TextItem156.Text = ""
        TextItem157.Text = ""
        TextItem158.Text = ""
        TextItem159.Text = ""
        TextItem160.Text = ""
        TextItem161.Text = ""
        TextItem162.Text = ""
        TextItem163.Text = ""
        TextItem164.Text = ""
        TextItem165.Text = ""
        TextItem166.Text = ""
        TextItem167.Text = ""
        TextItem168.Text = ""
        TextItem169.Text = ""
        TextItem170.Text = ""
        TextItem171.Text = ""
        TextItem172.Text = ""
        TextItem173.Text = ""
        ' These two buttons get ToolTipText, not Text. The TextItem numbering carries on at 174
        ' after them.
        ToolButton1.ToolTipText = ""
        ToolButton2.ToolTipText = ""
        TextItem174.Text = ""
        TextItem175.Text = ""
        TextItem176.Text = ""
        TextItem177.Text = ""
        TextItem178.Text = ""
        TextItem179.Text = ""
        TextItem180.Text = ""
        TextItem181.Text = ""
        TextItem182.Text = ""
        TextItem183.Text = ""
        TextItem184.Text = ""
        TextItem185.Text = ""
        TextItem186.Text = ""
        TextItem187.Text = ""
        TextItem188.Text = ""
        TextItem189.Text = ""
        TextItem190.Text = ""
        TextItem191.Text = ""
    End Sub

End Class
