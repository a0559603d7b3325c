''' <summary>
''' Holder of the named texts Tordalor.Notepad.vb looks up: each gives the plain text its name
''' says; a name that says no text (Definers8) gives itself.
''' </summary>
Public Class MyLanguage

    ''' <summary>
    ''' Being Const, each text is copied into the calling code when it compiles, so a changed value
    ''' reaches other assemblies only after they are rebuilt.
    ''' </summary>
    Public Const AlertTitle1 As String = "Alert"
    Public Const ChangeBackColor As String = "Change Back Color"
    Public Const ChangeTextColor As String = "Change Text Color"
    Public Const Column As String = "Column"
    Public Const Created As String = "Created"
    Public Const Definers8 As String = "Definers8"
    Public Const Document As String = "Document"
    Public Const Extension As String = "Extension"
    Public Const FindaString As String = "Find a String"
    ''' <summary>
    ''' Visual Basic names ignore case, so the lower-case spelling is matched the same as any other
    ''' casing, and a new constant differing only in case from an existing one will not compile.
    ''' </summary>
    Public Const findreplacestring As String = "Find Replace String"
    Public Const FormLog As String = "Form Log"
    Public Const Line As String = "Line"
    Public Const NewDocument As String = "New Document"
    ''' <summary>
    ''' Distinct from NewDocument above by its final letter, giving the plural text.
    ''' </summary>
    Public Const NewDocuments As String = "New Documents"
    Public Const open As String = "Open"
    Public Const Opened As String = "Opened"
    Public Const OpenWindow As String = "Open Window"
    Public Const Preview As String = "Preview"
    Public Const printDocument As String = "Print Document"
    Public Const Printed As String = "Printed"
    Public Const Printer As String = "Printer"
    Public Const SaveAlert As String = "Save Alert"
    Public Const SelectAll As String = "Select All"
    Public Const Selected As String = "Selected"
    Public Const SelectionMode As String = "Selection Mode"
    Public Const Showtoolbar As String = "Show Toolbar"
    Public Const Title As String = "Title"
    Public Const Viewed As String = "Viewed"

End Class
