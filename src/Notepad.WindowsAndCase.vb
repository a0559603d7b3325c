' Event handlers for the Notepad form's menus manage editor tabs, rebuild the Window menu, change
' the case of selected text, switch the save format and open helper dialogs. Many handlers act on
' the editor in the selected tab, reached as that tab's first control cast to
' RichTextBoxPrintCtrl, so they expect a tab to be selected whose first control is that editor.
' Many also add a row to Logger.ListView1 holding an action name, the current time and a category.
' Several menu items only call PerformClick on another item so that both share one handler. The
' ticks set by the RTF, TXT and Unicode format handlers decide which SaveAndExit routine the save
' handler calls, and the Window menu's tab entries are rebuilt from the tab pages each time the
' menu opens.
Imports System.Windows.Forms
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing
Imports System.IO

Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.CollectionEditor
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Resources
Imports System.Runtime.Serialization.Formatters
Imports System.Speech
Imports System.Speech.Synthesis

Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports System.Security.Cryptography.SHA256
Imports System.Security.Cryptography.SHA512
Imports System.Security

Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class Notepad
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Class-level loop counter that SentenceCase uses, so its value after a call is the last index
	''' it visited.
	''' </summary>
	Private intIndex As Integer

	Private Sub ThanksToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThanksToolStripMenuItem.Click
		Thanks.ShowDialog()
		With Logger.ListView1.Items.Add("Showed Credits")
			.SubItems.Add(Date.Now)
			.SubItems.Add("About/Credits")
		End With
	End Sub

	Private Sub UpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdatesToolStripMenuItem.Click
		' The log row is written only after the updater dialog has been shown; when no network is
		' available the method exits before logging.
		If My.Computer.Network.IsAvailable Then
			Updater.ShowDialog()
		Else
			MsgBox("Unable to Access Network via the Internet" & ChrW(10) & "If at your workplace check your local Network or in some occasions Check your Proxy Configuration", MsgBoxStyle.Exclamation, "Connectivity Error")
			Exit Sub
		End If
		With Logger.ListView1.Items.Add("Checking for Updates")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Updater")
		End With
	End Sub

	Private Sub CloseAllTabsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmCloseOtherTabs.Click, CloseOtherTabsToolStripMenuItem.Click
		Dim i As Integer
		' Walking backwards keeps the indexes of pages not yet visited valid after RemoveAt. For
		' example, with four tabs and the second selected, pages 3, 2 and 0 are removed and one
		' tab is left.
		For i = DisplayTabControl.TabPages.Count - 1 To 0 Step -1
			If DisplayTabControl.TabPages(i) IsNot DisplayTabControl.SelectedTab Then
				DisplayTabControl.TabPages.RemoveAt(i)
			End If
		Next
	End Sub

	Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmCloseAll.Click
		' Runs the close-other-tabs handler through PerformClick, so the selected tab is kept, and
		' then logs the action.
		CloseOtherTabsToolStripMenuItem.PerformClick()
		With Logger.ListView1.Items.Add("Closing all Tabs")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Close All Tabs")
		End With
	End Sub

	Private Sub MaximizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaximizeToolStripMenuItem.Click
		' The border is removed before maximizing, so the maximized window shows no frame or title
		' bar.
		Me.FormBorderStyle = FormBorderStyle.None
		Me.WindowState = FormWindowState.Maximized
	End Sub

	Private Sub CreateTabToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateTabToolStripMenuItem.Click
		' The count is read before the new page is added, so with two tabs open the new one is
		' titled "Tab 3*". The tabs already open stay as they are.
		Dim NewRCTB As New RichTextBoxPrintCtrl()
		Dim NewTabPage As New TabPage
		NewTabPage.Controls.Add(NewRCTB)
		' The new editor is also added to the editors collection.
		editors.Add(NewRCTB)
		NewRCTB.Dock = DockStyle.Fill
		Dim TabCount As Integer
		TabCount = (DisplayTabControl.TabPages.Count) + 1
		NewTabPage.Text = ("Tab ") & TabCount & ("*")
		DisplayTabControl.Controls.Add(NewTabPage)
		DisplayTabControl.SelectedTab = NewTabPage
		' SelectionFont here sets the font at the insertion point of the empty editor, so text
		' typed into the new tab starts in Roboto 8.
		NewRCTB.SelectionFont = New Font("Roboto", 8, FontStyle.Regular)
		NewRCTB.BorderStyle = BorderStyle.Fixed3D
		' The new page was selected a few lines earlier, so SelectedTab.Controls(0) is the editor
		' created above, and it gets the shared context menu.
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).ContextMenuStrip = EditorContextMenu
	End Sub

	Private Sub CreateCorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateCorToolStripMenuItem.Click
		CreateTabToolStripMenuItem.PerformClick()
		With Logger.ListView1.Items.Add("Creating Tab")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Create New Tab")
		End With
	End Sub

	Private Sub NewCToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewCToolStripMenuItem.Click
		CreateTabToolStripMenuItem.PerformClick()
		With Logger.ListView1.Items.Add("Creating Tab")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Create New Tab")
		End With
	End Sub

	''' <summary>
	''' 1-based collection of the tab pages, rebuilt on every call to UpdateWindowList.
	''' </summary>
	Private windowlist As Microsoft.VisualBasic.Collection

	Public Sub UpdateWindowList()
		windowlist = New Microsoft.VisualBasic.Collection
		Dim nNbItems As Integer
		nNbItems = WindowToolStripMenuItem.DropDownItems.Count
		Dim i As Integer
		' Removes every item from index 3 upward, which keeps the first three fixed entries of the
		' Window menu; with three items or fewer nothing is removed. The removed items take their
		' Click handlers with them.
		For i = nNbItems - 1 To 3 Step -1
			WindowToolStripMenuItem.DropDownItems.RemoveAt(i)
		Next
		If DisplayTabControl.TabPages.Count = 0 Then
			CloseOtherTabsToolStripMenuItem.Visible = False
		Else
			CloseOtherTabsToolStripMenuItem.Visible = True
			Dim wnd As TabPage
			For Each wnd In DisplayTabControl.TabPages
				windowlist.Add(wnd)
			Next
			Dim tmp As System.Windows.Forms.ToolStripMenuItem
			' The Collection is 1-based, so the entries are numbered from 1: with tabs "Tab 1*"
			' and "Tab 2*" the menu gets "1 Tab 1*" and "2 Tab 2*", and only the selected one is
			' checked.
			For i = 1 To windowlist.Count
				tmp = New System.Windows.Forms.ToolStripMenuItem
				Dim doc As TabPage = windowlist(i)
				tmp.Text = CStr(i) & " " & doc.Text
				' The Tag holds the TabPage itself, which tabSelectionHandler reads back to select
				' that tab.
				tmp.Tag = doc
				tmp.Checked = (doc Is DisplayTabControl.SelectedTab)
				AddHandler tmp.Click, AddressOf tabSelectionHandler
				WindowToolStripMenuItem.DropDownItems.Add(tmp)
			Next
		End If
	End Sub

	Private Sub tabSelectionHandler(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim tm As ToolStripItem
		tm = CType(sender, ToolStripItem)
		Dim wnd As TabPage
		wnd = CType(tm.Tag, TabPage)
		DisplayTabControl.SelectedTab = wnd
		' Rebuilds the list so that the check mark moves to the tab just selected.
		UpdateWindowList()
	End Sub


	Private Sub WindowToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindowToolStripMenuItem.DropDownOpening
		' Rebuilding each time the menu opens keeps its entries in step with tabs added, closed or
		' renamed since it was last shown.
		UpdateWindowList()
	End Sub

	Private Sub TestSaveOutPutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestSaveOutPutToolStripMenuItem.Click
		Dim sOutPut As String
		sOutPut = TEXT_edit.Text
		Dim y = System.Text.Encoding.UTF32.GetBytes(sOutPut)
	End Sub

	Private Sub DateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateToolStripMenuItem.Click
		' AppendText adds the date at the end and keeps the text before it and its formatting. The
		' date is written in the current culture's format, between two line breaks.
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).AppendText(System.Environment.NewLine & Date.Now() & System.Environment.NewLine)
		With Logger.ListView1.Items.Add("Date")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Date Added")
		End With
	End Sub

	Private Sub ePubToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ePubToolStripMenuItem.Click
		' The viewer is opened only if temp.pdf exists in the application's startup folder; the
		' log row is written in both cases.
		Dim PDFpath = Application.StartupPath & ("\temp.pdf")
		If My.Computer.FileSystem.FileExists(PDFpath) Then
			ETPDF.Show()
		Else
			MsgBox("No PDF file exists." & ChrW(10) & "Nothing to Display", MsgBoxStyle.Exclamation, "PDF Viewer")
		End If
		With Logger.ListView1.Items.Add("PDF Viewed")
			.SubItems.Add(Date.Now)
			.SubItems.Add("PDF Viewer")
		End With
	End Sub

	Private Sub ImportPDFToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportPDFToolStripMenuItem.Click
		Try
			' Pointer size in bytes times 8 gives the bitness of the running process: 4 bytes
			' gives 32 and 8 bytes gives 64. Only a 32-bit process opens the import form.
			Dim bits As Integer = Marshal.SizeOf(GetType(IntPtr)) * 8
			Select Case bits
				Case 32
					ImportAPDF.Show()
					With Logger.ListView1.Items.Add("Importing Document as PDF")
						.SubItems.Add(Date.Now)
						.SubItems.Add("Internal MuPDF via PDF")
					End With

				Case 64
					MsgBox("To reduce complexity of this software and because of Errors when compiled for x64 Architecture," & ChrW(10) & "the Compiler has been configured to compile ONLY to x86 Architecture to avoid Loading Errors" & ChrW(10) & "MuPdf can be used on this Software only when using the x86 compiled Version" & ChrW(10) & "To do this you can download from the Download Link at the Website.", MsgBoxStyle.Information, "Using MuPDF is Incompatible with the x64 Architecture")
					With Logger.ListView1.Items.Add("Importing file as PDF")
						.SubItems.Add(Date.Now)
						.SubItems.Add("x64 won't use MuPDF")
					End With

			End Select
		Catch ex As Exception
			MsgBox(ex.Message, MsgBoxStyle.Critical)
		End Try
	End Sub

	Private Sub toolDeSApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolDeSApply.Click
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).DeselectAll()
		With Logger.ListView1.Items.Add("Deselected All Text")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Deselect All")
		End With
	End Sub

	Private Sub TryFinallySaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TryFinallySaveToolStripMenuItem.Click
		Try
			' Exactly one of the three format items is ticked by the format handlers below. If
			' none is ticked, nothing is saved but the log row is still written. An exception from
			' any save routine is shown in a message box.
			If Me.RTFToolStripMenuItem.Checked Then
				Funcs.FileManipulation.SaveAndExit(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
			ElseIf Me.TXTToolStripMenuItem.Checked Then
				FuncsTXT.FileManipulation.SaveAndExit(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
			ElseIf Me.UniTXTToolStripMenuItem.Checked Then
				FuncsUniTXT.FileManipulation.SaveAndExit(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl))
			End If
			With Logger.ListView1.Items.Add("Finally: Saving")
				.SubItems.Add(Date.Now)
				.SubItems.Add("Finally(...): Save the file (SaveAndExit)")
			End With
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try

	End Sub

	''' <summary>
	''' The whole input is lowercased first. Then the first character is uppercased, and so is each
	''' first character after ".", "!" or "?" that is not blank. For example, "a.b c. d" becomes
	''' "A.B c. D". The loop uses the class field intIndex as its counter.
	''' </summary>
	Public Function SentenceCase(ByVal strString() As Char) As String
		Dim bCapitalize As Boolean = True
		' Converting a String to Char() gives its characters, so the array is replaced by a
		' lowercased copy before any capitals are set.
		strString = CType(New String(strString).ToLower, Char())

		' Len of the rebuilt string equals the array length; an empty selection skips the loop and
		' returns an empty string.
		For intIndex = 0 To Len(New String(strString)) - 1

			If bCapitalize = True Then strString(intIndex) = CType(CType(strString(intIndex), String).ToUpper, Char)

			' If the character is a ".", a "!" or a "?" set the "Capitalize" flag to "True"; a blank
			' leaves the flag as it is

			If CStr(strString(intIndex)).Trim <> "" Then bCapitalize = InStr(".!?", CStr(strString(intIndex))) <> 0
		Next

		Return New String(strString)

	End Function

	Private Sub toolSntnceCase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolSntnceCase.Click
		' Replacing SelectedText swaps the selection for the converted text; with nothing
		' selected, an empty string is inserted and the text stays as it was.
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = _
	SentenceCase(CType(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText, Char()))
		With Logger.ListView1.Items.Add("Sentence Case")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Sentence Case")
		End With
	End Sub

	Private Sub TransformToUppermostToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransformToUppermostToolStripMenuItem.Click
		' Shares the sentence-case handler through PerformClick, including its log entry.
		toolSntnceCase.PerformClick()
	End Sub

	Private Sub TestToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
		toolAltrnCase.PerformClick()
	End Sub

	Private Shadows Function AlternateCaseString(ByVal sInput As String) As String
		Dim bUpper As Boolean
		Dim sOutput As String = ""
		Dim sChar As String = ""
		bUpper = True
		For I As Integer = 0 To sInput.Length - 1
			' The flag starts True and is flipped before the first character, so even indexes are
			' lowercased and odd ones uppercased. Every character counts, spaces included: "hello"
			' becomes "hElLo", and "a b" stays "a b" because the space takes the upper slot.
			bUpper = Not bUpper
			sChar = sInput.Substring(I, 1)
			If bUpper = True Then
				sOutput += sChar.ToUpper()
			Else
				sOutput += sChar.ToLower()
			End If
		Next
		Return sOutput
	End Function

	Private Sub toolAltrnCase_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolAltrnCase.Click
		' The current selection is alternated and written back in place of itself.
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = AlternateCaseString(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText)
		With Logger.ListView1.Items.Add("Alternate Case")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Alternate Case")
		End With
	End Sub

	Private Sub toUpperMost_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toUpperMost_2.Click
		toUpper.PerformClick()
	End Sub

	Private Sub toUpper_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toUpper.Click
		' ToUpper uses the current culture's casing rules on the selected text only.
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText.ToUpper()
		With Logger.ListView1.Items.Add("To UpperCase")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Upper Case")
		End With
	End Sub

	Private Sub mnuBinTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RTFToolStripMenuItem.Click
		RTFToolStripMenuItem.Checked = True
		TXTToolStripMenuItem.Checked = False
		UniTXTToolStripMenuItem.Checked = False
		' RTF mode enables the compression and binary output options that the plain-text modes
		' turn off.
		IncludeBASEYToolStripMenuItem.Enabled = True
		CompressOutPutToolStripMenuItem.Enabled = True
		GZipToolStripMenuItem.Enabled = True
		GZipToolStripMenuItem1.Enabled = True
		Ftp32CompressToolStripMenuItem.Enabled = True
		IncludeBASEYToolStripMenuItem1.Enabled = True
		HexaFactorial64FormatToolStripMenuItem.Enabled = True
		FileLoadTestToolStripMenuItem.Enabled = True
		SetUpAJsonMessageToolStripMenuItem.Enabled = True
		BinaryOption1ToolStripMenuItem.Enabled = True
		BinaryOption2ToolStripMenuItem.Enabled = True
		' URL detection is changed only on the editor of the selected tab; editors in other tabs
		' keep their setting.
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).DetectUrls = True
		With Logger.ListView1.Items.Add("Binary")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Binary Change")
		End With
	End Sub

	Private Sub mnuPlainTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXTToolStripMenuItem.Click
		RTFToolStripMenuItem.Checked = False
		UniTXTToolStripMenuItem.Checked = False
		TXTToolStripMenuItem.Checked = True
		IncludeBASEYToolStripMenuItem.Enabled = False
		CompressOutPutToolStripMenuItem.Enabled = False
		GZipToolStripMenuItem.Enabled = False
		GZipToolStripMenuItem1.Enabled = False
		Ftp32CompressToolStripMenuItem.Enabled = False
		IncludeBASEYToolStripMenuItem1.Enabled = False
		HexaFactorial64FormatToolStripMenuItem.Enabled = False
		FileLoadTestToolStripMenuItem.Enabled = False
		SetUpAJsonMessageToolStripMenuItem.Enabled = False
		BinaryOption1ToolStripMenuItem.Enabled = False
		BinaryOption2ToolStripMenuItem.Enabled = False
		CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).DetectUrls = False
		With Logger.ListView1.Items.Add("Plain Text")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Plain Text Change")
		End With
	End Sub

	Private Sub mnuUniTxt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UniTXTToolStripMenuItem.Click
		' Unicode text is a plain-text format: the same switches as TXT, with this item ticked.
		mnuPlainTxt_Click(sender, e)
		TXTToolStripMenuItem.Checked = False
		UniTXTToolStripMenuItem.Checked = True
	End Sub

	Private Sub CurrentFileInformation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmCurrentFileInformation.Click
		FIN.ShowDialog()
	End Sub

	Private Sub AppendFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles itmMergeFiles.Click
		AppendFile.ShowDialog()
		With Logger.ListView1.Items.Add("Appending New File")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Appending New File")
		End With
	End Sub

	Private Sub mruList_mruItemClick(ByVal path As String) Handles mruList.mruItemClick
		Try
			' Process.Start opens the path with the program the system associates with it, so the
			' file is not loaded into an editor tab here. Me.Select then returns focus to this
			' form, and a failure shows a fixed message instead of the exception text.
			Call Process.Start(path)
			Me.Select()
		Catch ex As Exception
			MsgBox("Unable to Load the required File.", MsgBoxStyle.Critical, "File Loader Error")
		End Try
	End Sub

	Private Sub mruList_MruError(ByVal e As Tordalor.BrariLio.MRUMenu.MruException) Handles mruList.MruError
		' ChrW(13) separates the error type, the message and the inner exception in the dialog
		' text.
		Dim msg As String = "Most recently used Fle Error:" & ChrW(13) & e.ErrorType.ToString() & ChrW(13)
		msg &= ("Error Message:" & ChrW(13) & e.message & ChrW(13))
		msg &= ("Error:" & ChrW(13) & e.innerException)
		MsgBox(msg, MsgBoxStyle.Critical, "Most recently File Error")
	End Sub

	Private Sub InsertURLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertURLToolStripMenuItem.Click
		InsURL.ShowDialog()
		With Logger.ListView1.Items.Add("Insert URL")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Insert URL")
		End With
	End Sub

	Private Sub RemoveURLsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveURLsToolStripMenuItem.Click
		' Case-insensitive pattern, through (?i), that finds web addresses: a scheme such as http:
		' followed by slashes, a www prefix, or a dotted host name followed by a slash. The match
		' then runs over characters that are not blanks or brackets, allows balanced parentheses,
		' and cannot end on trailing punctuation or quotes.
		Dim urlPattern As String = "(?i)\b((?:[a-z][\w-]+:(?:/{1,3}|[a-z0-9%])|www\d{0,3}[.]|[a-z0-9.\-]+[.][a-z]{2,4}/)(?:[^\s()<>]+|\(([^\s()<>]+|(\([^\s()<>]+\)))*\))+(?:\(([^\s()<>]+|(\([^\s()<>]+\)))*\)|[^\s`!()\[\]{};:'"".,<>?«»“”‘’]))"
		Dim urlRegex As New Regex(urlPattern)

		' When the selection holds an address, every match in it is removed and the text around
		' each address, spaces included, stays as it was; otherwise the selection is just
		' collapsed to zero length. The action is logged in both cases.
		If urlRegex.IsMatch(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText) Then
			CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText = urlRegex.Replace(CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectedText, "")
		Else
			CType(DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).SelectionLength = 0
		End If
		With Logger.ListView1.Items.Add("Remove URL")
			.SubItems.Add(Date.Now)
			.SubItems.Add("Remove URL")
		End With
	End Sub

End Class
