Imports System.ComponentModel

''' <summary>
''' Holds sixteen on/off options for the Notepad form's dialogs, spell checker and tab control. Each
''' property keeps its own backing field and pushes the new value onto the matching control as soon
''' as it is set. The Category and Description attributes are what a PropertyGrid reads to group the
''' options and show their help text.
''' </summary>
Public Class ApplicationSettings

    ''' <summary>
    ''' The getters read only these fields. After a change made directly on a Notepad control, the
    ''' getter still returns the older value until the property is set again.
    ''' </summary>
    Private _AllowFull As Boolean
    Private _FullOpen As Boolean
    Private _AnyColor As Boolean
    Private _SolidColor As Boolean
    Private _ScriptsOnly As Boolean
    Private _AllowSimulation As Boolean
    Private _ShowEffects As Boolean
    Private _ShowColor As Boolean
    Private _AntiAlias As Boolean
    Private _Network As Boolean
    Private _AlertComplete As Boolean
    Private _IgnoreCaps As Boolean
    Private _IgnoreHTML As Boolean
    Private _IgnoreDigits As Boolean
    Private _MultiLineTabs As Boolean
    Private _HotTrackTabs As Boolean


    <Category("Color Dialog"), Description("Enables and disables the Define Custom Colors button")> _
    Public Property AllowFullOpen() As Boolean
        Get
            Return _AllowFull
        End Get
        Set(ByVal value As Boolean)
            _AllowFull = value
            ' The If/Else writes True or False to match the new value, so the control always ends
            ' up equal to the field. The field is stored before the control is touched, so if that
            ' assignment throws, the field keeps the new value.
            If _AllowFull Then Notepad.ColorDialog.AllowFullOpen = True Else Notepad.ColorDialog.AllowFullOpen = False
        End Set
    End Property

    <Category("Color Dialog"), Description("Control whether the custom color section of the dialog box is initially displayed")> _
    Public Property FullOpen() As Boolean
        Get
            Return _FullOpen
        End Get
        Set(ByVal value As Boolean)
            _FullOpen = value
            If _FullOpen Then Notepad.ColorDialog.FullOpen = True Else Notepad.ColorDialog.FullOpen = False
        End Set
    End Property

    <Category("Color Dialog"), Description("Indicates whether the dialog box displays all available colors in the set of basic colors")> _
    Public Property AnyColor() As Boolean
        Get
            Return _AnyColor
        End Get
        Set(ByVal value As Boolean)
            _AnyColor = value
            If _AnyColor Then Notepad.ColorDialog.AnyColor = True Else Notepad.ColorDialog.AnyColor = False
        End Set
    End Property

    <Category("Color Dialog"), Description("Indicates whether the dialog box will restrict users to only selecting solid colors")> _
    Public Property SolidColorOnly() As Boolean
        Get
            Return _SolidColor
        End Get
        Set(ByVal value As Boolean)
            _SolidColor = value
            If _SolidColor Then Notepad.ColorDialog.SolidColorOnly = True Else Notepad.ColorDialog.SolidColorOnly = False
        End Set
    End Property

    <Category("Font Dialog"), Description("Controls whether to exclude OEM and Symbol characters sets")> _
    Public Property ScriptsOnly() As Boolean
        Get
            Return _ScriptsOnly
        End Get
        Set(ByVal value As Boolean)
            _ScriptsOnly = value
            ' The four Font Dialog setters target Notepad.FontDialog, so their changes take effect
            ' the next time that dialog is shown.
            If _ScriptsOnly Then Notepad.FontDialog.ScriptsOnly = True Else Notepad.FontDialog.ScriptsOnly = False
        End Set
    End Property
    <Category("Font Dialog"), Description("controls whether GDI simulations are allowed")> _
    Public Property AllowSimulation() As Boolean
        Get
            Return _AllowSimulation
        End Get
        Set(ByVal value As Boolean)
            _AllowSimulation = value
            ' The property is AllowSimulation, the dialog member it drives is AllowSimulations,
            ' and its stored setting key is ChkAllowSim; all three names must be kept in step by
            ' hand.
            If _AllowSimulation Then Notepad.FontDialog.AllowSimulations = True Else Notepad.FontDialog.AllowSimulations = False
        End Set
    End Property

    <Category("Font Dialog"), Description("Controls whether to show the underline, strikeout, and font color selections")> _
    Public Property ShowEffects() As Boolean
        Get
            Return _ShowEffects
        End Get
        Set(ByVal value As Boolean)
            _ShowEffects = value
            If _ShowEffects Then Notepad.FontDialog.ShowEffects = True Else Notepad.FontDialog.ShowEffects = False
        End Set
    End Property
    <Category("Font Dialog"), Description("Controls whether to show a color choise")> _
    Public Property ShowColor() As Boolean
        Get
            Return _ShowColor
        End Get
        Set(ByVal value As Boolean)
            _ShowColor = value
            If _ShowColor Then Notepad.FontDialog.ShowColor = True Else Notepad.FontDialog.ShowColor = False
        End Set
    End Property

    <Category("Printing"), Description("Controls if the print preview will be rendered with anti-aliasing. Using AntiAlias provides a more accurate display of thedocument but it is slower")> _
    Public Property AntiAlias() As Boolean
        Get
            Return _AntiAlias
        End Get
        Set(ByVal value As Boolean)
            _AntiAlias = value
            ' AntiAlias drives the print preview dialog, while ShowNetwork below drives
            ' Notepad.PrintDialog, so the Printing category spans two separate dialogs.
            If _AntiAlias Then Notepad.PrintPreviewDialog.UseAntiAlias = True Else Notepad.PrintPreviewDialog.UseAntiAlias = False
        End Set
    End Property

    <Category("Printing"), Description("Controls whether the Network button is displayed")> _
    Public Property ShowNetwork() As Boolean
        Get
            Return _Network
        End Get
        Set(ByVal value As Boolean)
            _Network = value
            If _Network Then Notepad.PrintDialog.ShowNetwork = True Else Notepad.PrintDialog.ShowNetwork = False
        End Set
    End Property


    <Category("Spell Check"), Description("Display the 'Spell Check Complete' alert")> _
    Public Property AlertComplete() As Boolean
        Get
            Return _AlertComplete
        End Get
        Set(ByVal value As Boolean)
            _AlertComplete = value
            ' The Spell Check setters target Notepad.SpellChecker. IgnoreCaps maps to
            ' IgnoreAllCapsWords and IgnoreHTML to IgnoreHtml, so a search by property name will
            ' not find the checker members.
            If _AlertComplete Then Notepad.SpellChecker.AlertComplete = True Else Notepad.SpellChecker.AlertComplete = False
        End Set
    End Property

    <Category("Spell Check"), Description("Ignore words with all capital letters when spelling")> _
    Public Property IgnoreCaps() As Boolean
        Get
            Return _IgnoreCaps
        End Get
        Set(ByVal value As Boolean)
            _IgnoreCaps = value
            If _IgnoreCaps Then Notepad.SpellChecker.IgnoreAllCapsWords = True Else Notepad.SpellChecker.IgnoreAllCapsWords = False
        End Set
    End Property
    <Category("Spell Check"), Description("Ignore HTML Tags when spell checking")> _
   Public Property IgnoreHTML() As Boolean
        Get
            Return _IgnoreHTML
        End Get
        Set(ByVal value As Boolean)
            _IgnoreHTML = value
            If _IgnoreHTML Then Notepad.SpellChecker.IgnoreHtml = True Else Notepad.SpellChecker.IgnoreHtml = False
        End Set
    End Property
    <Category("Spell Check"), Description("Ignore Words with digits when spell checking")> _
   Public Property IgnoreWordsWithDigits() As Boolean
        Get
            Return _IgnoreDigits
        End Get
        Set(ByVal value As Boolean)
            _IgnoreDigits = value
            If _IgnoreDigits Then Notepad.SpellChecker.IgnoreWordsWithDigits = True Else Notepad.SpellChecker.IgnoreWordsWithDigits = False
        End Set
    End Property

    <Category("Tabs Style"), Description("Indicates if more than one row of tabs is allowed")> _
    Public Property MultiLineTabs() As Boolean
        Get
            Return _MultiLineTabs
        End Get
        Set(ByVal value As Boolean)
            _MultiLineTabs = value
            ' Tabs Style drives Notepad.DisplayTabControl directly. Unlike the dialog options, the
            ' change shows on the visible tab strip as soon as the property is set.
            If _MultiLineTabs Then Notepad.DisplayTabControl.Multiline = True Else Notepad.DisplayTabControl.Multiline = False

        End Set
    End Property

    <Category("Tabs Style"), Description("Indicates whether the tabs visually change when mouse passes over them")> _
    Public Property HotTrackTabs() As Boolean
        Get
            Return _HotTrackTabs
        End Get
        Set(ByVal value As Boolean)
            _HotTrackTabs = value
            If _HotTrackTabs Then Notepad.DisplayTabControl.HotTrack = True Else Notepad.DisplayTabControl.HotTrack = False

        End Set
    End Property
    ''' <summary>
    ''' Copies the backing fields, not the controls, into My.Settings, so it stores whatever was
    ''' last set through these properties. Assigning My.Settings values changes them only in memory;
    ''' they reach disk through My.Settings.Save or the project's save-on-exit option. Key names
    ''' such as ChkAnyColor1 and ChkScripsOnly must match those read in ReadSettings.
    ''' </summary>
    Public Sub WriteSettings()
        My.Settings.ChkAllowFull = _AllowFull
        My.Settings.ChkFullOpen = _FullOpen
        My.Settings.ChkAnyColor1 = _AnyColor
        My.Settings.ChkSolidColor = _SolidColor

        My.Settings.ChkScripsOnly = _ScriptsOnly
        My.Settings.ChkAllowSim = _AllowSimulation
        My.Settings.ChkShowEff = _ShowEffects
        My.Settings.ChkShowColors = _ShowColor

        My.Settings.ChkAntiAlias = _AntiAlias
        My.Settings.ChkShowNet = _Network

        My.Settings.ChkAlertComplete = _AlertComplete
        My.Settings.ChkIgnoreCaps = _IgnoreCaps
        My.Settings.ChkIgnoreHTML = _IgnoreHTML
        My.Settings.ChkIgnoreDigits = _IgnoreDigits

        My.Settings.ChkMultiLineTabs = _MultiLineTabs
        My.Settings.ChkHotTrackTabs = _HotTrackTabs

    End Sub
    ''' <summary>
    ''' Assigns through the properties rather than the fields, so every stored value is also pushed
    ''' onto its Notepad control, and those controls must be reachable when this runs.
    ''' </summary>
    Public Sub ReadSettings()
        ' No setter reads another option, so the order of these assignments does not change the
        ' result.
        AllowFullOpen = My.Settings.ChkAllowFull
        FullOpen = My.Settings.ChkFullOpen
        AnyColor = My.Settings.ChkAnyColor1
        SolidColorOnly = My.Settings.ChkSolidColor

        ScriptsOnly = My.Settings.ChkScripsOnly
        AllowSimulation = My.Settings.ChkAllowSim
        ShowEffects = My.Settings.ChkShowEff
        ShowColor = My.Settings.ChkShowColors

        AntiAlias = My.Settings.ChkAntiAlias
        ShowNetwork = My.Settings.ChkShowNet

        AlertComplete = My.Settings.ChkAlertComplete
        IgnoreCaps = My.Settings.ChkIgnoreCaps
        IgnoreHTML = My.Settings.ChkIgnoreHTML
        IgnoreWordsWithDigits = My.Settings.ChkIgnoreDigits

        MultiLineTabs = My.Settings.ChkMultiLineTabs
        HotTrackTabs = My.Settings.ChkHotTrackTabs
    End Sub


End Class
