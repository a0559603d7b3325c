''' <summary>
''' The file that ManageFiles works on, and the dialogs that choose it.
''' </summary>
Public Class appDoc

    Public Shared odf As OpenFileDialog
    Public Shared odd As FolderBrowserDialog
    Public Shared FilePath As String
    Public Shared FileName As String
    Public Shared MoveFPath As String

End Class
