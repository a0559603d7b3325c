' Reacts to the language menu items on the notepad form. Each click on items 1, 3 or 4 leaves only
' the clicked item ticked and appends a row to the list view on the Logger form. Items 1 and 3
' share one handler that only logs and ticks. Item 4 has its own handler, which logs, ticks, and
' then reassigns the display text of a long run of menus, buttons, boxes and numbered localized
' items. Both handlers build their log rows the same way, with three cells each, and the only
' state kept between clicks is the Checked flags on the items themselves.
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
        ' My.Forms.Logger is the default instance, created on first access if needed, so the row
        ' is recorded even when the Logger window has never been shown. Items.Add returns the new
        ' row, whose first cell is left blank.
        Dim logItem As ListViewItem = My.Forms.Logger.ListView1.Items.Add("")
        ' CStr on a Date formats it with the current culture. The time stamp becomes the second
        ' cell, and the blank third cell keeps these rows as wide as the ones written by the item
        ' 4 handler.
        logItem.SubItems.Add(CStr(DateTime.Now))
        logItem.SubItems.Add("")
        ' Comparing sender by reference picks out the item that raised Click. Because this handler
        ' is wired only to items 1 and 3, exactly one of these two lines yields True. For example,
        ' a click on item 3 sets item 1 False and item 3 True, while items 2 and 4 are cleared, so
        ' the four items act like a radio group.
        LanguageItem1.Checked = sender Is LanguageItem1
        LanguageItem2.Checked = False
        LanguageItem3.Checked = sender Is LanguageItem3
        LanguageItem4.Checked = False
    End Sub

    Private Sub LanguageItem4_Click(sender As Object, e As EventArgs) Handles LanguageItem4.Click
        ' This builds the same three-cell log row as the handler for items 1 and 3, and adds it
        ' before any text on the form is changed.
        Dim logItem As ListViewItem = My.Forms.Logger.ListView1.Items.Add("")
        logItem.SubItems.Add(CStr(DateTime.Now))
        logItem.SubItems.Add("")
        ' The ticks are settled before the long run of text assignments, so the menu already shows
        ' item 4 as chosen even if a later assignment throws.
        LanguageItem1.Checked = False
        LanguageItem2.Checked = False
        LanguageItem3.Checked = False
        LanguageItem4.Checked = True
        ' From here on, each listed control's Text is overwritten with the value shown. Each
        ' assignment touches only its own control, so lines can be added or reordered without
        ' affecting the others.
        creatorToolStripMenuItem.Text = ""
        dateCreatedToolStripMenuItem.Text = ""
        copyrightToolStripMenuItem.Text = ""
        TradeMarkToolStripMenuItem.Text = ""
        microsoftToolStripMenuItem.Text = ""
        versionMicrosoftToolStripMenuItem.Text = ""
        licenseTypeToolStripMenuItem.Text = ""
        litiationTypeToolStripMenuItem.Text = ""
        extenisionsToolStripMenuItem.Text = ""
        legalNoticeToolStripMenuItem.Text = ""
        licenseToolStripMenuItem.Text = ""
        privacyToolStripMenuItem.Text = ""
        legalToolStripMenuItem.Text = ""
        visualeVikonToolStripMenuItem.Text = ""
        newFileTemplateToolStripMenuItem.Text = ""
        ' For these two text boxes, Text is their content, not a caption, so choosing item 4
        ' replaces whatever was typed in the debug box and the batch-mode terms box. For
        ' debugCheckBox, Text is only its label, and its Checked state is left alone.
        debugTextBox.Text = ""
        debugCheckBox.Text = ""
        batchModeTermsTextBox.Text = ""
        cleanUpToolStripMenuItem.Text = ""
        languagesToolStripMenuItem.Text = ""
        iGLangToolStripMenuItem.Text = ""
        dLangToolStripMenuItem.Text = ""
        cLangToolStripMenuItem.Text = ""
        languagesToolStripMenuItem1.Text = ""
        webDeveloperToolStripMenuItem.Text = ""
        rToolStripMenuItem.Text = ""
        basicToolStripMenuItem.Text = ""
        domToolStripMenuItem.Text = ""
        adaToolStripMenuItem.Text = ""
        polyFileToolStripMenuItem.Text = ""
        oBJToolStripMenuItem.Text = ""
        mD2ToolStripMenuItem.Text = ""
        sTLToolStripMenuItem.Text = ""
        machTextToolStripMenuItem.Text = ""
        messageQToolStripMenuItem.Text = ""
        systemCToolStripMenuItem.Text = ""
        cSVToolStripMenuItem.Text = ""
        encoingToolStripMenuItem.Text = ""
        ePubToolStripMenuItem.Text = ""
        dOCXToolStripMenuItem.Text = ""
        rELAXToolStripMenuItem.Text = ""
        pSTToolStripMenuItem.Text = ""
        keepSMCAsToolStripMenuItem.Text = ""
        stringTypeToolStripMenuItem.Text = ""
        viewBufferToolStripMenuItem.Text = ""
        viewListToolStripMenuItem.Text = ""
        ' The numbered localized items are set in ascending order. Only their Text changes, so
        ' their Checked and Enabled states and any click handlers stay as they were.
        localizedItem1.Text = ""
        localizedItem2.Text = ""
        localizedItem3.Text = ""
        localizedItem4.Text = ""
        localizedItem5.Text = ""
        localizedItem6.Text = ""
        localizedItem7.Text = ""
        localizedItem8.Text = ""
        localizedItem9.Text = ""
        localizedItem10.Text = ""
        localizedItem11.Text = ""
        localizedItem12.Text = ""
        localizedItem13.Text = ""
        localizedItem14.Text = ""
        localizedItem15.Text = ""
        localizedItem16.Text = ""
        localizedItem17.Text = ""
        localizedItem18.Text = ""
        localizedItem19.Text = ""
        localizedItem20.Text = ""
        localizedItem21.Text = ""
        localizedItem22.Text = ""
        localizedItem23.Text = ""
        localizedItem24.Text = ""
        localizedItem25.Text = ""
        localizedItem26.Text = ""
        localizedItem27.Text = ""
        localizedItem28.Text = ""
        localizedItem29.Text = ""
        localizedItem30.Text = ""
        localizedItem31.Text = ""
        localizedItem32.Text = ""
        localizedItem33.Text = ""
        localizedItem34.Text = ""
        localizedItem35.Text = ""
        localizedItem36.Text = ""
        localizedItem37.Text = ""
        localizedItem38.Text = ""
        localizedItem39.Text = ""
        localizedItem40.Text = ""
        localizedItem41.Text = ""
        localizedItem42.Text = ""
        localizedItem43.Text = ""
        localizedItem44.Text = ""
        localizedItem45.Text = ""
        localizedItem46.Text = ""
        localizedItem47.Text = ""
        localizedItem48.Text = ""
        localizedItem49.Text = ""
        localizedItem50.Text = ""
        localizedItem51.Text = ""
        localizedItem52.Text = ""
        localizedItem53.Text = ""
        localizedItem54.Text = ""
        localizedItem55.Text = ""
        localizedItem56.Text = ""
        localizedItem57.Text = ""
        localizedItem58.Text = ""
        localizedItem59.Text = ""
        localizedItem60.Text = ""
        localizedItem61.Text = ""
        localizedItem62.Text = ""
        localizedItem63.Text = ""
        localizedItem64.Text = ""
        localizedItem65.Text = ""
        localizedItem66.Text = ""
        localizedItem67.Text = ""
        localizedItem68.Text = ""
        localizedItem69.Text = ""
        localizedItem70.Text = ""
        localizedItem71.Text = ""
        localizedItem72.Text = ""
        localizedItem73.Text = ""
        localizedItem74.Text = ""
        localizedItem75.Text = ""
        localizedItem76.Text = ""
        localizedItem77.Text = ""
        localizedItem78.Text = ""
        localizedItem79.Text = ""
        localizedItem80.Text = ""
        localizedItem81.Text = ""
        localizedItem82.Text = ""
        localizedItem83.Text = ""
        localizedItem84.Text = ""
        localizedItem85.Text = ""
        localizedItem86.Text = ""
        localizedItem87.Text = ""
        localizedItem88.Text = ""
        localizedItem89.Text = ""
        localizedItem90.Text = ""
        localizedItem91.Text = ""
        localizedItem92.Text = ""
        localizedItem93.Text = ""
        localizedItem94.Text = ""
        localizedItem95.Text = ""
        localizedItem96.Text = ""
        localizedItem97.Text = ""
        localizedItem98.Text = ""
        localizedItem99.Text = ""
        localizedItem100.Text = ""
        localizedItem101.Text = ""
        localizedItem102.Text = ""
        localizedItem103.Text = ""
        localizedItem104.Text = ""
        localizedItem105.Text = ""
        localizedItem106.Text = ""
        localizedItem107.Text = ""
        localizedItem108.Text = ""
        localizedItem109.Text = ""
        localizedItem110.Text = ""
        localizedItem111.Text = ""
        localizedItem112.Text = ""
        localizedItem113.Text = ""
        localizedItem114.Text = ""
        localizedItem115.Text = ""
        localizedItem116.Text = ""
        localizedItem117.Text = ""
        localizedItem118.Text = ""
        localizedItem119.Text = ""
        localizedItem120.Text = ""
        localizedItem121.Text = ""
        localizedItem122.Text = ""
        localizedItem123.Text = ""
        localizedItem124.Text = ""
        localizedItem125.Text = ""
        localizedItem126.Text = ""
        localizedItem127.Text = ""
        ' These two buttons get ToolTipText, not Text.
        ToolButton1.ToolTipText = ""
        ToolButton2.ToolTipText = ""
        ' Numbering resumes after the two tool buttons and runs up to item 147, the final
        ' assignment in the handler. Nothing is refreshed or reset afterwards.
        localizedItem130.Text = ""
        localizedItem131.Text = ""
        localizedItem132.Text = ""
        localizedItem133.Text = ""
        localizedItem134.Text = ""
        localizedItem135.Text = ""
        localizedItem136.Text = ""
        localizedItem137.Text = ""
        localizedItem138.Text = ""
        localizedItem139.Text = ""
        localizedItem140.Text = ""
        localizedItem141.Text = ""
        localizedItem142.Text = ""
        localizedItem143.Text = ""
        localizedItem144.Text = ""
        localizedItem145.Text = ""
        localizedItem146.Text = ""
        localizedItem147.Text = ""
    End Sub

End Class
