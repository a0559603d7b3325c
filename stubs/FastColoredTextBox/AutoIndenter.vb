' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: how DoAutoIndent counts the nesting of a line in each Language.
Namespace FastColoredTextBoxNS

    Friend Module AutoIndenter
        Private ReadOnly CStrings As New Regex("""(\\.|[^""\\])*""|'(\\.|[^'\\])*'|//.*$|/\*.*?\*/")
        Private ReadOnly VbStrings As New Regex("""[^""]*""|'.*$")
        Private Const VbModifiers As String = "^((Public|Private|Friend|Protected|Shared|Overrides|Overridable|Overloads|NotOverridable|MustInherit|NotInheritable|Partial|Shadows|Static|ReadOnly|WriteOnly|Default|Async|Iterator|Widening|Narrowing)\s+)*"
        Private ReadOnly VbOpen As New Regex(VbModifiers & "(Sub|Function|Class|Module|Structure|Namespace|Enum|Interface|Property|Get|Set|With|While|Select\s+Case|Try|SyncLock|Using|For|Do|Operator)\b|^If\b.*\bThen$", RegexOptions.IgnoreCase)
        Private ReadOnly VbClose As New Regex("^(End\s+(If|Sub|Function|Class|Module|Structure|Namespace|Enum|Interface|Property|Get|Set|With|While|Select|Try|SyncLock|Using|Operator)|Next|Loop|Wend)\b", RegexOptions.IgnoreCase)
        Private ReadOnly VbMiddle As New Regex("^(Else|ElseIf|Case|Catch|Finally)\b", RegexOptions.IgnoreCase)
        Private ReadOnly Tag As New Regex("<(/?)([A-Za-z][\w:.-]*)[^<>]*?(/?)>")
        Private ReadOnly TagComments As New Regex("<!--.*?-->")
        Private ReadOnly LeadingCloseTags As New Regex("^(\s*</[^>]*>)+")
        Private ReadOnly HtmlVoid As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
            "area", "base", "br", "col", "embed", "hr", "img", "input", "link", "meta", "param", "source", "track", "wbr"}
        Private ReadOnly SqlOpen As New Regex("\b(BEGIN|CASE)\b", RegexOptions.IgnoreCase)
        Private ReadOnly SqlClose As New Regex("\bEND\b", RegexOptions.IgnoreCase)
        Private ReadOnly SqlLeadingClose As New Regex("^END\b", RegexOptions.IgnoreCase)

        ''' <summary>How many levels the line opens minus how many it closes.</summary>
        Function Delta(lang As Language, line As String) As Integer
            line = line.Trim()
            Select Case lang
                Case Language.CSharp, Language.PHP
                    line = CStrings.Replace(line, "")
                    Return Count(line, "{"c) - Count(line, "}"c)
                Case Language.VB
                    line = VbStrings.Replace(line, "").Trim()
                    If VbClose.IsMatch(line) Then Return -1
                    If VbOpen.IsMatch(line) Then Return 1
                    Return 0
                Case Language.HTML, Language.XML
                    Dim d As Integer = 0
                    For Each m As Match In Tag.Matches(TagComments.Replace(line, ""))
                        If m.Groups(1).Value = "/" Then
                            d -= 1
                        ElseIf m.Groups(3).Value = "" AndAlso Not (lang = Language.HTML AndAlso HtmlVoid.Contains(m.Groups(2).Value)) Then
                            d += 1
                        End If
                    Next
                    Return d
                Case Language.SQL
                    Return SqlOpen.Matches(line).Count - SqlClose.Matches(line).Count
            End Select
            Return 0
        End Function

        ''' <summary>How many levels the line itself stands out to the left (closers and Else-like lines).</summary>
        Function Outdent(lang As Language, line As String) As Integer
            line = line.Trim()
            Select Case lang
                Case Language.CSharp, Language.PHP
                    Return line.Length - line.TrimStart("}"c).Length
                Case Language.VB
                    Return If(VbClose.IsMatch(line) OrElse VbMiddle.IsMatch(line), 1, 0)
                Case Language.HTML, Language.XML
                    Return Count(LeadingCloseTags.Match(line).Value, "/"c)
                Case Language.SQL
                    Return If(SqlLeadingClose.IsMatch(line), 1, 0)
            End Select
            Return 0
        End Function

        Private Function Count(text As String, c As Char) As Integer
            Dim n As Integer = 0
            For Each x As Char In text
                If x = c Then n += 1
            Next
            Return n
        End Function
    End Module

End Namespace
