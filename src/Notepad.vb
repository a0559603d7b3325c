' Declares the editor form's shared state: the document name and path, an open-file dialog, an
' untyped editors list, a print-capable rich text box, a speech synthesizer and a line-position
' array. It also defines the constructor and the disposal path.
#Region "Imports"

Imports System.IO
Imports System.Drawing.Printing
Imports System.Security
Imports System.Runtime.InteropServices

Imports System.Threading.Thread

Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.GZip
Imports ICSharpCode.SharpZipLib.BZip2


Imports System.Speech

Imports NetSpell
Imports NetSpell.SpellChecker
Imports NetSpell.SpellChecker.Data
Imports RulerControl
Imports Microsoft.VisualBasic.CompilerServices

Imports FastColoredTextBoxNS

Imports System.ComponentModel

#End Region

Partial Public Class Notepad : Inherits Form

#Region "Declare Variables"

    Private components As System.ComponentModel.IContainer

    Public DocumentName As String = "NewDocument"

    ''' <summary>
    ''' Has no initializer, so it is Nothing until code assigns a path.
    ''' </summary>
    Public DocumentPath As String

    Public ofd As New OpenFileDialog

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control is used; field initializers have already run
    ''' when it is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal, since a finalizer must not touch
            ' other managed objects.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes base disposal run even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "File menu controls"


    Private ip2gjbqqgA As Boolean = True


    Private OJBgXTQUw0 As Boolean = True

    Private iV2g1rDSEa As Int16 = 10

    Private j3igqv8fmb As New ListBox

    Private newDocumentName As String = "NewDocument"

    ''' <summary>
    ''' ArrayList stores Object, so readers must cast each item.
    ''' </summary>
    Private editors As New System.Collections.ArrayList

    Private SQ6grh6FR6 As New Process

#End Region

#Region "Text transformation"

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere bind to this control's events.
    ''' </summary>
    Public WithEvents TEXT_edit As New RichTextBoxPrintCtrl

#End Region

#Region "OPENING the new window menu buttons"


    Private firstTabPage As New TabPage

    Private lightBlueBrush As New Drawing.SolidBrush(ColorTranslator.FromHtml("#60ADF0"))

    Private speaker As New Speech.Synthesis.SpeechSynthesizer
    ''' <summary>
    ''' The bound 2 gives three elements, indexes 0 through 2: the current line's first character,
    ''' its number and its length, as the line operations fill them in.
    ''' </summary>
    Private currentLine(2) As Integer
    Private jC3gBn5Hvh As Integer = 1
    Private DuOgFa4ypI As New Random
    Private ptsgbeJKUw As Short = 1000
    Private enZgyuFsX8 As Short = 400
    Private ljJg42hoGY As Short = 5

#End Region

End Class
