''' <summary>
''' A dialog that inserts text from txtFile into the document in the Notepad form's selected tab,
''' either before or after it. Open passes txtFile to Funcs.FileManipulation.OpenFileForAdding, and
''' Add stays disabled while txtFile is empty. Add then rebuilds the whole text of the tab's first
''' control and closes the dialog. The position choice goes into My.Settings whenever a radio button
''' changes and is written to disk on FormClosing. Load restores that choice and sets the captions
''' from whichever Notepad language item is checked.
''' </summary>
Public Class AppendFile

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click

        Funcs.FileManipulation.OpenFileForAdding(txtFile)

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' If neither radio button is checked, nothing is added and the dialog stays open.
        If rdBtnBeginning.Checked = True Then
            AddAtBeginning()

        ElseIf rdBtnEnd.Checked = True Then
            AddAtEnd()
        End If


    End Sub

    Private Sub AddAtBeginning()

        Dim strText As String

        ' The new text goes first, then a CR LF, then the old document: "abc" added to "xyz" gives
        ' "abc" & vbCrLf & "xyz".
        strText = txtFile.Text & ControlChars.NewLine
        ' The selected tab's first control must be a RichTextBoxPrintCtrl. Otherwise CType throws,
        ' and with no tab selected SelectedTab is Nothing.
        strText &= CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text

        ' Assigning Text replaces the control's entire content with the combined string rather
        ' than inserting into it.
        CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text = strText

        Me.Close()

    End Sub


    Private Sub AddAtEnd()

        Dim strText As String

        ' This mirrors AddAtBeginning with the order reversed: "xyz" with "abc" added becomes
        ' "xyz" & vbCrLf & "abc".
        strText = CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text & ControlChars.NewLine
        strText &= txtFile.Text

        CType(Notepad.DisplayTabControl.SelectedTab.Controls(0), RichTextBoxPrintCtrl).Text = strText

        Me.Close()

    End Sub



    Private Sub txtFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFile.TextChanged
        ' vbNullString compares equal to "", so Add stays disabled until txtFile holds some text.
        If txtFile.Text = vbNullString Then
            btnAdd.Enabled = False
        Else : btnAdd.Enabled = True
        End If
    End Sub

    Private Sub rdBtnBeginning_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdBtnBeginning.CheckedChanged
        ' This only changes the in-memory setting. It reaches disk when FormClosing calls
        ' My.Settings.Save.
        My.Settings.RadAddToBegin = rdBtnBeginning.Checked
    End Sub

    Private Sub rdBtnEnd_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdBtnEnd.CheckedChanged
        My.Settings.RadAddToEnd = rdBtnEnd.Checked
    End Sub

    Private Sub AppendFile_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This runs on every close, including the Close calls after Add and Cancel.
        My.Settings.Save()
    End Sub

    Private Sub AppendFile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting Checked here raises the CheckedChanged handlers, which write the same values
        ' back into My.Settings.
        rdBtnBeginning.Checked = My.Settings.RadAddToBegin
        rdBtnEnd.Checked = My.Settings.RadAddToEnd

        ' Only the first checked language item in this order is applied. If none is checked, the
        ' captions set at design time remain.
        If Notepad.LanguageItem1.Checked = True Then

            btnCancel.Text = AppStringsResource.Captioning_Btn_CancelCptn
            btnAdd.Text = AppStringsResource.Captioning_Btn_AddCptn
            btnOpen.Text = AppStringsResource.Captioning_Btn_OpenFileCPTN
            Me.Text = AppStringsResource.Captioning_TitleCPTN
            grpFileText.Text = AppStringsResource.Captioning_GrpBoxCPTN
            grpPosition.Text = AppStringsResource.Captioning_GrpBox2CPTN
            rdBtnBeginning.Text = AppStringsResource.Captioning_BeginCPTN
            rdBtnEnd.Text = AppStringsResource.Captioning_EndCPTN

        ElseIf Notepad.LanguageItem2.Checked = True Then

            btnCancel.Text = AppStringsResource.Summarizing_Btn_Cancel
            btnAdd.Text = AppStringsResource.Summarizing_Btn_Add
            btnOpen.Text = AppStringsResource.Summarizing_Btn_OpenFile
            Me.Text = AppStringsResource.Summarizing_Title
            grpFileText.Text = AppStringsResource.Summarizing_GrpBox
            grpPosition.Text = AppStringsResource.Summarizing_GrpBox2
            rdBtnBeginning.Text = AppStringsResource.Summarizing_Begin
            rdBtnEnd.Text = AppStringsResource.Summarizing_End


        ElseIf Notepad.LanguageItem3.Checked = True Then

            btnCancel.Text = AppStringsResource.Interpretation_Btn_Cancel
            btnAdd.Text = AppStringsResource.Interpretation_Btn_Add
            btnOpen.Text = AppStringsResource.Interpretation_Btn_OpenFile
            Me.Text = AppStringsResource.Interpretation_Title
            grpFileText.Text = AppStringsResource.Interpretation_GrpBox
            grpPosition.Text = AppStringsResource.Interpretation_GrpBox2
            rdBtnBeginning.Text = AppStringsResource.Interpretation_Begin
            rdBtnEnd.Text = AppStringsResource.Interpretation_End

        ElseIf Notepad.LanguageItem4.Checked = True Then

            btnCancel.Text = AppStringsResource.Transcription_Btn_Cancel
            btnAdd.Text = AppStringsResource.Transcription_Btn_Add
            btnOpen.Text = AppStringsResource.Transcription_Btn_OpenFile
            Me.Text = AppStringsResource.Transcription_Title
            grpFileText.Text = AppStringsResource.Transcription_GrpBox
            grpPosition.Text = AppStringsResource.Transcription_GrpBox2
            rdBtnBeginning.Text = AppStringsResource.Transcription_Begin
            rdBtnEnd.Text = AppStringsResource.Transcription_End
        End If




    End Sub

End Class
