''' <summary>
''' The file that ManageFiles works on, and the dialogs that choose it.
''' </summary>
Public Class appDoc

    Public Shared OpenDialog As OpenFileDialog
    Public Shared FolderDialog As FolderBrowserDialog
    Public Shared FilePath As String
    Public Shared FileName As String
    Public Shared MoveTargetPath As String

End Class
