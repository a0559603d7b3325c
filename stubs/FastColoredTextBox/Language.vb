' A stand-in for the outside library FastColoredTextBox (namespace FastColoredTextBoxNS), written from its callers
' in src/LangWrite*.vb: the languages a sheet can be set to. The editor stores the choice and DoAutoIndent uses it.
Namespace FastColoredTextBoxNS

    Public Enum Language
        Custom
        CSharp
        VB
        HTML
        XML
        SQL
        PHP
    End Enum

End Namespace
