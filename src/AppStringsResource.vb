''' <summary>
''' Holder of the captions that AppendFile looks up by mode and control: each gives the plain text
''' its name says, the caption that control has in the AppendFile designer.
''' </summary>
Public Class AppStringsResource

    ''' <summary>
    ''' The &amp; before a letter marks the access key WinForms underlines. Within one group,
    ''' Cancel, Add, Open File, Begin and End take L, A, O, B and T, five distinct keys; Title and
    ''' the two group boxes have none.
    ''' </summary>
    Public Const Captioning_Btn_CancelCptn As String = "Cance&l"
    Public Const Captioning_Btn_AddCptn As String = "&Add"
    Public Const Captioning_Btn_OpenFileCPTN As String = "&Open File"
    Public Const Captioning_TitleCPTN As String = "Add File"
    Public Const Captioning_GrpBoxCPTN As String = "Destination"
    Public Const Captioning_GrpBox2CPTN As String = "Content Position"
    Public Const Captioning_BeginCPTN As String = "Add &before the current content"
    Public Const Captioning_EndCPTN As String = "Add &to end of the current content"

    ''' <summary>
    ''' The Summarizing, Interpretation and Transcription groups hold the same eight texts as
    ''' Captioning, so a caption change reaches a mode only if that mode's group is edited too.
    ''' </summary>
    Public Const Summarizing_Btn_Cancel As String = "Cance&l"
    Public Const Summarizing_Btn_Add As String = "&Add"
    Public Const Summarizing_Btn_OpenFile As String = "&Open File"
    Public Const Summarizing_Title As String = "Add File"
    Public Const Summarizing_GrpBox As String = "Destination"
    Public Const Summarizing_GrpBox2 As String = "Content Position"
    Public Const Summarizing_Begin As String = "Add &before the current content"
    Public Const Summarizing_End As String = "Add &to end of the current content"

    ''' <summary>
    ''' Only the Captioning constants carry a CPTN or Cptn suffix, while the other three groups use
    ''' bare names, so a lookup must spell each group's names its own way.
    ''' </summary>
    Public Const Interpretation_Btn_Cancel As String = "Cance&l"
    Public Const Interpretation_Btn_Add As String = "&Add"
    Public Const Interpretation_Btn_OpenFile As String = "&Open File"
    Public Const Interpretation_Title As String = "Add File"
    Public Const Interpretation_GrpBox As String = "Destination"
    Public Const Interpretation_GrpBox2 As String = "Content Position"
    Public Const Interpretation_Begin As String = "Add &before the current content"
    Public Const Interpretation_End As String = "Add &to end of the current content"

    Public Const Transcription_Btn_Cancel As String = "Cance&l"
    Public Const Transcription_Btn_Add As String = "&Add"
    Public Const Transcription_Btn_OpenFile As String = "&Open File"
    Public Const Transcription_Title As String = "Add File"
    Public Const Transcription_GrpBox As String = "Destination"
    Public Const Transcription_GrpBox2 As String = "Content Position"
    Public Const Transcription_Begin As String = "Add &before the current content"
    Public Const Transcription_End As String = "Add &to end of the current content"

End Class
