Partial Class Notepad
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Notepad))
        Me.frmNotepadMenu = New System.Windows.Forms.MenuStrip
        Me.itmFile = New System.Windows.Forms.ToolStripMenuItem
        Me.itmNew = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.itmOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOpenInNewTab = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOpenFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOpenFolderInNewTab = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOpenFirstFileInFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSetViewToEncoding = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowUseAutoDetect = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFileLoadUnicodeAsUTF16 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFileLoadAnsieAsUTF16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSave = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSaveAll = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.itmClose = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.itmCloseAll = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCloseOtherTabs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.itmReopenLastFileClosed = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCurrentFileInformation = New System.Windows.Forms.ToolStripMenuItem
        Me.itmGoTo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.itmMergeFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.itmShowPageDetailsDialog = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFileEncoding = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowUseUTF8 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowUseUTF16 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowUseUTF32 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowUseANSI = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.itmClearAllBookmarks = New System.Windows.Forms.ToolStripMenuItem
        Me.itmToggleCurrentBookmark = New System.Windows.Forms.ToolStripMenuItem
        Me.menuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.itmEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.itmUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.itmCut = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.itmDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.itmClearAllFormatting = New System.Windows.Forms.ToolStripMenuItem
        Me.itmConvert = New System.Windows.Forms.ToolStripMenuItem
        Me.itmDose = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPercentage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.itmConvertMore = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.itmCutAndAppend = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSelectedTextEncoding = New System.Windows.Forms.ToolStripMenuItem
        Me.itmUnescapeUnicodeInSelectedText = New System.Windows.Forms.ToolStripMenuItem
        Me.itmEscapeUnicodeInSelectedText = New System.Windows.Forms.ToolStripMenuItem
        Me.itmEncodeHTMLTags = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatSelectedTextAsParagraph = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.toolsmenuCaseChange = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCurrentSentenceLower = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCurrentSentenceCamlCase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSelectionLowerCase = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSelectionCamlCase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSelectionTitleCase = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSelectionUpperCase = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.itmPadToSamePosition = New System.Windows.Forms.ToolStripMenuItem
        Me.itmReverseSelectedLines = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSelectedTextMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.itmIndentSelectedText = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOutdentSelectedText = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFoldSelectedLines = New System.Windows.Forms.ToolStripMenuItem
        Me.itmExpandCurrentLine = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.itmRowStripWhiteSpace = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFindNext = New System.Windows.Forms.ToolStripMenuItem
        Me.itmGoToSymbol = New System.Windows.Forms.ToolStripMenuItem
        Me.itmGoToNextBookmark = New System.Windows.Forms.ToolStripMenuItem
        Me.itmGoToPreviousBookmark = New System.Windows.Forms.ToolStripMenuItem
        Me.itmShowGoToRow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFindNextSelected = New System.Windows.Forms.ToolStripMenuItem
        Me.itmShowGoToColumn = New System.Windows.Forms.ToolStripMenuItem
        Me.itmViewSpaces = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.itmViewTabs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.itmShowURLFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCautionAboutExecutableFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.itmRegionCollapseAllRegions = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowAutomaticallyIndent = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortrules = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortCaseSensetive = New System.Windows.Forms.ToolStripMenuItem
        Me.itmUseLanguageRules = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSortitemsAscending = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortitemsDescending = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSortBy = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortitemsNumerically = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortitemsNumericallyandDescending = New System.Windows.Forms.ToolStripMenuItem
        Me.itmUseASCIIcode = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortARowAlgorithm = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortAlgorithmDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSortAlgorithm1 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortAlgorithm2 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortAlgorithm3 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortAlgorithm4 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortAlgorithm5 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortARow = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortRowDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSortRow1 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortRow2 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortRow3 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortRow4 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortRow5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSortPopulateCollection = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.itmReplaceSortedItems = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFind = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFindandReplace = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSearchInFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFindReferencedFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFindNextWord = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFindPreviousWord = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSpellingCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCheckSpelling = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSpellingLanguage = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCustomizeCurrentLanguageDictionary = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.itmWordWrap = New System.Windows.Forms.ToolStripMenuItem
        Me.itmWordCount = New System.Windows.Forms.ToolStripMenuItem
        Me.menuSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.itmNumbering = New System.Windows.Forms.ToolStripMenuItem
        Me.itmStartNumbering = New System.Windows.Forms.ToolStripMenuItem
        Me.itmStopNumbering = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.itmResetNumbering = New System.Windows.Forms.ToolStripMenuItem
        Me.itmToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.itmViewToolbarIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.itmToolbarsViewToolbarText = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.itmToolbarsTextFormatting = New System.Windows.Forms.ToolStripMenuItem
        Me.itmToolbarsRearrangeToolbars = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.itmToolbarsThemes = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.itmRowShowLineNumbers = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowAlignToGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.itmVerticalRuler = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.itmDefaultFont = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFont = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRow = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowShowTabsSpaces = New System.Windows.Forms.ToolStripMenuItem
        Me.itmHorizontalRuler = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowFormatJustified = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowInserttab = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.itmLineInsertSpaces = New System.Windows.Forms.ToolStripMenuItem
        Me.itmLineConvertTabsToSpaces = New System.Windows.Forms.ToolStripMenuItem
        Me.itmLineConvertSpacesToTabs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator
        Me.itmRowAutomaticIndentationSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.itmLineTabSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowTrimWhiteSpace = New System.Windows.Forms.ToolStripMenuItem
        Me.ItmRowExtraSpein = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowAddLineSpacing = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRowRemoveLineSpacing = New System.Windows.Forms.ToolStripMenuItem
        Me.itmMenuText = New System.Windows.Forms.ToolStripMenuItem
        Me.itmMenuTextTextEditing = New System.Windows.Forms.ToolStripMenuItem
        Me.itmGroupUnsortedItems = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSortGroups = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator
        Me.toolsmenuSortAsc = New System.Windows.Forms.ToolStripMenuItem
        Me.toolsmenuSortDesc = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator
        Me.itmDecodeHTMLtags = New System.Windows.Forms.ToolStripMenuItem
        Me.itmTextfontsize = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator
        Me.itmSpelling = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHot = New System.Windows.Forms.ToolStripMenuItem
        Me.itmDefaultFontSize = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSetFontSize = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator
        Me.menuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.itmIncreaseFontSize = New System.Windows.Forms.ToolStripMenuItem
        Me.itmDecreaseFontSize = New System.Windows.Forms.ToolStripMenuItem
        Me.menuFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator46 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFormatItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFormatItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator48 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFormatItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmFormatItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSaveStatusOnClose = New System.Windows.Forms.FolderBrowserDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.statusRow = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusCol = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusSchemaLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusSchema = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusEncodingLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusEncoding = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusCulture = New System.Windows.Forms.ToolStripStatusLabel
        Me.statusItems = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusPluginLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusReadOnly = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusOverwriteMode = New System.Windows.Forms.ToolStripStatusLabel
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.FontDialog = New System.Windows.Forms.FontDialog
        Me.TimerGoToPrevious = New System.Windows.Forms.Timer(Me.components)
        Me.mnuSchemaMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmOpenFileContaingCM = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenFolderContainingCM = New System.Windows.Forms.ToolStripMenuItem
        Me.itmCutToSchema = New System.Windows.Forms.ToolStripMenuItem
        Me.itmDeleteSchemaCM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator67 = New System.Windows.Forms.ToolStripSeparator
        Me.itmRemoveSchemafromToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSchemaAddMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator
        Me.itmFavoritesToMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSchemaItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSchemaItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSchemaItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmSchemaItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmStayOnTop = New System.Windows.Forms.Timer(Me.components)
        Me.ToolbarDocumentsVertical = New System.Windows.Forms.ToolStrip
        Me.toolsSchemaCombo = New System.Windows.Forms.ToolStripComboBox
        Me.toolsFontCombo = New System.Windows.Forms.ToolStripComboBox
        Me.toolsbuttonSaveSchema = New System.Windows.Forms.ToolStripButton
        Me.toolsbuttonNewSchema = New System.Windows.Forms.ToolStripButton
        Me.toolsbuttonAddFavoritToTab = New System.Windows.Forms.ToolStripButton
        Me.toolsbuttonOpenFavorite = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator77 = New System.Windows.Forms.ToolStripSeparator
        Me.toolsbuttonRichText = New System.Windows.Forms.ToolStripButton
        Me.toolsbuttonNotePad = New System.Windows.Forms.ToolStripButton
        Me.toolsbuttonBulletRichText = New System.Windows.Forms.ToolStripButton
        Me.tbtnCodeCompletion = New System.Windows.Forms.ToolStripButton
        Me.toolBtnFormatHTMLWithHTMLTidy = New System.Windows.Forms.ToolStripButton
        Me.toolbarbuttonSystemEditor = New System.Windows.Forms.ToolStripButton
        Me.toolbarbuttonExtra = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator73 = New System.Windows.Forms.ToolStripSeparator
        Me.toolsbuttonFind = New System.Windows.Forms.ToolStripButton
        Me.statusStripTopPanel = New System.Windows.Forms.ToolStrip
        Me.tbtnCalculatorHolder = New System.Windows.Forms.ToolStripButton
        Me.tbnRowCollapseRegions = New System.Windows.Forms.ToolStripButton
        Me.tbtnCollapseRowSection = New System.Windows.Forms.ToolStripButton
        Me.tbtnToggleFoldOnRow = New System.Windows.Forms.ToolStripButton
        Me.tbnExpandRow = New System.Windows.Forms.ToolStripButton
        Me.tbtnExpandRowSection = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnRowExpandAllRegions = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnToolbar11 = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar12 = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnToolbar15 = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar16 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnToolbar18 = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar19 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnToolbar21 = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar22 = New System.Windows.Forms.ToolStripButton
        Me.tbtnToolbar23 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator
        Me.tbtnToolbar25 = New System.Windows.Forms.ToolStripButton
        Me.cmnuFavorites = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmDeleteFavorite = New System.Windows.Forms.ToolStripMenuItem
        Me.itmRenameFavourite = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOpenFavorite = New System.Windows.Forms.ToolStripMenuItem
        Me.itmOpenFavoriteInNewTab = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuPreviewText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmRichtextTextEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.itmNotepadTextedit = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPreviewTextItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator
        Me.itmPreviewTextItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.itmPreviewTextItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog = New System.Windows.Forms.PageSetupDialog
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog
        Me.StatusStriptimerLoadDelay = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTipSchemaReplacements = New System.Windows.Forms.ToolTip(Me.components)
        Me.RulerControl = New Lyquidity.UtilityLibrary.Controls.RulerControl
        Me.NotifyIconTaskBarIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SpellChecker = New NetSpell.SpellChecker.Spelling(Me.components)
        Me.DictionaryHunspell = New NetSpell.SpellChecker.Dictionary.WordDictionary(Me.components)
        Me.NotepadOpenFileNonText = New System.Windows.Forms.OpenFileDialog
        Me.NotepadOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.DisplayTabControl = New System.Windows.Forms.TabControl
        Me.ToolStripPanel1 = New System.Windows.Forms.ToolStripPanel
        Me.ToolStripPanel2 = New System.Windows.Forms.ToolStripPanel
        Me.ToolStripVert = New System.Windows.Forms.ToolStripPanel
        Me.ToolStripPanel4 = New System.Windows.Forms.ToolStripPanel
        Me.ToolStripContentPanel1 = New System.Windows.Forms.ToolStripContentPanel
        Me.SaveCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateTimeShortMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateTimeShortReverseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateTimeNormalMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransparentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaximizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateCorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseOtherTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestSaveOutPutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TryFinallySaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IncludeBASEYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CompressOutPutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GZipToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Ftp32CompressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IncludeBASEYToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GZipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HexaFactorial64FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileLoadTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetUpAJsonMessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BinaryOption1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BinaryOption2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveURLsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransformToUppermostToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toUpperMost_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.toolDeSApply = New System.Windows.Forms.ToolStripButton
        Me.toolSntnceCase = New System.Windows.Forms.ToolStripButton
        Me.toolAltrnCase = New System.Windows.Forms.ToolStripButton
        Me.toUpper = New System.Windows.Forms.ToolStripButton
        Me.ShowWindowListMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReturnToNewDocumentViewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertDateLabelsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultColoursMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileManagerMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileDeleterMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Open7ZipGuiMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommandPromptMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewEventsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewHelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LabDraftsHelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpAndContactMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AppInfoMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WeekdayLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.DateLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.YearLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.TimeLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.NewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseTab = New System.Windows.Forms.ToolStripButton
        Me.CutMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnicodeCharToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SymbolCountLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.NumberCountLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MinimizeToTrayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MaxLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EncroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableSoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConsoleMessageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangelogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondLicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DuplicateLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyFindText = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyReplaceText = New System.Windows.Forms.ToolStripMenuItem
        Me.RepasteText = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowRulersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerticalNumbersOfLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RulerPreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabsAppearanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpertSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WordPress = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyTabTitleMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenWebsite = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenHelpProject = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenWebLink = New System.Windows.Forms.ToolStripMenuItem
        Me.DefaultSpellOption = New System.Windows.Forms.ToolStripMenuItem
        Me.TextDictionaryOption = New System.Windows.Forms.ToolStripMenuItem
        Me.NetSpellOption = New System.Windows.Forms.ToolStripMenuItem
        Me.SpellCheckAsYouTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpellCheckWordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IgnoreUppercaseWordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuggestWordsinMainDictionariesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AllowMixedCaseWordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuggestPhoneticallyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IgnoreWordsWithDigitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IgnoreHtmlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.iOpen = New System.Windows.Forms.ToolStripButton
        Me.iLargerFont = New System.Windows.Forms.ToolStripButton
        Me.iSmallerFont = New System.Windows.Forms.ToolStripButton
        Me.iString = New System.Windows.Forms.ToolStripButton
        Me.iColor = New System.Windows.Forms.ToolStripButton
        Me.iQuoteImagesIcon = New System.Windows.Forms.ToolStripButton
        Me.iNumber = New System.Windows.Forms.ToolStripButton
        Me.iSpecialCharacter = New System.Windows.Forms.ToolStripButton
        Me.lblPosition = New System.Windows.Forms.ToolStripStatusLabel
        Me.VerticalRuler = New Lyquidity.UtilityLibrary.Controls.RulerControl
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReplaceAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackgroundColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PagePreview = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSettingsOnCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LinesCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadWriteTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectionColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectionBackColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeakSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpellCheckSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TranslateSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HyperLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TitleCaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LineasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParagraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SentenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LetterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CharacterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectionTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FramesPanel = New System.Windows.Forms.FlowLayoutPanel
        Me.QuickAccessFrame = New System.Windows.Forms.GroupBox
        Me.AccessibilityFrame = New System.Windows.Forms.GroupBox
        Me.TextFrame = New System.Windows.Forms.GroupBox
        Me.FormatFrame = New System.Windows.Forms.GroupBox
        Me.DateFrame = New System.Windows.Forms.GroupBox
        Me.ColorFrame = New System.Windows.Forms.GroupBox
        Me.InfoFrame = New System.Windows.Forms.GroupBox
        Me.RadButton7 = New System.Windows.Forms.Button
        Me.creatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dateCreatedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.copyrightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TradeMarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.microsoftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.versionMicrosoftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.licenseTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.litiationTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.extenisionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.legalNoticeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.licenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.privacyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.legalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.visualeVikonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.newFileTemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.debugTextBox = New System.Windows.Forms.TextBox
        Me.debugCheckBox = New System.Windows.Forms.CheckBox
        Me.batchModeTermsTextBox = New System.Windows.Forms.TextBox
        Me.cleanUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.languagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.iGLangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dLangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cLangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.languagesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.webDeveloperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.rToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.basicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.domToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.adaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.polyFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.oBJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mD2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.sTLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.machTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.messageQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.systemCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.encoingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ePubToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.dOCXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.rELAXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.pSTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.keepSMCAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.stringTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.viewBufferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.viewListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolButton2 = New System.Windows.Forms.ToolStripButton
        Me.localizedItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem21 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem22 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem23 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem24 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem25 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem26 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem27 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem28 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem29 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem30 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem31 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem32 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem33 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem34 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem35 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem36 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem37 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem38 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem39 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem40 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem41 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem42 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem43 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem44 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem45 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem46 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem47 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem48 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem49 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem50 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem51 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem52 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem53 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem54 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem55 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem56 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem57 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem58 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem59 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem60 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem61 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem62 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem63 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem64 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem65 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem66 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem67 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem68 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem69 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem70 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem71 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem72 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem73 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem74 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem75 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem76 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem77 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem78 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem79 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem80 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem81 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem82 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem83 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem84 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem85 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem86 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem87 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem88 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem89 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem90 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem91 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem92 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem93 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem94 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem95 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem96 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem97 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem98 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem99 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem100 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem101 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem102 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem103 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem104 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem105 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem106 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem107 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem108 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem109 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem110 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem111 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem112 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem113 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem114 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem115 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem116 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem117 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem118 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem119 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem120 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem121 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem122 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem123 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem124 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem125 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem126 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem127 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem130 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem131 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem132 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem133 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem134 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem135 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem136 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem137 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem138 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem139 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem140 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem141 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem142 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem143 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem144 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem145 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem146 = New System.Windows.Forms.ToolStripMenuItem
        Me.localizedItem147 = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemoveEmptyLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitWordsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToStartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToMiddleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoToEndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DetectUrlsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcceptsTabsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnableAutoWordSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowSelectionMarginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActivatedToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DeactivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BulletIndentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TwoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThreeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboveButton = New System.Windows.Forms.ToolStripButton
        Me.TimeDateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertDateTimeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertTodayMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertTimeMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertDateMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewLineMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InsertImageMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NoWrapOption1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NoWrapOption2 = New System.Windows.Forms.ToolStripMenuItem
        Me.CharCountMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LineCountMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlwaysOnTopMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextColorMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HighlightColorMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlignLeftMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlignCenterMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlignRightMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageEditorMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WordWrapButton = New System.Windows.Forms.ToolStripButton
        Me.AlwaysOnTopButton = New System.Windows.Forms.ToolStripButton
        Me.TextColorButton = New System.Windows.Forms.ToolStripButton
        Me.FontButton = New System.Windows.Forms.ToolStripButton
        Me.EditorContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuLanguage = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.RTFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UniTXTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActivatedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusBarMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DragDropEditingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BulletsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndentOption1 = New System.Windows.Forms.ToolStripMenuItem
        Me.IndentOption2 = New System.Windows.Forms.ToolStripMenuItem
        Me.IndentOption3 = New System.Windows.Forms.ToolStripMenuItem
        Me.IndentOption4 = New System.Windows.Forms.ToolStripMenuItem
        Me.IndentOption5 = New System.Windows.Forms.ToolStripMenuItem
        Me.IndentOption6 = New System.Windows.Forms.ToolStripMenuItem
        Me.SuperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SubToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProtectTxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutContextItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyContextItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteContextItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteContextItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllContextItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewFileButton = New System.Windows.Forms.ToolStripButton
        Me.SaveFileButton = New System.Windows.Forms.ToolStripButton
        Me.PrintButton = New System.Windows.Forms.ToolStripButton
        Me.PrintPreviewButton = New System.Windows.Forms.ToolStripButton
        Me.UndoToolstrip = New System.Windows.Forms.ToolStripButton
        Me.RedoToolstrip = New System.Windows.Forms.ToolStripButton
        Me.CutToolstrip = New System.Windows.Forms.ToolStripButton
        Me.CopyToolstrip = New System.Windows.Forms.ToolStripButton
        Me.PasteToolstrip = New System.Windows.Forms.ToolStripButton
        Me.DeleteToolstrip = New System.Windows.Forms.ToolStripButton
        Me.FindToolstrip = New System.Windows.Forms.ToolStripButton
        Me.SearchToolstrip = New System.Windows.Forms.ToolStripButton
        Me.WordCountToolstrip = New System.Windows.Forms.ToolStripButton
        Me.GoLineToolstrip = New System.Windows.Forms.ToolStripButton
        Me.ProtectedTxtToolstrip = New System.Windows.Forms.ToolStripButton
        Me.BoldB = New System.Windows.Forms.ToolStripButton
        Me.ItalicB = New System.Windows.Forms.ToolStripButton
        Me.UnderlineB = New System.Windows.Forms.ToolStripButton
        Me.StreakoutToolstrip = New System.Windows.Forms.ToolStripButton
        Me.AlignLeftButton = New System.Windows.Forms.ToolStripButton
        Me.AlignCenterButton = New System.Windows.Forms.ToolStripButton
        Me.AlignRightButton = New System.Windows.Forms.ToolStripButton
        Me.SuperToolStrip = New System.Windows.Forms.ToolStripButton
        Me.SubToolStrip = New System.Windows.Forms.ToolStripButton
        Me.frmNotepadMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.mnuSchemaMenu.SuspendLayout()
        Me.ToolbarDocumentsVertical.SuspendLayout()
        Me.statusStripTopPanel.SuspendLayout()
        Me.cmnuFavorites.SuspendLayout()
        Me.cmnuPreviewText.SuspendLayout()
        Me.SuspendLayout()
        '
        'frmNotepadMenu
        '
        Me.frmNotepadMenu.AllowDrop = True
        Me.frmNotepadMenu.BackColor = System.Drawing.SystemColors.Control
        Me.frmNotepadMenu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.frmNotepadMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmFile, Me.menuEdit, Me.menuSearch, Me.itmRow, Me.menuHot, Me.menuTools, Me.menuFormat, Me.menuHelp, Me.menuLanguage})
        Me.frmNotepadMenu.Location = New System.Drawing.Point(0, 0)
        Me.frmNotepadMenu.MdiWindowListItem = Me.itmFile
        Me.frmNotepadMenu.Name = "frmNotepadMenu"
        Me.frmNotepadMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.frmNotepadMenu.ShowItemToolTips = True
        Me.frmNotepadMenu.Size = New System.Drawing.Size(497, 24)
        Me.frmNotepadMenu.TabIndex = 0
        Me.frmNotepadMenu.Text = "MenuStrip1"
        '
        'itmFile
        '
        Me.itmFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.itmFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmNew, Me.ToolStripSeparator1, Me.itmOpen, Me.itmOpenInNewTab, Me.itmOpenFolder, Me.itmOpenFolderInNewTab, Me.itmOpenFirstFileInFolder, Me.ToolStripSeparator2, Me.itmSetViewToEncoding, Me.ToolStripSeparator3, Me.itmSave, Me.itmSaveAs, Me.itmSaveAll, Me.itmPrint, Me.itmPrintPreview, Me.itmClose, Me.ToolStripSeparator4, Me.itmCloseAll, Me.itmCloseOtherTabs, Me.ToolStripSeparator5, Me.itmReopenLastFileClosed, Me.itmCurrentFileInformation, Me.itmGoTo, Me.ToolStripSeparator6, Me.itmMergeFiles, Me.ToolStripSeparator7, Me.itmSummary, Me.itmShowPageDetailsDialog, Me.ToolStripSeparator8, Me.itmFileEncoding, Me.ToolStripSeparator9, Me.itmClearAllBookmarks, Me.itmToggleCurrentBookmark, Me.RTFToolStripMenuItem, Me.TXTToolStripMenuItem, Me.UniTXTToolStripMenuItem})
        Me.itmFile.Name = "itmFile"
        Me.itmFile.Size = New System.Drawing.Size(37, 20)
        Me.itmFile.Text = "&File"
        '
        'itmNew
        '
        Me.itmNew.Name = "itmNew"
        Me.itmNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.itmNew.Size = New System.Drawing.Size(221, 22)
        Me.itmNew.Text = "&New Document"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
        '
        'itmOpen
        '
        Me.itmOpen.Name = "itmOpen"
        Me.itmOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.itmOpen.Size = New System.Drawing.Size(221, 22)
        Me.itmOpen.Text = "&Open File..."
        '
        'itmOpenInNewTab
        '
        Me.itmOpenInNewTab.Name = "itmOpenInNewTab"
        Me.itmOpenInNewTab.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.itmOpenInNewTab.Size = New System.Drawing.Size(221, 22)
        Me.itmOpenInNewTab.Text = "Open File &In a New Tab"
        '
        'itmOpenFolder
        '
        Me.itmOpenFolder.Name = "itmOpenFolder"
        Me.itmOpenFolder.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.itmOpenFolder.Size = New System.Drawing.Size(221, 22)
        Me.itmOpenFolder.Text = "Open &Folder"
        '
        'itmOpenFolderInNewTab
        '
        Me.itmOpenFolderInNewTab.Name = "itmOpenFolderInNewTab"
        Me.itmOpenFolderInNewTab.Size = New System.Drawing.Size(221, 22)
        Me.itmOpenFolderInNewTab.Text = "Open Folder in a &New Tab"
        '
        'itmOpenFirstFileInFolder
        '
        Me.itmOpenFirstFileInFolder.Name = "itmOpenFirstFileInFolder"
        Me.itmOpenFirstFileInFolder.Size = New System.Drawing.Size(221, 22)
        Me.itmOpenFirstFileInFolder.Text = "Open &First File in Folder"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
        '
        'itmSetViewToEncoding
        '
        Me.itmSetViewToEncoding.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmRowUseAutoDetect, Me.itmFileLoadUnicodeAsUTF16, Me.itmFileLoadAnsieAsUTF16})
        Me.itmSetViewToEncoding.Name = "itmSetViewToEncoding"
        Me.itmSetViewToEncoding.ShowShortcutKeys = False
        Me.itmSetViewToEncoding.Size = New System.Drawing.Size(221, 22)
        Me.itmSetViewToEncoding.Text = "Set View to Encoding"
        '
        'itmRowUseAutoDetect
        '
        Me.itmRowUseAutoDetect.Checked = True
        Me.itmRowUseAutoDetect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmRowUseAutoDetect.Name = "itmRowUseAutoDetect"
        Me.itmRowUseAutoDetect.Size = New System.Drawing.Size(173, 22)
        Me.itmRowUseAutoDetect.Text = "Use Auto Detect"
        '
        'itmFileLoadUnicodeAsUTF16
        '
        Me.itmFileLoadUnicodeAsUTF16.Name = "itmFileLoadUnicodeAsUTF16"
        Me.itmFileLoadUnicodeAsUTF16.ShowShortcutKeys = False
        Me.itmFileLoadUnicodeAsUTF16.Size = New System.Drawing.Size(173, 22)
        Me.itmFileLoadUnicodeAsUTF16.Text = "Load Unicode as UTF-16"
        '
        'itmFileLoadAnsieAsUTF16
        '
        Me.itmFileLoadAnsieAsUTF16.Name = "itmFileLoadAnsieAsUTF16"
        Me.itmFileLoadAnsieAsUTF16.ShowShortcutKeys = False
        Me.itmFileLoadAnsieAsUTF16.Size = New System.Drawing.Size(173, 22)
        Me.itmFileLoadAnsieAsUTF16.Text = "Load Ansie as UTF-16"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'itmSave
        '
        Me.itmSave.Name = "itmSave"
        Me.itmSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.itmSave.Size = New System.Drawing.Size(221, 22)
        Me.itmSave.Text = "&Save"
        '
        'itmSaveAs
        '
        Me.itmSaveAs.Name = "itmSaveAs"
        Me.itmSaveAs.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.itmSaveAs.Size = New System.Drawing.Size(221, 22)
        Me.itmSaveAs.Text = "Save &As"
        '
        'itmSaveAll
        '
        Me.itmSaveAll.Name = "itmSaveAll"
        Me.itmSaveAll.Size = New System.Drawing.Size(221, 22)
        Me.itmSaveAll.Text = "Save A&ll"
        '
        'itmPrint
        '
        Me.itmPrint.Name = "itmPrint"
        Me.itmPrint.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.itmPrint.Size = New System.Drawing.Size(221, 22)
        Me.itmPrint.Text = "P&rint..."
        '
        'itmPrintPreview
        '
        Me.itmPrintPreview.Name = "itmPrintPreview"
        Me.itmPrintPreview.Size = New System.Drawing.Size(221, 22)
        Me.itmPrintPreview.Text = "Print Pre&view"
        '
        'itmClose
        '
        Me.itmClose.Name = "itmClose"
        Me.itmClose.Size = New System.Drawing.Size(221, 22)
        Me.itmClose.Text = "&Close Document"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(218, 6)
        '
        'itmCloseAll
        '
        Me.itmCloseAll.Name = "itmCloseAll"
        Me.itmCloseAll.Size = New System.Drawing.Size(221, 22)
        Me.itmCloseAll.Text = "Close All Documents"
        '
        'itmCloseOtherTabs
        '
        Me.itmCloseOtherTabs.Name = "itmCloseOtherTabs"
        Me.itmCloseOtherTabs.Size = New System.Drawing.Size(221, 22)
        Me.itmCloseOtherTabs.Text = "Close Other Tabs"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(218, 6)
        '
        'itmReopenLastFileClosed
        '
        Me.itmReopenLastFileClosed.Name = "itmReopenLastFileClosed"
        Me.itmReopenLastFileClosed.Size = New System.Drawing.Size(221, 22)
        Me.itmReopenLastFileClosed.Text = "Reopen Last File Closed"
        '
        'itmCurrentFileInformation
        '
        Me.itmCurrentFileInformation.Name = "itmCurrentFileInformation"
        Me.itmCurrentFileInformation.Size = New System.Drawing.Size(221, 22)
        Me.itmCurrentFileInformation.Text = "Current File Information"
        '
        'itmGoTo
        '
        Me.itmGoTo.Name = "itmGoTo"
        Me.itmGoTo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.itmGoTo.Size = New System.Drawing.Size(221, 22)
        Me.itmGoTo.Text = "&Go To..."
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(218, 6)
        '
        'itmMergeFiles
        '
        Me.itmMergeFiles.Name = "itmMergeFiles"
        Me.itmMergeFiles.Size = New System.Drawing.Size(221, 22)
        Me.itmMergeFiles.Text = "Merge Files..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(218, 6)
        '
        'itmSummary
        '
        Me.itmSummary.Name = "itmSummary"
        Me.itmSummary.Size = New System.Drawing.Size(221, 22)
        Me.itmSummary.Text = "Summary..."
        '
        'itmShowPageDetailsDialog
        '
        Me.itmShowPageDetailsDialog.Enabled = False
        Me.itmShowPageDetailsDialog.Name = "itmShowPageDetailsDialog"
        Me.itmShowPageDetailsDialog.Size = New System.Drawing.Size(221, 22)
        Me.itmShowPageDetailsDialog.Text = "Page Details"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(218, 6)
        '
        'itmFileEncoding
        '
        Me.itmFileEncoding.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmRowUseUTF8, Me.itmRowUseUTF16, Me.itmRowUseUTF32, Me.itmRowUseANSI})
        Me.itmFileEncoding.Name = "itmFileEncoding"
        Me.itmFileEncoding.ShowShortcutKeys = False
        Me.itmFileEncoding.Size = New System.Drawing.Size(221, 22)
        Me.itmFileEncoding.Text = ""
        '
        'itmRowUseUTF8
        '
        Me.itmRowUseUTF8.Name = "itmRowUseUTF8"
        Me.itmRowUseUTF8.Size = New System.Drawing.Size(164, 22)
        Me.itmRowUseUTF8.Text = "Use UTF-8"
        '
        'itmRowUseUTF16
        '
        Me.itmRowUseUTF16.Checked = True
        Me.itmRowUseUTF16.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmRowUseUTF16.Name = "itmRowUseUTF16"
        Me.itmRowUseUTF16.Size = New System.Drawing.Size(164, 22)
        Me.itmRowUseUTF16.Text = "Use UTF-16"
        '
        'itmRowUseUTF32
        '
        Me.itmRowUseUTF32.Name = "itmRowUseUTF32"
        Me.itmRowUseUTF32.Size = New System.Drawing.Size(164, 22)
        Me.itmRowUseUTF32.Text = "Use UTF-32"
        '
        'itmRowUseANSI
        '
        Me.itmRowUseANSI.Name = "itmRowUseANSI"
        Me.itmRowUseANSI.Size = New System.Drawing.Size(164, 22)
        Me.itmRowUseANSI.Text = ""
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(218, 6)
        '
        'itmClearAllBookmarks
        '
        Me.itmClearAllBookmarks.Name = "itmClearAllBookmarks"
        Me.itmClearAllBookmarks.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.itmClearAllBookmarks.Size = New System.Drawing.Size(221, 22)
        Me.itmClearAllBookmarks.Text = "Clear All Bookmarks"
        '
        'itmToggleCurrentBookmark
        '
        Me.itmToggleCurrentBookmark.Name = "itmToggleCurrentBookmark"
        Me.itmToggleCurrentBookmark.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.itmToggleCurrentBookmark.Size = New System.Drawing.Size(221, 22)
        Me.itmToggleCurrentBookmark.Text = "Toggle Current Bookmark"
        '
        'menuEdit
        '
        Me.menuEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.menuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmEdit, Me.itmClearAllFormatting, Me.itmConvert, Me.ToolStripSeparator13, Me.itmCutAndAppend, Me.ToolStripSeparator14, Me.itmSelectedTextEncoding, Me.itmFormatSelectedTextAsParagraph, Me.ToolStripSeparator15, Me.toolsmenuCaseChange, Me.itmSelectedTextMenu, Me.ToolStripSeparator20, Me.itmSearch, Me.itmSortrules, Me.ToolStripSeparator31, Me.itmFind, Me.itmFindandReplace, Me.itmSearchInFiles, Me.itmFindReferencedFiles, Me.ToolStripSeparator32, Me.itmFindNextWord, Me.itmFindPreviousWord, Me.ToolStripSeparator33, Me.itmSpellingCheck, Me.ToolStripSeparator34, Me.itmWordWrap, Me.itmWordCount, Me.ReadOnlyToolStripMenuItem, Me.ActivatedToolStripMenuItem})
        Me.menuEdit.ForeColor = System.Drawing.Color.Black
        Me.menuEdit.Name = "menuEdit"
        Me.menuEdit.Size = New System.Drawing.Size(39, 20)
        Me.menuEdit.Text = ""
        '
        'itmEdit
        '
        Me.itmEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmUndo, Me.itmRedo, Me.ToolStripSeparator10, Me.itmCut, Me.itmCopy, Me.itmPaste, Me.itmDelete, Me.ToolStripSeparator11, Me.itmSelectAll})
        Me.itmEdit.Name = "itmEdit"
        Me.itmEdit.ShowShortcutKeys = False
        Me.itmEdit.Size = New System.Drawing.Size(184, 22)
        Me.itmEdit.Text = "&Edit"
        '
        'itmUndo
        '
        Me.itmUndo.Enabled = False
        Me.itmUndo.Name = "itmUndo"
        Me.itmUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.itmUndo.Size = New System.Drawing.Size(144, 22)
        Me.itmUndo.Text = "&Undo"
        '
        'itmRedo
        '
        Me.itmRedo.Enabled = False
        Me.itmRedo.Name = "itmRedo"
        Me.itmRedo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.itmRedo.Size = New System.Drawing.Size(144, 22)
        Me.itmRedo.Text = "R&edo"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(141, 6)
        '
        'itmCut
        '
        Me.itmCut.Enabled = False
        Me.itmCut.Name = "itmCut"
        Me.itmCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.itmCut.Size = New System.Drawing.Size(144, 22)
        Me.itmCut.Text = "Cu&t"
        '
        'itmCopy
        '
        Me.itmCopy.Enabled = False
        Me.itmCopy.Name = "itmCopy"
        Me.itmCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.itmCopy.Size = New System.Drawing.Size(144, 22)
        Me.itmCopy.Text = "&Copy"
        '
        'itmPaste
        '
        Me.itmPaste.Name = "itmPaste"
        Me.itmPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.itmPaste.Size = New System.Drawing.Size(144, 22)
        Me.itmPaste.Text = "&Paste"
        '
        'itmDelete
        '
        Me.itmDelete.Enabled = False
        Me.itmDelete.Name = "itmDelete"
        Me.itmDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.itmDelete.Size = New System.Drawing.Size(144, 22)
        Me.itmDelete.Text = "Delete"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(141, 6)
        '
        'itmSelectAll
        '
        Me.itmSelectAll.Name = "itmSelectAll"
        Me.itmSelectAll.Size = New System.Drawing.Size(144, 22)
        Me.itmSelectAll.Text = "Select &All"
        '
        'itmClearAllFormatting
        '
        Me.itmClearAllFormatting.Name = "itmClearAllFormatting"
        Me.itmClearAllFormatting.Size = New System.Drawing.Size(184, 22)
        Me.itmClearAllFormatting.Text = "Clea&r All Formatting"
        '
        'itmConvert
        '
        Me.itmConvert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmDose, Me.itmPercentage, Me.ToolStripSeparator12, Me.itmConvertMore})
        Me.itmConvert.Name = "itmConvert"
        Me.itmConvert.ShowShortcutKeys = False
        Me.itmConvert.Size = New System.Drawing.Size(184, 22)
        Me.itmConvert.Text = "Convert"
        '
        'itmDose
        '
        Me.itmDose.Name = "itmDose"
        Me.itmDose.Size = New System.Drawing.Size(157, 22)
        Me.itmDose.Text = "Dose"
        '
        'itmPercentage
        '
        Me.itmPercentage.Name = "itmPercentage"
        Me.itmPercentage.Size = New System.Drawing.Size(157, 22)
        Me.itmPercentage.Text = "Percentage"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(154, 6)
        '
        'itmConvertMore
        '
        Me.itmConvertMore.Name = "itmConvertMore"
        Me.itmConvertMore.Size = New System.Drawing.Size(157, 22)
        Me.itmConvertMore.Text = ""
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(181, 6)
        '
        'itmCutAndAppend
        '
        Me.itmCutAndAppend.CheckOnClick = True
        Me.itmCutAndAppend.Name = "itmCutAndAppend"
        Me.itmCutAndAppend.Size = New System.Drawing.Size(184, 22)
        Me.itmCutAndAppend.Text = "Cut and App&end"
        Me.itmCutAndAppend.ToolTipText = ""
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(181, 6)
        '
        'itmSelectedTextEncoding
        '
        Me.itmSelectedTextEncoding.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmUnescapeUnicodeInSelectedText, Me.itmEscapeUnicodeInSelectedText, Me.itmEncodeHTMLTags})
        Me.itmSelectedTextEncoding.Name = "itmSelectedTextEncoding"
        Me.itmSelectedTextEncoding.ShowShortcutKeys = False
        Me.itmSelectedTextEncoding.Size = New System.Drawing.Size(184, 22)
        Me.itmSelectedTextEncoding.Text = ""
        '
        'itmUnescapeUnicodeInSelectedText
        '
        Me.itmUnescapeUnicodeInSelectedText.Name = "itmUnescapeUnicodeInSelectedText"
        Me.itmUnescapeUnicodeInSelectedText.Size = New System.Drawing.Size(255, 22)
        Me.itmUnescapeUnicodeInSelectedText.Text = "Unescape Unicode in Selected Text"
        '
        'itmEscapeUnicodeInSelectedText
        '
        Me.itmEscapeUnicodeInSelectedText.Name = "itmEscapeUnicodeInSelectedText"
        Me.itmEscapeUnicodeInSelectedText.Size = New System.Drawing.Size(255, 22)
        Me.itmEscapeUnicodeInSelectedText.Text = "Escape Unicode in Selected Text"
        '
        'itmEncodeHTMLTags
        '
        Me.itmEncodeHTMLTags.Name = "itmEncodeHTMLTags"
        Me.itmEncodeHTMLTags.Size = New System.Drawing.Size(255, 22)
        Me.itmEncodeHTMLTags.Text = "Encode HTML Tags"
        '
        'itmFormatSelectedTextAsParagraph
        '
        Me.itmFormatSelectedTextAsParagraph.Name = "itmFormatSelectedTextAsParagraph"
        Me.itmFormatSelectedTextAsParagraph.Size = New System.Drawing.Size(184, 22)
        Me.itmFormatSelectedTextAsParagraph.Text = "Format Selected Text as Paragraph"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(181, 6)
        '
        'toolsmenuCaseChange
        '
        Me.toolsmenuCaseChange.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmCurrentSentenceLower, Me.itmCurrentSentenceCamlCase, Me.ToolStripSeparator16, Me.itmSelectionLowerCase, Me.itmSelectionCamlCase, Me.ToolStripSeparator17, Me.itmSelectionTitleCase, Me.itmSelectionUpperCase, Me.ToolStripSeparator18, Me.itmPadToSamePosition, Me.itmReverseSelectedLines})
        Me.toolsmenuCaseChange.Name = "toolsmenuCaseChange"
        Me.toolsmenuCaseChange.ShowShortcutKeys = False
        Me.toolsmenuCaseChange.Size = New System.Drawing.Size(184, 22)
        Me.toolsmenuCaseChange.Text = "&Change Case"
        Me.toolsmenuCaseChange.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'itmCurrentSentenceLower
        '
        Me.itmCurrentSentenceLower.Name = "itmCurrentSentenceLower"
        Me.itmCurrentSentenceLower.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D6), System.Windows.Forms.Keys)
        Me.itmCurrentSentenceLower.Size = New System.Drawing.Size(224, 22)
        Me.itmCurrentSentenceLower.Text = "Change Sentance to Lower Case"
        '
        'itmCurrentSentenceCamlCase
        '
        Me.itmCurrentSentenceCamlCase.Name = "itmCurrentSentenceCamlCase"
        Me.itmCurrentSentenceCamlCase.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D7), System.Windows.Forms.Keys)
        Me.itmCurrentSentenceCamlCase.Size = New System.Drawing.Size(224, 22)
        Me.itmCurrentSentenceCamlCase.Text = "Change Sen&tance to Camel Case"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(221, 6)
        '
        'itmSelectionLowerCase
        '
        Me.itmSelectionLowerCase.Name = "itmSelectionLowerCase"
        Me.itmSelectionLowerCase.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D8), System.Windows.Forms.Keys)
        Me.itmSelectionLowerCase.Size = New System.Drawing.Size(224, 22)
        Me.itmSelectionLowerCase.Text = "Change Selection to lower case"
        '
        'itmSelectionCamlCase
        '
        Me.itmSelectionCamlCase.Name = "itmSelectionCamlCase"
        Me.itmSelectionCamlCase.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D9), System.Windows.Forms.Keys)
        Me.itmSelectionCamlCase.Size = New System.Drawing.Size(224, 22)
        Me.itmSelectionCamlCase.Text = "Change Selection to Camel Case"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(221, 6)
        '
        'itmSelectionTitleCase
        '
        Me.itmSelectionTitleCase.Name = "itmSelectionTitleCase"
        Me.itmSelectionTitleCase.Size = New System.Drawing.Size(224, 22)
        Me.itmSelectionTitleCase.Text = "Change Selection to Title Case"
        '
        'itmSelectionUpperCase
        '
        Me.itmSelectionUpperCase.Name = "itmSelectionUpperCase"
        Me.itmSelectionUpperCase.Size = New System.Drawing.Size(224, 22)
        Me.itmSelectionUpperCase.Text = "Change Selection to Upper Case"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(221, 6)
        '
        'itmPadToSamePosition
        '
        Me.itmPadToSamePosition.Name = "itmPadToSamePosition"
        Me.itmPadToSamePosition.Size = New System.Drawing.Size(224, 22)
        Me.itmPadToSamePosition.Text = "Pad Selected Text to Same Position"
        '
        'itmReverseSelectedLines
        '
        Me.itmReverseSelectedLines.Name = "itmReverseSelectedLines"
        Me.itmReverseSelectedLines.Size = New System.Drawing.Size(224, 22)
        Me.itmReverseSelectedLines.Text = "Reverse Selected Lines"
        '
        'itmSelectedTextMenu
        '
        Me.itmSelectedTextMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmIndentSelectedText, Me.itmOutdentSelectedText, Me.itmFoldSelectedLines, Me.itmExpandCurrentLine, Me.ToolStripSeparator19, Me.itmRowStripWhiteSpace})
        Me.itmSelectedTextMenu.Name = "itmSelectedTextMenu"
        Me.itmSelectedTextMenu.ShowShortcutKeys = False
        Me.itmSelectedTextMenu.Size = New System.Drawing.Size(184, 22)
        Me.itmSelectedTextMenu.Text = ""
        '
        'itmIndentSelectedText
        '
        Me.itmIndentSelectedText.Name = "itmIndentSelectedText"
        Me.itmIndentSelectedText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.itmIndentSelectedText.Size = New System.Drawing.Size(190, 22)
        Me.itmIndentSelectedText.Text = "Indent Selected Text"
        '
        'itmOutdentSelectedText
        '
        Me.itmOutdentSelectedText.Name = "itmOutdentSelectedText"
        Me.itmOutdentSelectedText.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.itmOutdentSelectedText.Size = New System.Drawing.Size(190, 22)
        Me.itmOutdentSelectedText.Text = "Outdent Selected Text"
        '
        'itmFoldSelectedLines
        '
        Me.itmFoldSelectedLines.Name = "itmFoldSelectedLines"
        Me.itmFoldSelectedLines.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.itmFoldSelectedLines.Size = New System.Drawing.Size(190, 22)
        Me.itmFoldSelectedLines.Text = "Create Region/Collapse Selected Lines"
        '
        'itmExpandCurrentLine
        '
        Me.itmExpandCurrentLine.Name = "itmExpandCurrentLine"
        Me.itmExpandCurrentLine.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.itmExpandCurrentLine.Size = New System.Drawing.Size(190, 22)
        Me.itmExpandCurrentLine.Text = "Expand Current Line"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(menuSeparatorWidth, 6)
        '
        'itmRowStripWhiteSpace
        '
        Me.itmRowStripWhiteSpace.Name = "itmRowStripWhiteSpace"
        Me.itmRowStripWhiteSpace.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D5), System.Windows.Forms.Keys)
        Me.itmRowStripWhiteSpace.Size = New System.Drawing.Size(190, 22)
        Me.itmRowStripWhiteSpace.Text = "Stri&p Whitespace"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(181, 6)
        '
        'itmSearch
        '
        Me.itmSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmFindNext, Me.itmGoToSymbol, Me.ToolStripSeparator21, Me.itmFindNextSelected, Me.itmShowGoToColumn, Me.itmViewSpaces, Me.ToolStripSeparator22, Me.itmViewTabs, Me.ToolStripSeparator23, Me.itmShowURLFiles, Me.itmCautionAboutExecutableFiles, Me.ToolStripSeparator24, Me.itmRegionCollapseAllRegions, Me.itmRowAutomaticallyIndent})
        Me.itmSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.itmSearch.Name = "itmSearch"
        Me.itmSearch.ShowShortcutKeys = False
        Me.itmSearch.Size = New System.Drawing.Size(184, 22)
        Me.itmSearch.Text = "&Search"
        '
        'itmFindNext
        '
        Me.itmFindNext.Name = "itmFindNext"
        Me.itmFindNext.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.itmFindNext.Size = New System.Drawing.Size(204, 22)
        Me.itmFindNext.Text = "Find &Next"
        '
        'itmGoToSymbol
        '
        Me.itmGoToSymbol.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmGoToNextBookmark, Me.itmGoToPreviousBookmark, Me.itmShowGoToRow})
        Me.itmGoToSymbol.Name = "itmGoToSymbol"
        Me.itmGoToSymbol.Size = New System.Drawing.Size(204, 22)
        Me.itmGoToSymbol.Text = "Go to S&ymbol"
        '
        'itmGoToNextBookmark
        '
        Me.itmGoToNextBookmark.Name = "itmGoToNextBookmark"
        Me.itmGoToNextBookmark.Size = New System.Drawing.Size(131, 22)
        Me.itmGoToNextBookmark.Text = "Go to Next Bookmark"
        '
        'itmGoToPreviousBookmark
        '
        Me.itmGoToPreviousBookmark.Name = "itmGoToPreviousBookmark"
        Me.itmGoToPreviousBookmark.Size = New System.Drawing.Size(131, 22)
        Me.itmGoToPreviousBookmark.Text = "Go to Previous Bookmark"
        '
        'itmShowGoToRow
        '
        Me.itmShowGoToRow.Name = "itmShowGoToRow"
        Me.itmShowGoToRow.Size = New System.Drawing.Size(131, 22)
        Me.itmShowGoToRow.Text = "Show GoTo Line"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(menuItemWidth, 6)
        '
        'itmFindNextSelected
        '
        Me.itmFindNextSelected.Name = "itmFindNextSelected"
        Me.itmFindNextSelected.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.itmFindNextSelected.Size = New System.Drawing.Size(204, 22)
        Me.itmFindNextSelected.Text = "Find Next S&elected"
        '
        'itmShowGoToColumn
        '
        Me.itmShowGoToColumn.Name = "itmShowGoToColumn"
        Me.itmShowGoToColumn.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.itmShowGoToColumn.Size = New System.Drawing.Size(204, 22)
        Me.itmShowGoToColumn.Text = "Show GoTo Column"
        '
        'itmViewSpaces
        '
        Me.itmViewSpaces.Name = "itmViewSpaces"
        Me.itmViewSpaces.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.itmViewSpaces.Size = New System.Drawing.Size(204, 22)
        Me.itmViewSpaces.Text = "View &Spaces"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(menuItemWidth, 6)
        '
        'itmViewTabs
        '
        Me.itmViewTabs.Name = "itmViewTabs"
        Me.itmViewTabs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys)
        Me.itmViewTabs.Size = New System.Drawing.Size(204, 22)
        Me.itmViewTabs.Text = "View &Tabs"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(menuItemWidth, 6)
        '
        'itmShowURLFiles
        '
        Me.itmShowURLFiles.Name = "itmShowURLFiles"
        Me.itmShowURLFiles.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.itmShowURLFiles.Size = New System.Drawing.Size(204, 22)
        Me.itmShowURLFiles.Text = "Show Paths As Text Files"
        '
        'itmCautionAboutExecutableFiles
        '
        Me.itmCautionAboutExecutableFiles.Name = "itmCautionAboutExecutableFiles"
        Me.itmCautionAboutExecutableFiles.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.itmCautionAboutExecutableFiles.Size = New System.Drawing.Size(204, 22)
        Me.itmCautionAboutExecutableFiles.Text = "Caution About Executable Files"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(menuItemWidth, 6)
        '
        'itmRegionCollapseAllRegions
        '
        Me.itmRegionCollapseAllRegions.Name = "itmRegionCollapseAllRegions"
        Me.itmRegionCollapseAllRegions.Size = New System.Drawing.Size(204, 22)
        Me.itmRegionCollapseAllRegions.Text = "Collapse All Regions"
        '
        'itmRowAutomaticallyIndent
        '
        Me.itmRowAutomaticallyIndent.Name = "itmRowAutomaticallyIndent"
        Me.itmRowAutomaticallyIndent.Size = New System.Drawing.Size(204, 22)
        Me.itmRowAutomaticallyIndent.Text = "Automatically Indent Lines"
        '
        'itmSortrules
        '
        Me.itmSortrules.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmSortCaseSensetive, Me.itmUseLanguageRules, Me.ToolStripSeparator25, Me.itmSortitemsAscending, Me.itmSortitemsDescending, Me.ToolStripSeparator26, Me.itmSortBy, Me.itmSortARowAlgorithm, Me.itmSortARow, Me.ToolStripSeparator29, Me.itmSortPopulateCollection, Me.ToolStripSeparator30, Me.itmReplaceSortedItems})
        Me.itmSortrules.Name = "itmSortrules"
        Me.itmSortrules.ShowShortcutKeys = False
        Me.itmSortrules.Size = New System.Drawing.Size(184, 22)
        Me.itmSortrules.Text = "Sort rules"
        '
        'itmSortCaseSensetive
        '
        Me.itmSortCaseSensetive.Checked = True
        Me.itmSortCaseSensetive.CheckOnClick = True
        Me.itmSortCaseSensetive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmSortCaseSensetive.Name = "itmSortCaseSensetive"
        Me.itmSortCaseSensetive.Size = New System.Drawing.Size(207, 22)
        Me.itmSortCaseSensetive.Text = "Sort Case Sensetive"
        '
        'itmUseLanguageRules
        '
        Me.itmUseLanguageRules.Checked = True
        Me.itmUseLanguageRules.CheckOnClick = True
        Me.itmUseLanguageRules.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmUseLanguageRules.Name = "itmUseLanguageRules"
        Me.itmUseLanguageRules.Size = New System.Drawing.Size(207, 22)
        Me.itmUseLanguageRules.Text = "Use Language Rules"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(204, 6)
        '
        'itmSortitemsAscending
        '
        Me.itmSortitemsAscending.Name = "itmSortitemsAscending"
        Me.itmSortitemsAscending.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.itmSortitemsAscending.Size = New System.Drawing.Size(207, 22)
        Me.itmSortitemsAscending.Text = "Sort Selected Items Ascending"
        '
        'itmSortitemsDescending
        '
        Me.itmSortitemsDescending.Name = "itmSortitemsDescending"
        Me.itmSortitemsDescending.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.itmSortitemsDescending.Size = New System.Drawing.Size(207, 22)
        Me.itmSortitemsDescending.Text = "Sort Selected Items Descending"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(204, 6)
        '
        'itmSortBy
        '
        Me.itmSortBy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmSortitemsNumerically, Me.itmSortitemsNumericallyandDescending, Me.itmUseASCIIcode})
        Me.itmSortBy.Name = "itmSortBy"
        Me.itmSortBy.Size = New System.Drawing.Size(207, 22)
        Me.itmSortBy.Text = "Sort By"
        '
        'itmSortitemsNumerically
        '
        Me.itmSortitemsNumerically.Name = "itmSortitemsNumerically"
        Me.itmSortitemsNumerically.Size = New System.Drawing.Size(109, 22)
        Me.itmSortitemsNumerically.Text = "Sort Selected Items Numerically"
        '
        'itmSortitemsNumericallyandDescending
        '
        Me.itmSortitemsNumericallyandDescending.Name = "itmSortitemsNumericallyandDescending"
        Me.itmSortitemsNumericallyandDescending.Size = New System.Drawing.Size(109, 22)
        Me.itmSortitemsNumericallyandDescending.Text = "Sort Selected Items Numerically and Descending"
        '
        'itmUseASCIIcode
        '
        Me.itmUseASCIIcode.Name = "itmUseASCIIcode"
        Me.itmUseASCIIcode.Size = New System.Drawing.Size(109, 22)
        Me.itmUseASCIIcode.Text = "Use ASCII Code"
        '
        'itmSortARowAlgorithm
        '
        Me.itmSortARowAlgorithm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmSortAlgorithmDefault, Me.ToolStripSeparator27, Me.itmSortAlgorithm1, Me.itmSortAlgorithm2, Me.itmSortAlgorithm3, Me.itmSortAlgorithm4, Me.itmSortAlgorithm5})
        Me.itmSortARowAlgorithm.Name = "itmSortARowAlgorithm"
        Me.itmSortARowAlgorithm.Size = New System.Drawing.Size(207, 22)
        Me.itmSortARowAlgorithm.Text = "Sort Using An Algorithm"
        '
        'itmSortAlgorithmDefault
        '
        Me.itmSortAlgorithmDefault.Checked = True
        Me.itmSortAlgorithmDefault.CheckOnClick = True
        Me.itmSortAlgorithmDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmSortAlgorithmDefault.Name = "itmSortAlgorithmDefault"
        Me.itmSortAlgorithmDefault.Size = New System.Drawing.Size(105, 22)
        Me.itmSortAlgorithmDefault.Text = ""
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(102, 6)
        '
        'itmSortAlgorithm1
        '
        Me.itmSortAlgorithm1.CheckOnClick = True
        Me.itmSortAlgorithm1.Name = "itmSortAlgorithm1"
        Me.itmSortAlgorithm1.Size = New System.Drawing.Size(105, 22)
        Me.itmSortAlgorithm1.Text = ""
        '
        'itmSortAlgorithm2
        '
        Me.itmSortAlgorithm2.CheckOnClick = True
        Me.itmSortAlgorithm2.Name = "itmSortAlgorithm2"
        Me.itmSortAlgorithm2.Size = New System.Drawing.Size(105, 22)
        Me.itmSortAlgorithm2.Text = ""
        '
        'itmSortAlgorithm3
        '
        Me.itmSortAlgorithm3.CheckOnClick = True
        Me.itmSortAlgorithm3.Name = "itmSortAlgorithm3"
        Me.itmSortAlgorithm3.Size = New System.Drawing.Size(105, 22)
        Me.itmSortAlgorithm3.Text = ""
        '
        'itmSortAlgorithm4
        '
        Me.itmSortAlgorithm4.CheckOnClick = True
        Me.itmSortAlgorithm4.Name = "itmSortAlgorithm4"
        Me.itmSortAlgorithm4.Size = New System.Drawing.Size(105, 22)
        Me.itmSortAlgorithm4.Text = ""
        '
        'itmSortAlgorithm5
        '
        Me.itmSortAlgorithm5.CheckOnClick = True
        Me.itmSortAlgorithm5.Name = "itmSortAlgorithm5"
        Me.itmSortAlgorithm5.Size = New System.Drawing.Size(105, 22)
        Me.itmSortAlgorithm5.Text = ""
        '
        'itmSortARow
        '
        Me.itmSortARow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmSortRowDefault, Me.ToolStripSeparator28, Me.itmSortRow1, Me.itmSortRow2, Me.itmSortRow3, Me.itmSortRow4, Me.itmSortRow5})
        Me.itmSortARow.Name = "itmSortARow"
        Me.itmSortARow.Size = New System.Drawing.Size(207, 22)
        Me.itmSortARow.Text = "Sort A Row"
        '
        'itmSortRowDefault
        '
        Me.itmSortRowDefault.Checked = True
        Me.itmSortRowDefault.CheckOnClick = True
        Me.itmSortRowDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmSortRowDefault.Name = "itmSortRowDefault"
        Me.itmSortRowDefault.Size = New System.Drawing.Size(105, 22)
        Me.itmSortRowDefault.Text = ""
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(102, 6)
        '
        'itmSortRow1
        '
        Me.itmSortRow1.CheckOnClick = True
        Me.itmSortRow1.Name = "itmSortRow1"
        Me.itmSortRow1.Size = New System.Drawing.Size(105, 22)
        Me.itmSortRow1.Text = ""
        '
        'itmSortRow2
        '
        Me.itmSortRow2.CheckOnClick = True
        Me.itmSortRow2.Name = "itmSortRow2"
        Me.itmSortRow2.Size = New System.Drawing.Size(105, 22)
        Me.itmSortRow2.Text = ""
        '
        'itmSortRow3
        '
        Me.itmSortRow3.CheckOnClick = True
        Me.itmSortRow3.Name = "itmSortRow3"
        Me.itmSortRow3.Size = New System.Drawing.Size(105, 22)
        Me.itmSortRow3.Text = ""
        '
        'itmSortRow4
        '
        Me.itmSortRow4.CheckOnClick = True
        Me.itmSortRow4.Name = "itmSortRow4"
        Me.itmSortRow4.Size = New System.Drawing.Size(105, 22)
        Me.itmSortRow4.Text = ""
        '
        'itmSortRow5
        '
        Me.itmSortRow5.CheckOnClick = True
        Me.itmSortRow5.Name = "itmSortRow5"
        Me.itmSortRow5.Size = New System.Drawing.Size(105, 22)
        Me.itmSortRow5.Text = ""
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(204, 6)
        '
        'itmSortPopulateCollection
        '
        Me.itmSortPopulateCollection.Name = "itmSortPopulateCollection"
        Me.itmSortPopulateCollection.Size = New System.Drawing.Size(207, 22)
        Me.itmSortPopulateCollection.Text = "Populate Collection"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(204, 6)
        '
        'itmReplaceSortedItems
        '
        Me.itmReplaceSortedItems.Name = "itmReplaceSortedItems"
        Me.itmReplaceSortedItems.Size = New System.Drawing.Size(207, 22)
        Me.itmReplaceSortedItems.Text = "Replace Sorted Items"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(181, 6)
        '
        'itmFind
        '
        Me.itmFind.Name = "itmFind"
        Me.itmFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.itmFind.Size = New System.Drawing.Size(184, 22)
        Me.itmFind.Text = "&Find"
        '
        'itmFindandReplace
        '
        Me.itmFindandReplace.Name = "itmFindandReplace"
        Me.itmFindandReplace.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.itmFindandReplace.Size = New System.Drawing.Size(184, 22)
        Me.itmFindandReplace.Text = "Find and &Replace..."
        '
        'itmSearchInFiles
        '
        Me.itmSearchInFiles.Name = "itmSearchInFiles"
        Me.itmSearchInFiles.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.itmSearchInFiles.Size = New System.Drawing.Size(184, 22)
        Me.itmSearchInFiles.Text = "Search In Files..."
        '
        'itmFindReferencedFiles
        '
        Me.itmFindReferencedFiles.Enabled = False
        Me.itmFindReferencedFiles.Name = "itmFindReferencedFiles"
        Me.itmFindReferencedFiles.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.itmFindReferencedFiles.Size = New System.Drawing.Size(184, 22)
        Me.itmFindReferencedFiles.Text = "Find Referenced Files..."
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(181, 6)
        '
        'itmFindNextWord
        '
        Me.itmFindNextWord.Name = "itmFindNextWord"
        Me.itmFindNextWord.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.itmFindNextWord.Size = New System.Drawing.Size(184, 22)
        Me.itmFindNextWord.Text = "Find Next Word"
        '
        'itmFindPreviousWord
        '
        Me.itmFindPreviousWord.Name = "itmFindPreviousWord"
        Me.itmFindPreviousWord.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.itmFindPreviousWord.Size = New System.Drawing.Size(184, 22)
        Me.itmFindPreviousWord.Text = "Fi&nd Previous Word"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(181, 6)
        '
        'itmSpellingCheck
        '
        Me.itmSpellingCheck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmCheckSpelling, Me.itmSpellingLanguage, Me.itmCustomizeCurrentLanguageDictionary})
        Me.itmSpellingCheck.Name = "itmSpellingCheck"
        Me.itmSpellingCheck.ShowShortcutKeys = False
        Me.itmSpellingCheck.Size = New System.Drawing.Size(184, 22)
        Me.itmSpellingCheck.Text = "Spelling Check"
        '
        'itmCheckSpelling
        '
        Me.itmCheckSpelling.Name = "itmCheckSpelling"
        Me.itmCheckSpelling.Size = New System.Drawing.Size(menuItemWidth, 22)
        Me.itmCheckSpelling.Text = "&Check Spelling"
        '
        'itmSpellingLanguage
        '
        Me.itmSpellingLanguage.Name = "itmSpellingLanguage"
        Me.itmSpellingLanguage.Size = New System.Drawing.Size(menuItemWidth, 22)
        Me.itmSpellingLanguage.Text = "Spelling Language"
        '
        'itmCustomizeCurrentLanguageDictionary
        '
        Me.itmCustomizeCurrentLanguageDictionary.Name = "itmCustomizeCurrentLanguageDictionary"
        Me.itmCustomizeCurrentLanguageDictionary.Size = New System.Drawing.Size(menuItemWidth, 22)
        Me.itmCustomizeCurrentLanguageDictionary.Text = "Customize Current Language Dictionary"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(181, 6)
        '
        'itmWordWrap
        '
        Me.itmWordWrap.CheckOnClick = True
        Me.itmWordWrap.Name = "itmWordWrap"
        Me.itmWordWrap.Size = New System.Drawing.Size(184, 22)
        Me.itmWordWrap.Text = "W&ord Wrap"
        '
        'itmWordCount
        '
        Me.itmWordCount.Name = "itmWordCount"
        Me.itmWordCount.Size = New System.Drawing.Size(184, 22)
        Me.itmWordCount.Text = "Word Count"
        Me.itmWordCount.ToolTipText = ""
        '
        'menuSearch
        '
        Me.menuSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.menuSearch.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmNumbering, Me.itmToolbar, Me.ToolStripSeparator36, Me.itmToolbarsTextFormatting, Me.ToolStripSeparator38, Me.itmRowShowLineNumbers, Me.itmRowAlignToGrid, Me.itmVerticalRuler, Me.ToolStripSeparator39, Me.itmDefaultFont, Me.itmFont, Me.StatusBarMenuItem, Me.FullScreenToolStripMenuItem})
        Me.menuSearch.Name = "menuSearch"
        Me.menuSearch.Size = New System.Drawing.Size(57, 20)
        Me.menuSearch.Text = ""
        '
        'itmNumbering
        '
        Me.itmNumbering.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmStartNumbering, Me.itmStopNumbering, Me.ToolStripSeparator35, Me.itmResetNumbering})
        Me.itmNumbering.Name = "itmNumbering"
        Me.itmNumbering.Size = New System.Drawing.Size(158, 22)
        Me.itmNumbering.Text = "Start Automatic Numbering"
        '
        'itmStartNumbering
        '
        Me.itmStartNumbering.Name = "itmStartNumbering"
        Me.itmStartNumbering.Size = New System.Drawing.Size(170, 22)
        Me.itmStartNumbering.Text = "Start Numbering"
        '
        'itmStopNumbering
        '
        Me.itmStopNumbering.Name = "itmStopNumbering"
        Me.itmStopNumbering.Size = New System.Drawing.Size(170, 22)
        Me.itmStopNumbering.Text = "Stop Numbering"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(167, 6)
        '
        'itmResetNumbering
        '
        Me.itmResetNumbering.Name = "itmResetNumbering"
        Me.itmResetNumbering.Size = New System.Drawing.Size(170, 22)
        Me.itmResetNumbering.Text = "Reset Numbering"
        '
        'itmToolbar
        '
        Me.itmToolbar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmViewToolbarIcons, Me.itmToolbarsViewToolbarText})
        Me.itmToolbar.Name = "itmToolbar"
        Me.itmToolbar.Size = New System.Drawing.Size(158, 22)
        Me.itmToolbar.Text = "Toolbars"
        '
        'itmViewToolbarIcons
        '
        Me.itmViewToolbarIcons.Checked = True
        Me.itmViewToolbarIcons.CheckOnClick = True
        Me.itmViewToolbarIcons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmViewToolbarIcons.Name = "itmViewToolbarIcons"
        Me.itmViewToolbarIcons.Size = New System.Drawing.Size(107, 22)
        Me.itmViewToolbarIcons.Text = "View Toolb&ar Icons"
        '
        'itmToolbarsViewToolbarText
        '
        Me.itmToolbarsViewToolbarText.CheckOnClick = True
        Me.itmToolbarsViewToolbarText.Name = "itmToolbarsViewToolbarText"
        Me.itmToolbarsViewToolbarText.Size = New System.Drawing.Size(107, 22)
        Me.itmToolbarsViewToolbarText.Text = "View Toolbar Text"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(155, 6)
        '
        'itmToolbarsTextFormatting
        '
        Me.itmToolbarsTextFormatting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmToolbarsRearrangeToolbars, Me.ToolStripSeparator37, Me.itmToolbarsThemes})
        Me.itmToolbarsTextFormatting.Name = "itmToolbarsTextFormatting"
        Me.itmToolbarsTextFormatting.Size = New System.Drawing.Size(158, 22)
        Me.itmToolbarsTextFormatting.Text = "Text &Formatting"
        '
        'itmToolbarsRearrangeToolbars
        '
        Me.itmToolbarsRearrangeToolbars.Name = "itmToolbarsRearrangeToolbars"
        Me.itmToolbarsRearrangeToolbars.Size = New System.Drawing.Size(165, 22)
        Me.itmToolbarsRearrangeToolbars.Text = "Rearrange Toolbars"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(162, 6)
        '
        'itmToolbarsThemes
        '
        Me.itmToolbarsThemes.CheckOnClick = True
        Me.itmToolbarsThemes.Name = "itmToolbarsThemes"
        Me.itmToolbarsThemes.Size = New System.Drawing.Size(165, 22)
        Me.itmToolbarsThemes.Text = "Themes"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(155, 6)
        '
        'itmRowShowLineNumbers
        '
        Me.itmRowShowLineNumbers.Checked = True
        Me.itmRowShowLineNumbers.CheckOnClick = True
        Me.itmRowShowLineNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmRowShowLineNumbers.Name = "itmRowShowLineNumbers"
        Me.itmRowShowLineNumbers.Size = New System.Drawing.Size(158, 22)
        Me.itmRowShowLineNumbers.Text = "Show &Line Numbers"
        '
        'itmRowAlignToGrid
        '
        Me.itmRowAlignToGrid.Name = "itmRowAlignToGrid"
        Me.itmRowAlignToGrid.Size = New System.Drawing.Size(158, 22)
        Me.itmRowAlignToGrid.Text = "Align To Grid"
        '
        'itmVerticalRuler
        '
        Me.itmVerticalRuler.CheckOnClick = True
        Me.itmVerticalRuler.Name = "itmVerticalRuler"
        Me.itmVerticalRuler.Size = New System.Drawing.Size(158, 22)
        Me.itmVerticalRuler.Text = "Show Vertical Ruler"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(155, 6)
        '
        'itmDefaultFont
        '
        Me.itmDefaultFont.Name = "itmDefaultFont"
        Me.itmDefaultFont.Size = New System.Drawing.Size(158, 22)
        Me.itmDefaultFont.Text = "Set &Default Font"
        '
        'itmFont
        '
        Me.itmFont.Name = "itmFont"
        Me.itmFont.Size = New System.Drawing.Size(158, 22)
        Me.itmFont.Text = "&Font"
        '
        'itmRow
        '
        Me.itmRow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.itmRow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmRowShowTabsSpaces, Me.itmHorizontalRuler, Me.itmRowFormatJustified, Me.itmRowInserttab, Me.ToolStripSeparator40, Me.itmLineInsertSpaces, Me.itmLineConvertTabsToSpaces, Me.itmLineConvertSpacesToTabs, Me.ToolStripSeparator41, Me.itmRowAutomaticIndentationSettings, Me.itmLineTabSettings, Me.itmRowTrimWhiteSpace, Me.ItmRowExtraSpein, Me.itmRowAddLineSpacing, Me.itmRowRemoveLineSpacing, Me.itmMenuText, Me.itmMenuTextTextEditing, Me.itmGroupUnsortedItems, Me.itmSortGroups, Me.ToolStripSeparator42, Me.toolsmenuSortAsc, Me.toolsmenuSortDesc, Me.ToolStripSeparator43, Me.itmDecodeHTMLtags, Me.itmTextfontsize, Me.ToolStripSeparator44, Me.itmSpelling})
        Me.itmRow.Name = "itmRow"
        Me.itmRow.Size = New System.Drawing.Size(44, 20)
        Me.itmRow.Text = ""
        '
        'itmRowShowTabsSpaces
        '
        Me.itmRowShowTabsSpaces.CheckOnClick = True
        Me.itmRowShowTabsSpaces.Name = "itmRowShowTabsSpaces"
        Me.itmRowShowTabsSpaces.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.itmRowShowTabsSpaces.Size = New System.Drawing.Size(230, 22)
        Me.itmRowShowTabsSpaces.Text = "Show Tabs &and Spaces"
        '
        'itmHorizontalRuler
        '
        Me.itmHorizontalRuler.Checked = True
        Me.itmHorizontalRuler.CheckOnClick = True
        Me.itmHorizontalRuler.Name = "itmHorizontalRuler"
        Me.itmHorizontalRuler.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.itmHorizontalRuler.Size = New System.Drawing.Size(230, 22)
        Me.itmHorizontalRuler.Text = "Show Horizontal Ruler"
        '
        'itmRowFormatJustified
        '
        Me.itmRowFormatJustified.Name = "itmRowFormatJustified"
        Me.itmRowFormatJustified.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.itmRowFormatJustified.Size = New System.Drawing.Size(230, 22)
        Me.itmRowFormatJustified.Text = "Fo&rmat Justified"
        '
        'itmRowInserttab
        '
        Me.itmRowInserttab.Name = "itmRowInserttab"
        Me.itmRowInserttab.Size = New System.Drawing.Size(230, 22)
        Me.itmRowInserttab.Text = "Insert &Tab"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(227, 6)
        '
        'itmLineInsertSpaces
        '
        Me.itmLineInsertSpaces.Name = "itmLineInsertSpaces"
        Me.itmLineInsertSpaces.Size = New System.Drawing.Size(230, 22)
        Me.itmLineInsertSpaces.Text = "Insert S&paces"
        '
        'itmLineConvertTabsToSpaces
        '
        Me.itmLineConvertTabsToSpaces.Name = "itmLineConvertTabsToSpaces"
        Me.itmLineConvertTabsToSpaces.Size = New System.Drawing.Size(230, 22)
        Me.itmLineConvertTabsToSpaces.Text = "Convert Tab's to Space's"
        '
        'itmLineConvertSpacesToTabs
        '
        Me.itmLineConvertSpacesToTabs.Name = "itmLineConvertSpacesToTabs"
        Me.itmLineConvertSpacesToTabs.Size = New System.Drawing.Size(230, 22)
        Me.itmLineConvertSpacesToTabs.Text = "Convert S&pace's to Tab's"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(227, 6)
        '
        'itmRowAutomaticIndentationSettings
        '
        Me.itmRowAutomaticIndentationSettings.Checked = True
        Me.itmRowAutomaticIndentationSettings.CheckOnClick = True
        Me.itmRowAutomaticIndentationSettings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmRowAutomaticIndentationSettings.Name = "itmRowAutomaticIndentationSettings"
        Me.itmRowAutomaticIndentationSettings.Size = New System.Drawing.Size(230, 22)
        Me.itmRowAutomaticIndentationSettings.Text = "Automatic Indentation Settings"
        '
        'itmLineTabSettings
        '
        Me.itmLineTabSettings.Checked = True
        Me.itmLineTabSettings.CheckOnClick = True
        Me.itmLineTabSettings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmLineTabSettings.Name = "itmLineTabSettings"
        Me.itmLineTabSettings.Size = New System.Drawing.Size(230, 22)
        Me.itmLineTabSettings.Text = "Tab Settings"
        '
        'itmRowTrimWhiteSpace
        '
        Me.itmRowTrimWhiteSpace.Checked = True
        Me.itmRowTrimWhiteSpace.CheckOnClick = True
        Me.itmRowTrimWhiteSpace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmRowTrimWhiteSpace.Name = "itmRowTrimWhiteSpace"
        Me.itmRowTrimWhiteSpace.Size = New System.Drawing.Size(230, 22)
        Me.itmRowTrimWhiteSpace.Text = "Trim Whitespace"
        '
        'ItmRowExtraSpein
        '
        Me.ItmRowExtraSpein.Checked = True
        Me.ItmRowExtraSpein.CheckOnClick = True
        Me.ItmRowExtraSpein.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ItmRowExtraSpein.Name = "ItmRowExtraSpein"
        Me.ItmRowExtraSpein.Size = New System.Drawing.Size(230, 22)
        Me.ItmRowExtraSpein.Text = "Extra Space In A Line"
        '
        'itmRowAddLineSpacing
        '
        Me.itmRowAddLineSpacing.CheckOnClick = True
        Me.itmRowAddLineSpacing.Name = "itmRowAddLineSpacing"
        Me.itmRowAddLineSpacing.Size = New System.Drawing.Size(230, 22)
        Me.itmRowAddLineSpacing.Text = "Add Line Spacing"
        '
        'itmRowRemoveLineSpacing
        '
        Me.itmRowRemoveLineSpacing.CheckOnClick = True
        Me.itmRowRemoveLineSpacing.Name = "itmRowRemoveLineSpacing"
        Me.itmRowRemoveLineSpacing.Size = New System.Drawing.Size(230, 22)
        Me.itmRowRemoveLineSpacing.Text = "Remove Line Spacing"
        '
        'itmMenuText
        '
        Me.itmMenuText.CheckOnClick = True
        Me.itmMenuText.Name = "itmMenuText"
        Me.itmMenuText.Size = New System.Drawing.Size(230, 22)
        Me.itmMenuText.Text = "&Text"
        '
        'itmMenuTextTextEditing
        '
        Me.itmMenuTextTextEditing.CheckOnClick = True
        Me.itmMenuTextTextEditing.Name = "itmMenuTextTextEditing"
        Me.itmMenuTextTextEditing.Size = New System.Drawing.Size(230, 22)
        Me.itmMenuTextTextEditing.Text = "Text &Editing"
        '
        'itmGroupUnsortedItems
        '
        Me.itmGroupUnsortedItems.Checked = True
        Me.itmGroupUnsortedItems.CheckOnClick = True
        Me.itmGroupUnsortedItems.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmGroupUnsortedItems.Name = "itmGroupUnsortedItems"
        Me.itmGroupUnsortedItems.Size = New System.Drawing.Size(230, 22)
        Me.itmGroupUnsortedItems.Text = "Group Unsorted Items"
        '
        'itmSortGroups
        '
        Me.itmSortGroups.CheckOnClick = True
        Me.itmSortGroups.Name = "itmSortGroups"
        Me.itmSortGroups.Size = New System.Drawing.Size(230, 22)
        Me.itmSortGroups.Text = "Sort Groups"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(227, 6)
        '
        'toolsmenuSortAsc
        '
        Me.toolsmenuSortAsc.Name = "toolsmenuSortAsc"
        Me.toolsmenuSortAsc.Size = New System.Drawing.Size(230, 22)
        Me.toolsmenuSortAsc.Text = "S&ort Ascending"
        '
        'toolsmenuSortDesc
        '
        Me.toolsmenuSortDesc.Name = "toolsmenuSortDesc"
        Me.toolsmenuSortDesc.Size = New System.Drawing.Size(230, 22)
        Me.toolsmenuSortDesc.Text = "So&rt Descending"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(227, 6)
        '
        'itmDecodeHTMLtags
        '
        Me.itmDecodeHTMLtags.Enabled = False
        Me.itmDecodeHTMLtags.Name = "itmDecodeHTMLtags"
        Me.itmDecodeHTMLtags.Size = New System.Drawing.Size(230, 22)
        Me.itmDecodeHTMLtags.Text = "Decode HTML tags"
        '
        'itmTextfontsize
        '
        Me.itmTextfontsize.Enabled = False
        Me.itmTextfontsize.Name = "itmTextfontsize"
        Me.itmTextfontsize.Size = New System.Drawing.Size(230, 22)
        Me.itmTextfontsize.Text = "Te&xt font size"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(227, 6)
        '
        'itmSpelling
        '
        Me.itmSpelling.Checked = True
        Me.itmSpelling.CheckOnClick = True
        Me.itmSpelling.CheckState = System.Windows.Forms.CheckState.Checked
        Me.itmSpelling.Name = "itmSpelling"
        Me.itmSpelling.Size = New System.Drawing.Size(230, 22)
        Me.itmSpelling.Text = "Sp&elling"
        '
        'menuHot
        '
        Me.menuHot.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.menuHot.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmDefaultFontSize, Me.itmSetFontSize, Me.ToolStripSeparator45})
        Me.menuHot.Name = "menuHot"
        Me.menuHot.Size = New System.Drawing.Size(63, 20)
        Me.menuHot.Text = ""
        '
        'itmDefaultFontSize
        '
        Me.itmDefaultFontSize.Name = "itmDefaultFontSize"
        Me.itmDefaultFontSize.Size = New System.Drawing.Size(184, 22)
        Me.itmDefaultFontSize.Text = "Restore Default Font Size"
        '
        'itmSetFontSize
        '
        Me.itmSetFontSize.Name = "itmSetFontSize"
        Me.itmSetFontSize.Size = New System.Drawing.Size(184, 22)
        Me.itmSetFontSize.Text = "Set Font Size"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(181, 6)
        '
        'menuTools
        '
        Me.menuTools.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.menuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmIncreaseFontSize, Me.itmDecreaseFontSize, Me.DragDropEditingToolStripMenuItem})
        Me.menuTools.Name = "menuTools"
        Me.menuTools.Size = New System.Drawing.Size(93, 20)
        Me.menuTools.Text = ""
        '
        'itmIncreaseFontSize
        '
        Me.itmIncreaseFontSize.Name = "itmIncreaseFontSize"
        Me.itmIncreaseFontSize.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.itmIncreaseFontSize.Size = New System.Drawing.Size(238, 22)
        Me.itmIncreaseFontSize.Text = "&Increase Font Size"
        '
        'itmDecreaseFontSize
        '
        Me.itmDecreaseFontSize.Name = "itmDecreaseFontSize"
        Me.itmDecreaseFontSize.Size = New System.Drawing.Size(238, 22)
        Me.itmDecreaseFontSize.Text = "&Decrease Font Size"
        '
        'menuFormat
        '
        Me.menuFormat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.menuFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmFormatItem1, Me.itmFormatItem2, Me.itmFormatItem3, Me.ToolStripSeparator46, Me.itmFormatItem4, Me.itmFormatItem5, Me.itmFormatItem6, Me.ToolStripSeparator47, Me.itmFormatItem7, Me.ToolStripSeparator48, Me.itmFormatItem8, Me.itmFormatItem9, Me.itmFormatItem10, Me.BulletsMenuItem, Me.IndentOption1, Me.IndentOption2, Me.IndentOption3, Me.IndentOption4, Me.IndentOption5, Me.IndentOption6, Me.SuperToolStripMenuItem, Me.SubToolStripMenuItem, Me.ProtectTxtToolStripMenuItem})
        Me.menuFormat.Name = "menuFormat"
        Me.menuFormat.Size = New System.Drawing.Size(44, 20)
        Me.menuFormat.Text = "Format"
        '
        'itmFormatItem1
        '
        Me.itmFormatItem1.Name = "itmFormatItem1"
        Me.itmFormatItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.itmFormatItem1.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem1.Text = ""
        '
        'itmFormatItem2
        '
        Me.itmFormatItem2.Name = "itmFormatItem2"
        Me.itmFormatItem2.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem2.Text = ""
        '
        'itmFormatItem3
        '
        Me.itmFormatItem3.Name = "itmFormatItem3"
        Me.itmFormatItem3.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem3.Text = ""
        '
        'ToolStripSeparator46
        '
        Me.ToolStripSeparator46.Name = "ToolStripSeparator46"
        Me.ToolStripSeparator46.Size = New System.Drawing.Size(175, 6)
        '
        'itmFormatItem4
        '
        Me.itmFormatItem4.Name = "itmFormatItem4"
        Me.itmFormatItem4.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem4.Text = ""
        '
        'itmFormatItem5
        '
        Me.itmFormatItem5.Name = "itmFormatItem5"
        Me.itmFormatItem5.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem5.Text = ""
        '
        'itmFormatItem6
        '
        Me.itmFormatItem6.Name = "itmFormatItem6"
        Me.itmFormatItem6.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem6.Text = ""
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(175, 6)
        '
        'itmFormatItem7
        '
        Me.itmFormatItem7.Name = "itmFormatItem7"
        Me.itmFormatItem7.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem7.Text = ""
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(175, 6)
        '
        'itmFormatItem8
        '
        Me.itmFormatItem8.Name = "itmFormatItem8"
        Me.itmFormatItem8.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem8.Text = ""
        '
        'itmFormatItem9
        '
        Me.itmFormatItem9.Name = "itmFormatItem9"
        Me.itmFormatItem9.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem9.Text = ""
        '
        'itmFormatItem10
        '
        Me.itmFormatItem10.Name = "itmFormatItem10"
        Me.itmFormatItem10.Size = New System.Drawing.Size(178, 22)
        Me.itmFormatItem10.Text = ""
        '
        'menuHelp
        '
        Me.menuHelp.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.menuHelp.Checked = True
        Me.menuHelp.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(26, 20)
        Me.menuHelp.Text = ""
        Me.menuHelp.ToolTipText = ""
        '
        'itmSaveStatusOnClose
        '
        Me.itmSaveStatusOnClose.Description = ""
        Me.itmSaveStatusOnClose.SelectedPath = ""
        Me.itmSaveStatusOnClose.Tag = ""
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusRow, Me.statusCol, Me.statusSchemaLabel, Me.statusSchema, Me.statusEncodingLabel, Me.statusEncoding, Me.statusCulture, Me.statusItems, Me.ToolStripStatusPluginLabel, Me.ToolStripStatusReadOnly, Me.ToolStripStatusOverwriteMode})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 355)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(497, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'statusRow
        '
        Me.statusRow.Name = "statusRow"
        Me.statusRow.Size = New System.Drawing.Size(23, 17)
        Me.statusRow.Text = "Row"
        '
        'statusCol
        '
        Me.statusCol.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statusCol.ForeColor = System.Drawing.Color.Gray
        Me.statusCol.Name = "statusCol"
        Me.statusCol.Size = New System.Drawing.Size(10, 17)
        Me.statusCol.Text = "."
        '
        'statusSchemaLabel
        '
        Me.statusSchemaLabel.Name = "statusSchemaLabel"
        Me.statusSchemaLabel.Size = New System.Drawing.Size(28, 17)
        Me.statusSchemaLabel.Text = "Tab"
        '
        'statusSchema
        '
        Me.statusSchema.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statusSchema.ForeColor = System.Drawing.Color.Gray
        Me.statusSchema.Name = "statusSchema"
        Me.statusSchema.Size = New System.Drawing.Size(10, 17)
        Me.statusSchema.Text = "."
        '
        'statusEncodingLabel
        '
        Me.statusEncodingLabel.Name = "statusEncodingLabel"
        Me.statusEncodingLabel.Size = New System.Drawing.Size(115, 17)
        Me.statusEncodingLabel.Text = "Document Encoding"
        '
        'statusEncoding
        '
        Me.statusEncoding.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statusEncoding.ForeColor = System.Drawing.Color.Gray
        Me.statusEncoding.Name = "statusEncoding"
        Me.statusEncoding.Size = New System.Drawing.Size(10, 17)
        Me.statusEncoding.Text = "."
        '
        'statusCulture
        '
        Me.statusCulture.Name = "statusCulture"
        Me.statusCulture.Size = New System.Drawing.Size(68, 17)
        Me.statusCulture.Text = "Regional Ops"
        '
        'statusItems
        '
        Me.statusItems.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statusItems.ForeColor = System.Drawing.Color.Gray
        Me.statusItems.Name = "statusItems"
        Me.statusItems.Size = New System.Drawing.Size(10, 17)
        Me.statusItems.Text = "0"
        '
        'ToolStripStatusPluginLabel
        '
        Me.ToolStripStatusPluginLabel.Name = "ToolStripStatusPluginLabel"
        Me.ToolStripStatusPluginLabel.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusPluginLabel.Text = "ExtensionID"
        '
        'ToolStripStatusReadOnly
        '
        Me.ToolStripStatusReadOnly.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusReadOnly.ForeColor = System.Drawing.Color.Gray
        Me.ToolStripStatusReadOnly.Name = "ToolStripStatusReadOnly"
        Me.ToolStripStatusReadOnly.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusReadOnly.Text = "."
        Me.ToolStripStatusReadOnly.Visible = False
        '
        'ToolStripStatusOverwriteMode
        '
        Me.ToolStripStatusOverwriteMode.Name = "ToolStripStatusOverwriteMode"
        Me.ToolStripStatusOverwriteMode.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusOverwriteMode.Text = "Overwrite Mode"
        Me.ToolStripStatusOverwriteMode.Visible = False
        '
        'ColorDialog
        '
        Me.ColorDialog.FullOpen = True
        '
        'FontDialog
        '
        Me.FontDialog.ShowApply = True
        '
        'mnuSchemaMenu
        '
        Me.mnuSchemaMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmOpenFileContaingCM, Me.mnuOpenFolderContainingCM, Me.itmCutToSchema, Me.itmDeleteSchemaCM, Me.ToolStripSeparator67, Me.itmRemoveSchemafromToolbar, Me.itmSchemaAddMenuItem, Me.ToolStripSeparator68, Me.itmFavoritesToMenuItem, Me.itmSchemaItem10, Me.itmSchemaItem11, Me.itmSchemaItem12, Me.itmSchemaItem13})
        Me.mnuSchemaMenu.Name = "mnuSchemaMenu"
        Me.mnuSchemaMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.mnuSchemaMenu.Size = New System.Drawing.Size(151, 258)
        '
        'itmOpenFileContaingCM
        '
        Me.itmOpenFileContaingCM.Name = "itmOpenFileContaingCM"
        Me.itmOpenFileContaingCM.Size = New System.Drawing.Size(150, 22)
        Me.itmOpenFileContaingCM.Text = "Open File Containing"
        '
        'mnuOpenFolderContainingCM
        '
        Me.mnuOpenFolderContainingCM.Name = "mnuOpenFolderContainingCM"
        Me.mnuOpenFolderContainingCM.Size = New System.Drawing.Size(150, 22)
        Me.mnuOpenFolderContainingCM.Text = "Open Containing Folder"
        '
        'itmCutToSchema
        '
        Me.itmCutToSchema.Name = "itmCutToSchema"
        Me.itmCutToSchema.Size = New System.Drawing.Size(150, 22)
        Me.itmCutToSchema.Text = "Collapse To Schema"
        '
        'itmDeleteSchemaCM
        '
        Me.itmDeleteSchemaCM.Name = "itmDeleteSchemaCM"
        Me.itmDeleteSchemaCM.Size = New System.Drawing.Size(150, 22)
        Me.itmDeleteSchemaCM.Text = "Delete Current Schema"
        '
        'ToolStripSeparator67
        '
        Me.ToolStripSeparator67.Name = "ToolStripSeparator67"
        Me.ToolStripSeparator67.Size = New System.Drawing.Size(147, 6)
        '
        'itmRemoveSchemafromToolbar
        '
        Me.itmRemoveSchemafromToolbar.Name = "itmRemoveSchemafromToolbar"
        Me.itmRemoveSchemafromToolbar.Size = New System.Drawing.Size(150, 22)
        Me.itmRemoveSchemafromToolbar.Text = "Remove Schema"
        '
        'itmSchemaAddMenuItem
        '
        Me.itmSchemaAddMenuItem.Name = "itmSchemaAddMenuItem"
        Me.itmSchemaAddMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.itmSchemaAddMenuItem.Text = "Add to New Schema"
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        Me.ToolStripSeparator68.Size = New System.Drawing.Size(147, 6)
        '
        'itmFavoritesToMenuItem
        '
        Me.itmFavoritesToMenuItem.Name = "itmFavoritesToMenuItem"
        Me.itmFavoritesToMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.itmFavoritesToMenuItem.Text = "Add To Favorites"
        '
        'itmSchemaItem10
        '
        Me.itmSchemaItem10.Name = "itmSchemaItem10"
        Me.itmSchemaItem10.Size = New System.Drawing.Size(150, 22)
        Me.itmSchemaItem10.Text = ""
        '
        'itmSchemaItem11
        '
        Me.itmSchemaItem11.Name = "itmSchemaItem11"
        Me.itmSchemaItem11.Size = New System.Drawing.Size(150, 22)
        Me.itmSchemaItem11.Text = ""
        '
        'itmSchemaItem12
        '
        Me.itmSchemaItem12.Name = "itmSchemaItem12"
        Me.itmSchemaItem12.Size = New System.Drawing.Size(150, 22)
        Me.itmSchemaItem12.Text = ""
        '
        'itmSchemaItem13
        '
        Me.itmSchemaItem13.Name = "itmSchemaItem13"
        Me.itmSchemaItem13.Size = New System.Drawing.Size(150, 22)
        Me.itmSchemaItem13.Text = ""
        '
        'itmStayOnTop
        '
        Me.itmStayOnTop.Enabled = True
        '
        'ToolbarDocumentsVertical
        '
        Me.ToolbarDocumentsVertical.AllowItemReorder = True
        Me.ToolbarDocumentsVertical.BackColor = System.Drawing.SystemColors.Control
        Me.ToolbarDocumentsVertical.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolsSchemaCombo, Me.toolsFontCombo, Me.toolsbuttonSaveSchema, Me.toolsbuttonNewSchema, Me.toolsbuttonAddFavoritToTab, Me.toolsbuttonOpenFavorite, Me.ToolStripSeparator77, Me.toolsbuttonRichText, Me.toolsbuttonNotePad, Me.toolsbuttonBulletRichText, Me.tbtnCodeCompletion, Me.toolBtnFormatHTMLWithHTMLTidy, Me.toolbarbuttonSystemEditor, Me.toolbarbuttonExtra, Me.ToolStripSeparator73, Me.toolsbuttonFind})
        Me.ToolbarDocumentsVertical.Location = New System.Drawing.Point(0, 24)
        Me.ToolbarDocumentsVertical.Name = "ToolbarDocumentsVertical"
        Me.ToolbarDocumentsVertical.Padding = New System.Windows.Forms.Padding(0, 2, 1, 4)
        Me.ToolbarDocumentsVertical.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolbarDocumentsVertical.Size = New System.Drawing.Size(497, 29)
        Me.ToolbarDocumentsVertical.TabIndex = 4
        Me.ToolbarDocumentsVertical.Text = "ToolStrip3"
        '
        'toolsSchemaCombo
        '
        Me.toolsSchemaCombo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.toolsSchemaCombo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.toolsSchemaCombo.DropDownHeight = 306
        Me.toolsSchemaCombo.DropDownWidth = 206
        Me.toolsSchemaCombo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.toolsSchemaCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.toolsSchemaCombo.IntegralHeight = False
        Me.toolsSchemaCombo.Name = "toolsSchemaCombo"
        Me.toolsSchemaCombo.Size = New System.Drawing.Size(106, 23)
        Me.toolsSchemaCombo.Text = "Schema"
        Me.toolsSchemaCombo.ToolTipText = "Schema"
        '
        'toolsFontCombo
        '
        Me.toolsFontCombo.DropDownHeight = 200
        Me.toolsFontCombo.DropDownWidth = 75
        Me.toolsFontCombo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.toolsFontCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.toolsFontCombo.IntegralHeight = False
        Me.toolsFontCombo.MaxLength = 2
        Me.toolsFontCombo.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.toolsFontCombo.Name = "toolsFontCombo"
        Me.toolsFontCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.toolsFontCombo.Size = New System.Drawing.Size(75, 23)
        Me.toolsFontCombo.Text = "14"
        Me.toolsFontCombo.ToolTipText = "Font Size"
        '
        'toolsbuttonSaveSchema
        '
        Me.toolsbuttonSaveSchema.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonSaveSchema.Image = CType(resources.GetObject("toolsbuttonSaveSchema.Image"), System.Drawing.Image)
        Me.toolsbuttonSaveSchema.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonSaveSchema.Name = "toolsbuttonSaveSchema"
        Me.toolsbuttonSaveSchema.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonSaveSchema.Text = "Save Schema"
        '
        'toolsbuttonNewSchema
        '
        Me.toolsbuttonNewSchema.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonNewSchema.Image = CType(resources.GetObject("toolsbuttonNewSchema.Image"), System.Drawing.Image)
        Me.toolsbuttonNewSchema.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonNewSchema.Name = "toolsbuttonNewSchema"
        Me.toolsbuttonNewSchema.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonNewSchema.Text = "New Sch&ema"
        '
        'toolsbuttonAddFavoritToTab
        '
        Me.toolsbuttonAddFavoritToTab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonAddFavoritToTab.Image = CType(resources.GetObject("toolsbuttonAddFavoritToTab.Image"), System.Drawing.Image)
        Me.toolsbuttonAddFavoritToTab.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonAddFavoritToTab.Name = "toolsbuttonAddFavoritToTab"
        Me.toolsbuttonAddFavoritToTab.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonAddFavoritToTab.Text = "Add Favorite to Tab"
        '
        'toolsbuttonOpenFavorite
        '
        Me.toolsbuttonOpenFavorite.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonOpenFavorite.Image = CType(resources.GetObject("toolsbuttonOpenFavorite.Image"), System.Drawing.Image)
        Me.toolsbuttonOpenFavorite.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonOpenFavorite.Name = "toolsbuttonOpenFavorite"
        Me.toolsbuttonOpenFavorite.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonOpenFavorite.Text = "Add Schema as a Favorite"
        '
        'ToolStripSeparator77
        '
        Me.ToolStripSeparator77.Name = "ToolStripSeparator77"
        Me.ToolStripSeparator77.Size = New System.Drawing.Size(6, 23)
        '
        'toolsbuttonRichText
        '
        Me.toolsbuttonRichText.Checked = True
        Me.toolsbuttonRichText.CheckOnClick = True
        Me.toolsbuttonRichText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.toolsbuttonRichText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonRichText.Image = CType(resources.GetObject("toolsbuttonRichText.Image"), System.Drawing.Image)
        Me.toolsbuttonRichText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonRichText.Name = "toolsbuttonRichText"
        Me.toolsbuttonRichText.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonRichText.Text = "Rich Text"
        '
        'toolsbuttonNotePad
        '
        Me.toolsbuttonNotePad.CheckOnClick = True
        Me.toolsbuttonNotePad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonNotePad.Image = CType(resources.GetObject("toolsbuttonNotePad.Image"), System.Drawing.Image)
        Me.toolsbuttonNotePad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonNotePad.Name = "toolsbuttonNotePad"
        Me.toolsbuttonNotePad.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonNotePad.Text = "Plain Text Edit"
        '
        'toolsbuttonBulletRichText
        '
        Me.toolsbuttonBulletRichText.CheckOnClick = True
        Me.toolsbuttonBulletRichText.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonBulletRichText.Image = CType(resources.GetObject("toolsbuttonBulletRichText.Image"), System.Drawing.Image)
        Me.toolsbuttonBulletRichText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonBulletRichText.Name = "toolsbuttonBulletRichText"
        Me.toolsbuttonBulletRichText.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonBulletRichText.Text = "Start bullets"
        '
        'tbtnCodeCompletion
        '
        Me.tbtnCodeCompletion.CheckOnClick = True
        Me.tbtnCodeCompletion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnCodeCompletion.Image = CType(resources.GetObject("tbtnCodeCompletion.Image"), System.Drawing.Image)
        Me.tbtnCodeCompletion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnCodeCompletion.Name = "tbtnCodeCompletion"
        Me.tbtnCodeCompletion.Size = New System.Drawing.Size(23, 20)
        Me.tbtnCodeCompletion.Text = "Use Auto Completon"
        '
        'toolBtnFormatHTMLWithHTMLTidy
        '
        Me.toolBtnFormatHTMLWithHTMLTidy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolBtnFormatHTMLWithHTMLTidy.Enabled = False
        Me.toolBtnFormatHTMLWithHTMLTidy.Image = CType(resources.GetObject("toolBtnFormatHTMLWithHTMLTidy.Image"), System.Drawing.Image)
        Me.toolBtnFormatHTMLWithHTMLTidy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolBtnFormatHTMLWithHTMLTidy.Name = "toolBtnFormatHTMLWithHTMLTidy"
        Me.toolBtnFormatHTMLWithHTMLTidy.Size = New System.Drawing.Size(23, 20)
        Me.toolBtnFormatHTMLWithHTMLTidy.Text = "Format HTML"
        '
        'toolbarbuttonSystemEditor
        '
        Me.toolbarbuttonSystemEditor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbarbuttonSystemEditor.Enabled = False
        Me.toolbarbuttonSystemEditor.Image = CType(resources.GetObject("toolbarbuttonSystemEditor.Image"), System.Drawing.Image)
        Me.toolbarbuttonSystemEditor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbarbuttonSystemEditor.Name = "toolbarbuttonSystemEditor"
        Me.toolbarbuttonSystemEditor.Size = New System.Drawing.Size(23, 20)
        Me.toolbarbuttonSystemEditor.Text = "Open File in an External Editor"
        '
        'toolbarbuttonExtra
        '
        Me.toolbarbuttonExtra.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbarbuttonExtra.Enabled = False
        Me.toolbarbuttonExtra.Image = CType(resources.GetObject("toolbarbuttonExtra.Image"), System.Drawing.Image)
        Me.toolbarbuttonExtra.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbarbuttonExtra.Name = "toolbarbuttonExtra"
        Me.toolbarbuttonExtra.Size = New System.Drawing.Size(23, 20)
        Me.toolbarbuttonExtra.Text = ""
        '
        'ToolStripSeparator73
        '
        Me.ToolStripSeparator73.Name = "ToolStripSeparator73"
        Me.ToolStripSeparator73.Size = New System.Drawing.Size(6, 23)
        '
        'toolsbuttonFind
        '
        Me.toolsbuttonFind.CheckOnClick = True
        Me.toolsbuttonFind.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsbuttonFind.Image = CType(resources.GetObject("toolsbuttonFind.Image"), System.Drawing.Image)
        Me.toolsbuttonFind.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsbuttonFind.Name = "toolsbuttonFind"
        Me.toolsbuttonFind.Size = New System.Drawing.Size(23, 20)
        Me.toolsbuttonFind.Text = "Change to Vertical Taskbar"
        '
        'statusStripTopPanel
        '
        Me.statusStripTopPanel.BackColor = System.Drawing.SystemColors.Control
        Me.statusStripTopPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbtnCalculatorHolder, Me.tbnRowCollapseRegions, Me.tbtnCollapseRowSection, Me.tbtnToggleFoldOnRow, Me.tbnExpandRow, Me.tbtnExpandRowSection, Me.ToolStripSeparator51, Me.tbtnRowExpandAllRegions, Me.tbtnToolbar9, Me.ToolStripSeparator52, Me.tbtnToolbar11, Me.tbtnToolbar12, Me.tbtnToolbar13, Me.ToolStripSeparator53, Me.tbtnToolbar15, Me.tbtnToolbar16, Me.ToolStripSeparator54, Me.tbtnToolbar18, Me.tbtnToolbar19, Me.ToolStripSeparator55, Me.tbtnToolbar21, Me.tbtnToolbar22, Me.tbtnToolbar23, Me.ToolStripSeparator56, Me.tbtnToolbar25, Me.NewFileButton, Me.SaveFileButton, Me.PrintButton, Me.PrintPreviewButton, Me.UndoToolstrip, Me.RedoToolstrip, Me.CutToolstrip, Me.CopyToolstrip, Me.PasteToolstrip, Me.DeleteToolstrip, Me.FindToolstrip, Me.SearchToolstrip, Me.WordCountToolstrip, Me.GoLineToolstrip, Me.ProtectedTxtToolstrip, Me.BoldB, Me.ItalicB, Me.UnderlineB, Me.StreakoutToolstrip, Me.AlignLeftButton, Me.AlignCenterButton, Me.AlignRightButton, Me.SuperToolStrip, Me.SubToolStrip})
        Me.statusStripTopPanel.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.statusStripTopPanel.Location = New System.Drawing.Point(0, 53)
        Me.statusStripTopPanel.Name = "statusStripTopPanel"
        Me.statusStripTopPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.statusStripTopPanel.Size = New System.Drawing.Size(497, 25)
        Me.statusStripTopPanel.TabIndex = 5
        Me.statusStripTopPanel.Text = "ToolStrip1"
        '
        'tbtnCalculatorHolder
        '
        Me.tbtnCalculatorHolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnCalculatorHolder.Image = CType(resources.GetObject("tbtnCalculatorHolder.Image"), System.Drawing.Image)
        Me.tbtnCalculatorHolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnCalculatorHolder.Name = "tbtnCalculatorHolder"
        Me.tbtnCalculatorHolder.Size = New System.Drawing.Size(23, 22)
        Me.tbtnCalculatorHolder.Text = "Calculator Holder"
        '
        'tbnRowCollapseRegions
        '
        Me.tbnRowCollapseRegions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbnRowCollapseRegions.Image = CType(resources.GetObject("tbnRowCollapseRegions.Image"), System.Drawing.Image)
        Me.tbnRowCollapseRegions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnRowCollapseRegions.Name = "tbnRowCollapseRegions"
        Me.tbnRowCollapseRegions.Size = New System.Drawing.Size(23, 22)
        Me.tbnRowCollapseRegions.Text = "Collapse All Regions"
        '
        'tbtnCollapseRowSection
        '
        Me.tbtnCollapseRowSection.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnCollapseRowSection.Image = CType(resources.GetObject("tbtnCollapseRowSection.Image"), System.Drawing.Image)
        Me.tbtnCollapseRowSection.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnCollapseRowSection.Name = "tbtnCollapseRowSection"
        Me.tbtnCollapseRowSection.Size = New System.Drawing.Size(23, 22)
        Me.tbtnCollapseRowSection.Text = "Collapse Section"
        '
        'tbtnToggleFoldOnRow
        '
        Me.tbtnToggleFoldOnRow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToggleFoldOnRow.Image = CType(resources.GetObject("tbtnToggleFoldOnRow.Image"), System.Drawing.Image)
        Me.tbtnToggleFoldOnRow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToggleFoldOnRow.Name = "tbtnToggleFoldOnRow"
        Me.tbtnToggleFoldOnRow.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToggleFoldOnRow.Text = "Fold Current Line"
        '
        'tbnExpandRow
        '
        Me.tbnExpandRow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbnExpandRow.Image = CType(resources.GetObject("tbnExpandRow.Image"), System.Drawing.Image)
        Me.tbnExpandRow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnExpandRow.Name = "tbnExpandRow"
        Me.tbnExpandRow.Size = New System.Drawing.Size(23, 22)
        Me.tbnExpandRow.Text = "Expand Current Line"
        '
        'tbtnExpandRowSection
        '
        Me.tbtnExpandRowSection.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnExpandRowSection.Image = CType(resources.GetObject("tbtnExpandRowSection.Image"), System.Drawing.Image)
        Me.tbtnExpandRowSection.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnExpandRowSection.Name = "tbtnExpandRowSection"
        Me.tbtnExpandRowSection.Size = New System.Drawing.Size(23, 22)
        Me.tbtnExpandRowSection.Text = "Expand All Regions"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnRowExpandAllRegions
        '
        Me.tbtnRowExpandAllRegions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnRowExpandAllRegions.Enabled = False
        Me.tbtnRowExpandAllRegions.Image = CType(resources.GetObject("tbtnRowExpandAllRegions.Image"), System.Drawing.Image)
        Me.tbtnRowExpandAllRegions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnRowExpandAllRegions.Name = "tbtnRowExpandAllRegions"
        Me.tbtnRowExpandAllRegions.Size = New System.Drawing.Size(23, 22)
        Me.tbtnRowExpandAllRegions.Text = "Toggle Fold State on current row"
        '
        'tbtnToolbar9
        '
        Me.tbtnToolbar9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar9.Enabled = False
        Me.tbtnToolbar9.Image = CType(resources.GetObject("tbtnToolbar9.Image"), System.Drawing.Image)
        Me.tbtnToolbar9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar9.Name = "tbtnToolbar9"
        Me.tbtnToolbar9.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar9.Text = ""
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnToolbar11
        '
        Me.tbtnToolbar11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar11.Enabled = False
        Me.tbtnToolbar11.Image = CType(resources.GetObject("tbtnToolbar11.Image"), System.Drawing.Image)
        Me.tbtnToolbar11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar11.Name = "tbtnToolbar11"
        Me.tbtnToolbar11.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar11.Text = ""
        '
        'tbtnToolbar12
        '
        Me.tbtnToolbar12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar12.Enabled = False
        Me.tbtnToolbar12.Image = CType(resources.GetObject("tbtnToolbar12.Image"), System.Drawing.Image)
        Me.tbtnToolbar12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar12.Name = "tbtnToolbar12"
        Me.tbtnToolbar12.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar12.Text = ""
        '
        'tbtnToolbar13
        '
        Me.tbtnToolbar13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar13.Enabled = False
        Me.tbtnToolbar13.Image = CType(resources.GetObject("tbtnToolbar13.Image"), System.Drawing.Image)
        Me.tbtnToolbar13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar13.Name = "tbtnToolbar13"
        Me.tbtnToolbar13.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar13.Text = ""
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnToolbar15
        '
        Me.tbtnToolbar15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar15.Enabled = False
        Me.tbtnToolbar15.Image = CType(resources.GetObject("tbtnToolbar15.Image"), System.Drawing.Image)
        Me.tbtnToolbar15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar15.Name = "tbtnToolbar15"
        Me.tbtnToolbar15.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar15.Text = ""
        '
        'tbtnToolbar16
        '
        Me.tbtnToolbar16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar16.Enabled = False
        Me.tbtnToolbar16.Image = CType(resources.GetObject("tbtnToolbar16.Image"), System.Drawing.Image)
        Me.tbtnToolbar16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar16.Name = "tbtnToolbar16"
        Me.tbtnToolbar16.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar16.Text = ""
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnToolbar18
        '
        Me.tbtnToolbar18.Checked = True
        Me.tbtnToolbar18.CheckOnClick = True
        Me.tbtnToolbar18.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tbtnToolbar18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar18.Image = CType(resources.GetObject("tbtnToolbar18.Image"), System.Drawing.Image)
        Me.tbtnToolbar18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar18.Name = "tbtnToolbar18"
        Me.tbtnToolbar18.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar18.Text = ""
        '
        'tbtnToolbar19
        '
        Me.tbtnToolbar19.CheckOnClick = True
        Me.tbtnToolbar19.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar19.Image = CType(resources.GetObject("tbtnToolbar19.Image"), System.Drawing.Image)
        Me.tbtnToolbar19.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar19.Name = "tbtnToolbar19"
        Me.tbtnToolbar19.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar19.Text = ""
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnToolbar21
        '
        Me.tbtnToolbar21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar21.Image = CType(resources.GetObject("tbtnToolbar21.Image"), System.Drawing.Image)
        Me.tbtnToolbar21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar21.Name = "tbtnToolbar21"
        Me.tbtnToolbar21.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar21.Text = ""
        '
        'tbtnToolbar22
        '
        Me.tbtnToolbar22.CheckOnClick = True
        Me.tbtnToolbar22.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar22.Image = CType(resources.GetObject("tbtnToolbar22.Image"), System.Drawing.Image)
        Me.tbtnToolbar22.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar22.Name = "tbtnToolbar22"
        Me.tbtnToolbar22.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar22.Text = ""
        '
        'tbtnToolbar23
        '
        Me.tbtnToolbar23.CheckOnClick = True
        Me.tbtnToolbar23.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar23.Image = CType(resources.GetObject("tbtnToolbar23.Image"), System.Drawing.Image)
        Me.tbtnToolbar23.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar23.Name = "tbtnToolbar23"
        Me.tbtnToolbar23.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar23.Text = ""
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(6, 25)
        '
        'tbtnToolbar25
        '
        Me.tbtnToolbar25.CheckOnClick = True
        Me.tbtnToolbar25.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbtnToolbar25.Image = CType(resources.GetObject("tbtnToolbar25.Image"), System.Drawing.Image)
        Me.tbtnToolbar25.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbtnToolbar25.Name = "tbtnToolbar25"
        Me.tbtnToolbar25.Size = New System.Drawing.Size(23, 22)
        Me.tbtnToolbar25.Text = ""
        '
        'cmnuFavorites
        '
        Me.cmnuFavorites.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmDeleteFavorite, Me.itmRenameFavourite, Me.itmOpenFavorite, Me.itmOpenFavoriteInNewTab})
        Me.cmnuFavorites.Name = "cmnuFavorites"
        Me.cmnuFavorites.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmnuFavorites.Size = New System.Drawing.Size(90, 92)
        '
        'itmDeleteFavorite
        '
        Me.itmDeleteFavorite.Name = "itmDeleteFavorite"
        Me.itmDeleteFavorite.Size = New System.Drawing.Size(89, 22)
        Me.itmDeleteFavorite.Text = "Delete"
        '
        'itmRenameFavourite
        '
        Me.itmRenameFavourite.Name = "itmRenameFavourite"
        Me.itmRenameFavourite.Size = New System.Drawing.Size(89, 22)
        Me.itmRenameFavourite.Text = "Rename"
        '
        'itmOpenFavorite
        '
        Me.itmOpenFavorite.Name = "itmOpenFavorite"
        Me.itmOpenFavorite.Size = New System.Drawing.Size(89, 22)
        Me.itmOpenFavorite.Text = "Open"
        '
        'itmOpenFavoriteInNewTab
        '
        Me.itmOpenFavoriteInNewTab.Name = "itmOpenFavoriteInNewTab"
        Me.itmOpenFavoriteInNewTab.Size = New System.Drawing.Size(89, 22)
        Me.itmOpenFavoriteInNewTab.Text = "Open in new file"
        '
        'cmnuPreviewText
        '
        Me.cmnuPreviewText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmRichtextTextEdit, Me.itmNotepadTextedit, Me.itmPreviewTextItem3, Me.ToolStripSeparator57, Me.itmPreviewTextItem5, Me.itmPreviewTextItem6})
        Me.cmnuPreviewText.Name = "cmnuPreviewText"
        Me.cmnuPreviewText.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmnuPreviewText.Size = New System.Drawing.Size(195, 120)
        '
        'itmRichtextTextEdit
        '
        Me.itmRichtextTextEdit.ForeColor = System.Drawing.Color.Black
        Me.itmRichtextTextEdit.Name = "itmRichtextTextEdit"
        Me.itmRichtextTextEdit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.itmRichtextTextEdit.Size = New System.Drawing.Size(194, 22)
        Me.itmRichtextTextEdit.Text = "Guided"
        '
        'itmNotepadTextedit
        '
        Me.itmNotepadTextedit.Name = "itmNotepadTextedit"
        Me.itmNotepadTextedit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.itmNotepadTextedit.Size = New System.Drawing.Size(194, 22)
        Me.itmNotepadTextedit.Text = "Notepad"
        '
        'itmPreviewTextItem3
        '
        Me.itmPreviewTextItem3.ForeColor = System.Drawing.Color.Black
        Me.itmPreviewTextItem3.Name = "itmPreviewTextItem3"
        Me.itmPreviewTextItem3.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.itmPreviewTextItem3.Size = New System.Drawing.Size(194, 22)
        Me.itmPreviewTextItem3.Text = ""
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(191, 6)
        '
        'itmPreviewTextItem5
        '
        Me.itmPreviewTextItem5.Name = "itmPreviewTextItem5"
        Me.itmPreviewTextItem5.Size = New System.Drawing.Size(194, 22)
        Me.itmPreviewTextItem5.Text = ""
        '
        'itmPreviewTextItem6
        '
        Me.itmPreviewTextItem6.Name = "itmPreviewTextItem6"
        Me.itmPreviewTextItem6.Size = New System.Drawing.Size(194, 22)
        Me.itmPreviewTextItem6.Text = ""
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = ""
        '
        'PageSetupDialog
        '
        Me.PageSetupDialog.Document = Me.PrintDocument1
        '
        'PrintDialog
        '
        Me.PrintDialog.Document = Me.PrintDocument1
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(367, 266)
        Me.PrintPreviewDialog.Document = Me.PrintDocument1
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.ShowIcon = False
        Me.PrintPreviewDialog.Visible = False
        '
        'StatusStriptimerLoadDelay
        '
        Me.StatusStriptimerLoadDelay.Enabled = False
        '
        'RulerControl
        '
        Me.RulerControl.BackColor = System.Drawing.SystemColors.Control
        Me.RulerControl.DivisionMarkFactor = 5
        Me.RulerControl.Divisions = 10
        Me.RulerControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerControl.ForeColor = System.Drawing.Color.Black
        Me.RulerControl.Location = New System.Drawing.Point(0, 78)
        Me.RulerControl.MajorInterval = 1
        Me.RulerControl.MiddleMarkFactor = 3
        Me.RulerControl.MouseTrackingOn = True
        Me.RulerControl.Name = "RulerControl"
        Me.RulerControl.Orientation = Lyquidity.UtilityLibrary.Controls.enumOrientation.HorizontalOrientation
        Me.RulerControl.RulerAlignment = Lyquidity.UtilityLibrary.Controls.enumRulerAlignment.BottomOrRightAlignment
        Me.RulerControl.ScaleMode = Lyquidity.UtilityLibrary.Controls.enumScaleMode.Inches
        Me.RulerControl.Size = New System.Drawing.Size(497, 26)
        Me.RulerControl.StartValue = 0
        Me.RulerControl.TabIndex = 7
        Me.RulerControl.VerticalNumbers = False
        Me.RulerControl.ZoomFactor = 1
        '
        'NotifyIconTaskBarIcon
        '
        Me.NotifyIconTaskBarIcon.Icon = CType(resources.GetObject("NotifyIconTaskBarIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIconTaskBarIcon.Text = "NotifyIcon1"
        '
        'SpellChecker
        '
        Me.SpellChecker.Dictionary = Me.DictionaryHunspell
        '
        'DictionaryHunspell
        '
        Me.DictionaryHunspell.DictionaryFile = "en-US.dic"
        '
        'NotepadOpenFileNonText
        '
        Me.NotepadOpenFileNonText.FileName = "OpenFileDialog1"
        '
        'NotepadOpenFile
        '
        Me.NotepadOpenFile.FileName = ""
        '
        'DisplayTabControl
        '
        Me.DisplayTabControl.AllowDrop = True
        Me.DisplayTabControl.ContextMenuStrip = Me.cmnuPreviewText
        Me.DisplayTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DisplayTabControl.HotTrack = True
        Me.DisplayTabControl.Location = New System.Drawing.Point(0, 104)
        Me.DisplayTabControl.Name = "DisplayTabControl"
        Me.DisplayTabControl.SelectedIndex = 0
        Me.DisplayTabControl.Size = New System.Drawing.Size(497, 251)
        Me.DisplayTabControl.TabIndex = 8
        '
        'EditorContextMenu
        '
        Me.EditorContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutContextItem, Me.CopyContextItem, Me.PasteContextItem, Me.DeleteContextItem, Me.ContextSeparator1, Me.SelectAllContextItem})
        Me.EditorContextMenu.Name = "EditorContextMenu"
        Me.EditorContextMenu.Size = New System.Drawing.Size(135, 120)
        '
        'menuLanguage
        '
        Me.menuLanguage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageItem1, Me.LanguageItem2, Me.LanguageItem3, Me.LanguageItem4})
        Me.menuLanguage.Name = "menuLanguage"
        Me.menuLanguage.Text = "&Language"
        '
        'LanguageItem1
        '
        Me.LanguageItem1.Checked = True
        Me.LanguageItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LanguageItem1.Name = "LanguageItem1"
        Me.LanguageItem1.Text = "Language &1"
        '
        'LanguageItem2
        '
        Me.LanguageItem2.Name = "LanguageItem2"
        Me.LanguageItem2.Text = "Language &2"
        '
        'LanguageItem3
        '
        Me.LanguageItem3.Name = "LanguageItem3"
        Me.LanguageItem3.Text = "Language &3"
        '
        'LanguageItem4
        '
        Me.LanguageItem4.Name = "LanguageItem4"
        Me.LanguageItem4.Text = "Language &4"
        '
        'RTFToolStripMenuItem
        '
        Me.RTFToolStripMenuItem.Checked = True
        Me.RTFToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RTFToolStripMenuItem.Name = "RTFToolStripMenuItem"
        Me.RTFToolStripMenuItem.Text = "&RTF"
        '
        'TXTToolStripMenuItem
        '
        Me.TXTToolStripMenuItem.Name = "TXTToolStripMenuItem"
        Me.TXTToolStripMenuItem.Text = "&TXT"
        '
        'UniTXTToolStripMenuItem
        '
        Me.UniTXTToolStripMenuItem.Name = "UniTXTToolStripMenuItem"
        Me.UniTXTToolStripMenuItem.Text = "&Unicode TXT"
        '
        'ReadOnlyToolStripMenuItem
        '
        Me.ReadOnlyToolStripMenuItem.CheckOnClick = True
        Me.ReadOnlyToolStripMenuItem.Name = "ReadOnlyToolStripMenuItem"
        Me.ReadOnlyToolStripMenuItem.Text = "&Read Only"
        '
        'ActivatedToolStripMenuItem
        '
        Me.ActivatedToolStripMenuItem.Name = "ActivatedToolStripMenuItem"
        Me.ActivatedToolStripMenuItem.Text = "Activated"
        '
        'StatusBarMenuItem
        '
        Me.StatusBarMenuItem.Checked = True
        Me.StatusBarMenuItem.CheckOnClick = True
        Me.StatusBarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarMenuItem.Name = "StatusBarMenuItem"
        Me.StatusBarMenuItem.Text = "Status &Bar"
        '
        'FullScreenToolStripMenuItem
        '
        Me.FullScreenToolStripMenuItem.CheckOnClick = True
        Me.FullScreenToolStripMenuItem.Name = "FullScreenToolStripMenuItem"
        Me.FullScreenToolStripMenuItem.Text = "F&ull Screen"
        '
        'DragDropEditingToolStripMenuItem
        '
        Me.DragDropEditingToolStripMenuItem.CheckOnClick = True
        Me.DragDropEditingToolStripMenuItem.Name = "DragDropEditingToolStripMenuItem"
        Me.DragDropEditingToolStripMenuItem.Text = "&Drag and Drop Editing"
        '
        'BulletsMenuItem
        '
        Me.BulletsMenuItem.CheckOnClick = True
        Me.BulletsMenuItem.Name = "BulletsMenuItem"
        Me.BulletsMenuItem.Text = "&Bullets"
        '
        'IndentOption1
        '
        Me.IndentOption1.Checked = True
        Me.IndentOption1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IndentOption1.Name = "IndentOption1"
        Me.IndentOption1.Text = "Indent &None"
        '
        'IndentOption2
        '
        Me.IndentOption2.Name = "IndentOption2"
        Me.IndentOption2.Text = "Indent &5 px"
        '
        'IndentOption3
        '
        Me.IndentOption3.Name = "IndentOption3"
        Me.IndentOption3.Text = "Indent &10 px"
        '
        'IndentOption4
        '
        Me.IndentOption4.Name = "IndentOption4"
        Me.IndentOption4.Text = "Indent 1&5 px"
        '
        'IndentOption5
        '
        Me.IndentOption5.Name = "IndentOption5"
        Me.IndentOption5.Text = "Indent &20 px"
        '
        'IndentOption6
        '
        Me.IndentOption6.Name = "IndentOption6"
        Me.IndentOption6.Text = "Indent 2&5 px"
        '
        'SuperToolStripMenuItem
        '
        Me.SuperToolStripMenuItem.CheckOnClick = True
        Me.SuperToolStripMenuItem.Name = "SuperToolStripMenuItem"
        Me.SuperToolStripMenuItem.Text = "Su&perscript"
        '
        'SubToolStripMenuItem
        '
        Me.SubToolStripMenuItem.CheckOnClick = True
        Me.SubToolStripMenuItem.Name = "SubToolStripMenuItem"
        Me.SubToolStripMenuItem.Text = "Su&bscript"
        '
        'ProtectTxtToolStripMenuItem
        '
        Me.ProtectTxtToolStripMenuItem.CheckOnClick = True
        Me.ProtectTxtToolStripMenuItem.Name = "ProtectTxtToolStripMenuItem"
        Me.ProtectTxtToolStripMenuItem.Text = "Pro&tect"
        '
        'CutContextItem
        '
        Me.CutContextItem.Name = "CutContextItem"
        Me.CutContextItem.Text = "Cu&t"
        '
        'CopyContextItem
        '
        Me.CopyContextItem.Name = "CopyContextItem"
        Me.CopyContextItem.Text = "&Copy"
        '
        'PasteContextItem
        '
        Me.PasteContextItem.Name = "PasteContextItem"
        Me.PasteContextItem.Text = "&Paste"
        '
        'DeleteContextItem
        '
        Me.DeleteContextItem.Name = "DeleteContextItem"
        Me.DeleteContextItem.Text = "&Delete"
        '
        'ContextSeparator1
        '
        Me.ContextSeparator1.Name = "ContextSeparator1"
        '
        'SelectAllContextItem
        '
        Me.SelectAllContextItem.Name = "SelectAllContextItem"
        Me.SelectAllContextItem.Text = "Select &All"
        '
        'NewFileButton
        '
        Me.NewFileButton.Name = "NewFileButton"
        Me.NewFileButton.Text = "New"
        '
        'SaveFileButton
        '
        Me.SaveFileButton.Name = "SaveFileButton"
        Me.SaveFileButton.Text = "Save"
        '
        'PrintButton
        '
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Text = "Print"
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Name = "PrintPreviewButton"
        Me.PrintPreviewButton.Text = "Print Preview"
        '
        'UndoToolstrip
        '
        Me.UndoToolstrip.Enabled = False
        Me.UndoToolstrip.Name = "UndoToolstrip"
        Me.UndoToolstrip.Text = "Undo"
        '
        'RedoToolstrip
        '
        Me.RedoToolstrip.Enabled = False
        Me.RedoToolstrip.Name = "RedoToolstrip"
        Me.RedoToolstrip.Text = "Redo"
        '
        'CutToolstrip
        '
        Me.CutToolstrip.Enabled = False
        Me.CutToolstrip.Name = "CutToolstrip"
        Me.CutToolstrip.Text = "Cut"
        '
        'CopyToolstrip
        '
        Me.CopyToolstrip.Enabled = False
        Me.CopyToolstrip.Name = "CopyToolstrip"
        Me.CopyToolstrip.Text = "Copy"
        '
        'PasteToolstrip
        '
        Me.PasteToolstrip.Name = "PasteToolstrip"
        Me.PasteToolstrip.Text = "Paste"
        '
        'DeleteToolstrip
        '
        Me.DeleteToolstrip.Enabled = False
        Me.DeleteToolstrip.Name = "DeleteToolstrip"
        Me.DeleteToolstrip.Text = "Delete"
        '
        'FindToolstrip
        '
        Me.FindToolstrip.Name = "FindToolstrip"
        Me.FindToolstrip.Text = "Find"
        '
        'SearchToolstrip
        '
        Me.SearchToolstrip.Name = "SearchToolstrip"
        Me.SearchToolstrip.Text = "Find and Replace"
        '
        'WordCountToolstrip
        '
        Me.WordCountToolstrip.Name = "WordCountToolstrip"
        Me.WordCountToolstrip.Text = "Word Count"
        '
        'GoLineToolstrip
        '
        Me.GoLineToolstrip.Name = "GoLineToolstrip"
        Me.GoLineToolstrip.Text = "Go To Line"
        '
        'ProtectedTxtToolstrip
        '
        Me.ProtectedTxtToolstrip.Name = "ProtectedTxtToolstrip"
        Me.ProtectedTxtToolstrip.Text = "Protect"
        '
        'BoldB
        '
        Me.BoldB.Name = "BoldB"
        Me.BoldB.Text = "Bold"
        '
        'ItalicB
        '
        Me.ItalicB.Name = "ItalicB"
        Me.ItalicB.Text = "Italic"
        '
        'UnderlineB
        '
        Me.UnderlineB.Name = "UnderlineB"
        Me.UnderlineB.Text = "Underline"
        '
        'StreakoutToolstrip
        '
        Me.StreakoutToolstrip.Name = "StreakoutToolstrip"
        Me.StreakoutToolstrip.Text = "Strikeout"
        '
        'AlignLeftButton
        '
        Me.AlignLeftButton.Checked = True
        Me.AlignLeftButton.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AlignLeftButton.Name = "AlignLeftButton"
        Me.AlignLeftButton.Text = "Align Left"
        '
        'AlignCenterButton
        '
        Me.AlignCenterButton.Name = "AlignCenterButton"
        Me.AlignCenterButton.Text = "Align Center"
        '
        'AlignRightButton
        '
        Me.AlignRightButton.Name = "AlignRightButton"
        Me.AlignRightButton.Text = "Align Right"
        '
        'SuperToolStrip
        '
        Me.SuperToolStrip.Name = "SuperToolStrip"
        Me.SuperToolStrip.Text = "Superscript"
        '
        'SubToolStrip
        '
        Me.SubToolStrip.Name = "SubToolStrip"
        Me.SubToolStrip.Text = "Subscript"
        '
        'NewTabToolStripMenuItem
        '
        Me.NewTabToolStripMenuItem.Name = "NewTabToolStripMenuItem"
        Me.NewTabToolStripMenuItem.Text = "New &Tab"
        Me.itmFile.DropDownItems.Add(Me.NewTabToolStripMenuItem)
        '
        'CloseTab
        '
        Me.CloseTab.Name = "CloseTab"
        Me.CloseTab.Text = "Close Tab"
        Me.statusStripTopPanel.Items.Add(Me.CloseTab)
        '
        'CutMenu
        '
        Me.CutMenu.Name = "CutMenu"
        Me.CutMenu.Text = "Cu&t"
        Me.menuEdit.DropDownItems.Add(Me.CutMenu)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Text = "&Paste"
        Me.menuEdit.DropDownItems.Add(Me.PasteMenuItem)
        '
        'UnicodeCharToolStripMenuItem
        '
        Me.UnicodeCharToolStripMenuItem.Name = "UnicodeCharToolStripMenuItem"
        Me.UnicodeCharToolStripMenuItem.Text = "&Unicode Character..."
        Me.menuEdit.DropDownItems.Add(Me.UnicodeCharToolStripMenuItem)
        '
        'SymbolCountLabel
        '
        Me.SymbolCountLabel.Name = "SymbolCountLabel"
        Me.SymbolCountLabel.Text = "Label6"
        Me.StatusStrip1.Items.Add(Me.SymbolCountLabel)
        '
        'NumberCountLabel
        '
        Me.NumberCountLabel.Name = "NumberCountLabel"
        Me.NumberCountLabel.Text = "Label4"
        Me.StatusStrip1.Items.Add(Me.NumberCountLabel)
        '
        'MinimizeToTrayMenuItem
        '
        Me.MinimizeToTrayMenuItem.CheckOnClick = True
        Me.MinimizeToTrayMenuItem.Name = "MinimizeToTrayMenuItem"
        Me.MinimizeToTrayMenuItem.Text = "Minimize to &Tray"
        Me.menuSearch.DropDownItems.Add(Me.MinimizeToTrayMenuItem)
        '
        'MaxLToolStripMenuItem
        '
        Me.MaxLToolStripMenuItem.Name = "MaxLToolStripMenuItem"
        Me.MaxLToolStripMenuItem.Text = "&Maximum Length..."
        Me.menuTools.DropDownItems.Add(Me.MaxLToolStripMenuItem)
        '
        'EncroToolStripMenuItem
        '
        Me.EncroToolStripMenuItem.Name = "EncroToolStripMenuItem"
        Me.EncroToolStripMenuItem.Text = "&Encryption..."
        Me.menuTools.DropDownItems.Add(Me.EncroToolStripMenuItem)
        '
        'SpeakToolStripMenuItem
        '
        Me.SpeakToolStripMenuItem.Name = "SpeakToolStripMenuItem"
        Me.SpeakToolStripMenuItem.Text = "S&peak"
        Me.menuTools.DropDownItems.Add(Me.SpeakToolStripMenuItem)
        '
        'EnableSoundToolStripMenuItem
        '
        Me.EnableSoundToolStripMenuItem.CheckOnClick = True
        Me.EnableSoundToolStripMenuItem.Name = "EnableSoundToolStripMenuItem"
        Me.EnableSoundToolStripMenuItem.Text = "Enable &Sound"
        Me.menuTools.DropDownItems.Add(Me.EnableSoundToolStripMenuItem)
        '
        'SoundToolStripMenuItem
        '
        Me.SoundToolStripMenuItem.Name = "SoundToolStripMenuItem"
        Me.SoundToolStripMenuItem.Text = "Sound"
        Me.menuTools.DropDownItems.Add(Me.SoundToolStripMenuItem)
        '
        'ConsoleMessageToolStripMenuItem
        '
        Me.ConsoleMessageToolStripMenuItem.Name = "ConsoleMessageToolStripMenuItem"
        Me.ConsoleMessageToolStripMenuItem.Text = "&Console Message"
        Me.menuTools.DropDownItems.Add(Me.ConsoleMessageToolStripMenuItem)
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        Me.menuHelp.DropDownItems.Add(Me.ContentsToolStripMenuItem)
        '
        'ChangelogToolStripMenuItem
        '
        Me.ChangelogToolStripMenuItem.Name = "ChangelogToolStripMenuItem"
        Me.ChangelogToolStripMenuItem.Text = "C&hangelog"
        Me.menuHelp.DropDownItems.Add(Me.ChangelogToolStripMenuItem)
        '
        'LicenceToolStripMenuItem
        '
        Me.LicenceToolStripMenuItem.Name = "LicenceToolStripMenuItem"
        Me.LicenceToolStripMenuItem.Text = "&Licence"
        Me.menuHelp.DropDownItems.Add(Me.LicenceToolStripMenuItem)
        '
        'SecondLicenceToolStripMenuItem
        '
        Me.SecondLicenceToolStripMenuItem.Name = "SecondLicenceToolStripMenuItem"
        Me.SecondLicenceToolStripMenuItem.Text = "Second L&icence"
        Me.menuHelp.DropDownItems.Add(Me.SecondLicenceToolStripMenuItem)
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Text = "&Support"
        Me.menuHelp.DropDownItems.Add(Me.SupportToolStripMenuItem)
        '
        'SupportToolStripButton
        '
        Me.SupportToolStripButton.Name = "SupportToolStripButton"
        Me.SupportToolStripButton.Text = "Support"
        Me.statusStripTopPanel.Items.Add(Me.SupportToolStripButton)
        'creatorToolStripMenuItem
        '
        Me.creatorToolStripMenuItem.Name = "creatorToolStripMenuItem"
        Me.creatorToolStripMenuItem.Text = "Creator"
        Me.menuHelp.DropDownItems.Add(Me.creatorToolStripMenuItem)
        '
        'dateCreatedToolStripMenuItem
        '
        Me.dateCreatedToolStripMenuItem.Name = "dateCreatedToolStripMenuItem"
        Me.dateCreatedToolStripMenuItem.Text = "Date Created"
        Me.menuHelp.DropDownItems.Add(Me.dateCreatedToolStripMenuItem)
        '
        'copyrightToolStripMenuItem
        '
        Me.copyrightToolStripMenuItem.Name = "copyrightToolStripMenuItem"
        Me.copyrightToolStripMenuItem.Text = "Copyright"
        Me.menuHelp.DropDownItems.Add(Me.copyrightToolStripMenuItem)
        '
        'TradeMarkToolStripMenuItem
        '
        Me.TradeMarkToolStripMenuItem.Name = "TradeMarkToolStripMenuItem"
        Me.TradeMarkToolStripMenuItem.Text = "Trademark"
        Me.menuHelp.DropDownItems.Add(Me.TradeMarkToolStripMenuItem)
        '
        'microsoftToolStripMenuItem
        '
        Me.microsoftToolStripMenuItem.Name = "microsoftToolStripMenuItem"
        Me.microsoftToolStripMenuItem.Text = "Microsoft"
        Me.menuHelp.DropDownItems.Add(Me.microsoftToolStripMenuItem)
        '
        'versionMicrosoftToolStripMenuItem
        '
        Me.versionMicrosoftToolStripMenuItem.Name = "versionMicrosoftToolStripMenuItem"
        Me.versionMicrosoftToolStripMenuItem.Text = "Version Microsoft"
        Me.menuHelp.DropDownItems.Add(Me.versionMicrosoftToolStripMenuItem)
        '
        'licenseTypeToolStripMenuItem
        '
        Me.licenseTypeToolStripMenuItem.Name = "licenseTypeToolStripMenuItem"
        Me.licenseTypeToolStripMenuItem.Text = "License Type"
        Me.menuHelp.DropDownItems.Add(Me.licenseTypeToolStripMenuItem)
        '
        'litiationTypeToolStripMenuItem
        '
        Me.litiationTypeToolStripMenuItem.Name = "litiationTypeToolStripMenuItem"
        Me.litiationTypeToolStripMenuItem.Text = "Litigation Type"
        Me.menuHelp.DropDownItems.Add(Me.litiationTypeToolStripMenuItem)
        '
        'extenisionsToolStripMenuItem
        '
        Me.extenisionsToolStripMenuItem.Name = "extenisionsToolStripMenuItem"
        Me.extenisionsToolStripMenuItem.Text = "Extensions"
        Me.menuHelp.DropDownItems.Add(Me.extenisionsToolStripMenuItem)
        '
        'legalNoticeToolStripMenuItem
        '
        Me.legalNoticeToolStripMenuItem.Name = "legalNoticeToolStripMenuItem"
        Me.legalNoticeToolStripMenuItem.Text = "Legal Notice"
        Me.menuHelp.DropDownItems.Add(Me.legalNoticeToolStripMenuItem)
        '
        'licenseToolStripMenuItem
        '
        Me.licenseToolStripMenuItem.Name = "licenseToolStripMenuItem"
        Me.licenseToolStripMenuItem.Text = "License"
        Me.menuHelp.DropDownItems.Add(Me.licenseToolStripMenuItem)
        '
        'privacyToolStripMenuItem
        '
        Me.privacyToolStripMenuItem.Name = "privacyToolStripMenuItem"
        Me.privacyToolStripMenuItem.Text = "Privacy"
        Me.menuHelp.DropDownItems.Add(Me.privacyToolStripMenuItem)
        '
        'legalToolStripMenuItem
        '
        Me.legalToolStripMenuItem.Name = "legalToolStripMenuItem"
        Me.legalToolStripMenuItem.Text = "Legal"
        Me.menuHelp.DropDownItems.Add(Me.legalToolStripMenuItem)
        '
        'visualeVikonToolStripMenuItem
        '
        Me.visualeVikonToolStripMenuItem.Name = "visualeVikonToolStripMenuItem"
        Me.visualeVikonToolStripMenuItem.Text = "Visuale Vikon"
        Me.menuHelp.DropDownItems.Add(Me.visualeVikonToolStripMenuItem)
        '
        'newFileTemplateToolStripMenuItem
        '
        Me.newFileTemplateToolStripMenuItem.Name = "newFileTemplateToolStripMenuItem"
        Me.newFileTemplateToolStripMenuItem.Text = "New File Template"
        Me.itmFile.DropDownItems.Add(Me.newFileTemplateToolStripMenuItem)
        '
        'debugTextBox
        '
        Me.debugTextBox.Name = "debugTextBox"
        '
        'debugCheckBox
        '
        Me.debugCheckBox.Name = "debugCheckBox"
        Me.debugCheckBox.Text = "Debug"
        '
        'batchModeTermsTextBox
        '
        Me.batchModeTermsTextBox.Name = "batchModeTermsTextBox"
        '
        'cleanUpToolStripMenuItem
        '
        Me.cleanUpToolStripMenuItem.Name = "cleanUpToolStripMenuItem"
        Me.cleanUpToolStripMenuItem.Text = "Clean Up"
        Me.menuTools.DropDownItems.Add(Me.cleanUpToolStripMenuItem)
        '
        'languagesToolStripMenuItem
        '
        Me.languagesToolStripMenuItem.Name = "languagesToolStripMenuItem"
        Me.languagesToolStripMenuItem.Text = "Languages"
        Me.menuTools.DropDownItems.Add(Me.languagesToolStripMenuItem)
        '
        'iGLangToolStripMenuItem
        '
        Me.iGLangToolStripMenuItem.Name = "iGLangToolStripMenuItem"
        Me.iGLangToolStripMenuItem.Text = "IG Lang"
        Me.languagesToolStripMenuItem.DropDownItems.Add(Me.iGLangToolStripMenuItem)
        '
        'dLangToolStripMenuItem
        '
        Me.dLangToolStripMenuItem.Name = "dLangToolStripMenuItem"
        Me.dLangToolStripMenuItem.Text = "D Lang"
        Me.languagesToolStripMenuItem.DropDownItems.Add(Me.dLangToolStripMenuItem)
        '
        'cLangToolStripMenuItem
        '
        Me.cLangToolStripMenuItem.Name = "cLangToolStripMenuItem"
        Me.cLangToolStripMenuItem.Text = "C Lang"
        Me.languagesToolStripMenuItem.DropDownItems.Add(Me.cLangToolStripMenuItem)
        '
        'languagesToolStripMenuItem1
        '
        Me.languagesToolStripMenuItem1.Name = "languagesToolStripMenuItem1"
        Me.languagesToolStripMenuItem1.Text = "Languages"
        Me.menuTools.DropDownItems.Add(Me.languagesToolStripMenuItem1)
        '
        'webDeveloperToolStripMenuItem
        '
        Me.webDeveloperToolStripMenuItem.Name = "webDeveloperToolStripMenuItem"
        Me.webDeveloperToolStripMenuItem.Text = "Web Developer"
        Me.languagesToolStripMenuItem1.DropDownItems.Add(Me.webDeveloperToolStripMenuItem)
        '
        'rToolStripMenuItem
        '
        Me.rToolStripMenuItem.Name = "rToolStripMenuItem"
        Me.rToolStripMenuItem.Text = "R"
        Me.languagesToolStripMenuItem1.DropDownItems.Add(Me.rToolStripMenuItem)
        '
        'basicToolStripMenuItem
        '
        Me.basicToolStripMenuItem.Name = "basicToolStripMenuItem"
        Me.basicToolStripMenuItem.Text = "Basic"
        Me.languagesToolStripMenuItem1.DropDownItems.Add(Me.basicToolStripMenuItem)
        '
        'domToolStripMenuItem
        '
        Me.domToolStripMenuItem.Name = "domToolStripMenuItem"
        Me.domToolStripMenuItem.Text = "DOM"
        Me.languagesToolStripMenuItem1.DropDownItems.Add(Me.domToolStripMenuItem)
        '
        'adaToolStripMenuItem
        '
        Me.adaToolStripMenuItem.Name = "adaToolStripMenuItem"
        Me.adaToolStripMenuItem.Text = "Ada"
        Me.languagesToolStripMenuItem1.DropDownItems.Add(Me.adaToolStripMenuItem)
        '
        'polyFileToolStripMenuItem
        '
        Me.polyFileToolStripMenuItem.Name = "polyFileToolStripMenuItem"
        Me.polyFileToolStripMenuItem.Text = "Poly File"
        Me.menuTools.DropDownItems.Add(Me.polyFileToolStripMenuItem)
        '
        'oBJToolStripMenuItem
        '
        Me.oBJToolStripMenuItem.Name = "oBJToolStripMenuItem"
        Me.oBJToolStripMenuItem.Text = "OBJ"
        Me.polyFileToolStripMenuItem.DropDownItems.Add(Me.oBJToolStripMenuItem)
        '
        'mD2ToolStripMenuItem
        '
        Me.mD2ToolStripMenuItem.Name = "mD2ToolStripMenuItem"
        Me.mD2ToolStripMenuItem.Text = "MD2"
        Me.polyFileToolStripMenuItem.DropDownItems.Add(Me.mD2ToolStripMenuItem)
        '
        'sTLToolStripMenuItem
        '
        Me.sTLToolStripMenuItem.Name = "sTLToolStripMenuItem"
        Me.sTLToolStripMenuItem.Text = "STL"
        Me.polyFileToolStripMenuItem.DropDownItems.Add(Me.sTLToolStripMenuItem)
        '
        'machTextToolStripMenuItem
        '
        Me.machTextToolStripMenuItem.Name = "machTextToolStripMenuItem"
        Me.machTextToolStripMenuItem.Text = "Mach Text"
        Me.menuTools.DropDownItems.Add(Me.machTextToolStripMenuItem)
        '
        'messageQToolStripMenuItem
        '
        Me.messageQToolStripMenuItem.Name = "messageQToolStripMenuItem"
        Me.messageQToolStripMenuItem.Text = "Message Q"
        Me.menuTools.DropDownItems.Add(Me.messageQToolStripMenuItem)
        '
        'systemCToolStripMenuItem
        '
        Me.systemCToolStripMenuItem.Name = "systemCToolStripMenuItem"
        Me.systemCToolStripMenuItem.Text = "SystemC"
        Me.menuTools.DropDownItems.Add(Me.systemCToolStripMenuItem)
        '
        'cSVToolStripMenuItem
        '
        Me.cSVToolStripMenuItem.Name = "cSVToolStripMenuItem"
        Me.cSVToolStripMenuItem.Text = "CSV"
        Me.menuTools.DropDownItems.Add(Me.cSVToolStripMenuItem)
        '
        'encoingToolStripMenuItem
        '
        Me.encoingToolStripMenuItem.Name = "encoingToolStripMenuItem"
        Me.encoingToolStripMenuItem.Text = "Encoding"
        Me.menuTools.DropDownItems.Add(Me.encoingToolStripMenuItem)
        '
        'ePubToolStripMenuItem
        '
        Me.ePubToolStripMenuItem.Name = "ePubToolStripMenuItem"
        Me.ePubToolStripMenuItem.Text = "ePub"
        Me.menuTools.DropDownItems.Add(Me.ePubToolStripMenuItem)
        '
        'dOCXToolStripMenuItem
        '
        Me.dOCXToolStripMenuItem.Name = "dOCXToolStripMenuItem"
        Me.dOCXToolStripMenuItem.Text = "DOCX"
        Me.menuTools.DropDownItems.Add(Me.dOCXToolStripMenuItem)
        '
        'rELAXToolStripMenuItem
        '
        Me.rELAXToolStripMenuItem.Name = "rELAXToolStripMenuItem"
        Me.rELAXToolStripMenuItem.Text = "RELAX"
        Me.menuTools.DropDownItems.Add(Me.rELAXToolStripMenuItem)
        '
        'pSTToolStripMenuItem
        '
        Me.pSTToolStripMenuItem.Name = "pSTToolStripMenuItem"
        Me.pSTToolStripMenuItem.Text = "PST"
        Me.menuTools.DropDownItems.Add(Me.pSTToolStripMenuItem)
        '
        'keepSMCAsToolStripMenuItem
        '
        Me.keepSMCAsToolStripMenuItem.Name = "keepSMCAsToolStripMenuItem"
        Me.keepSMCAsToolStripMenuItem.Text = "Keep SMC As"
        Me.menuSearch.DropDownItems.Add(Me.keepSMCAsToolStripMenuItem)
        '
        'stringTypeToolStripMenuItem
        '
        Me.stringTypeToolStripMenuItem.Name = "stringTypeToolStripMenuItem"
        Me.stringTypeToolStripMenuItem.Text = "String Type"
        Me.menuSearch.DropDownItems.Add(Me.stringTypeToolStripMenuItem)
        '
        'viewBufferToolStripMenuItem
        '
        Me.viewBufferToolStripMenuItem.Name = "viewBufferToolStripMenuItem"
        Me.viewBufferToolStripMenuItem.Text = "View Buffer"
        Me.menuSearch.DropDownItems.Add(Me.viewBufferToolStripMenuItem)
        '
        'viewListToolStripMenuItem
        '
        Me.viewListToolStripMenuItem.Name = "viewListToolStripMenuItem"
        Me.viewListToolStripMenuItem.Text = "View List"
        Me.menuSearch.DropDownItems.Add(Me.viewListToolStripMenuItem)
        'ClearClipboardToolStripMenuItem
        '
        Me.ClearClipboardToolStripMenuItem.Name = "ClearClipboardToolStripMenuItem"
        Me.ClearClipboardToolStripMenuItem.Text = "C&lear Clipboard"
        Me.menuEdit.DropDownItems.Add(Me.ClearClipboardToolStripMenuItem)
        '
        'RemoveEmptyLinesToolStripMenuItem
        '
        Me.RemoveEmptyLinesToolStripMenuItem.Name = "RemoveEmptyLinesToolStripMenuItem"
        Me.RemoveEmptyLinesToolStripMenuItem.Text = "Remove &Empty Lines"
        Me.menuEdit.DropDownItems.Add(Me.RemoveEmptyLinesToolStripMenuItem)
        '
        'SplitWordsToolStripMenuItem
        '
        Me.SplitWordsToolStripMenuItem.Name = "SplitWordsToolStripMenuItem"
        Me.SplitWordsToolStripMenuItem.Text = "S&plit Words"
        Me.menuEdit.DropDownItems.Add(Me.SplitWordsToolStripMenuItem)
        '
        'GoToStartToolStripMenuItem
        '
        Me.GoToStartToolStripMenuItem.Name = "GoToStartToolStripMenuItem"
        Me.GoToStartToolStripMenuItem.Text = "Go To &Start"
        Me.menuEdit.DropDownItems.Add(Me.GoToStartToolStripMenuItem)
        '
        'GoToMiddleToolStripMenuItem
        '
        Me.GoToMiddleToolStripMenuItem.Name = "GoToMiddleToolStripMenuItem"
        Me.GoToMiddleToolStripMenuItem.Text = "Go To &Middle"
        Me.menuEdit.DropDownItems.Add(Me.GoToMiddleToolStripMenuItem)
        '
        'GoToEndToolStripMenuItem
        '
        Me.GoToEndToolStripMenuItem.Name = "GoToEndToolStripMenuItem"
        Me.GoToEndToolStripMenuItem.Text = "Go To E&nd"
        Me.menuEdit.DropDownItems.Add(Me.GoToEndToolStripMenuItem)
        '
        'RestoreViewToolStripMenuItem
        '
        Me.RestoreViewToolStripMenuItem.Name = "RestoreViewToolStripMenuItem"
        Me.RestoreViewToolStripMenuItem.Text = "Restore &View"
        Me.menuSearch.DropDownItems.Add(Me.RestoreViewToolStripMenuItem)
        '
        'ZoomToolStripMenuItem
        '
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ZoomToolStripMenuItem.Text = "&Zoom..."
        Me.menuSearch.DropDownItems.Add(Me.ZoomToolStripMenuItem)
        '
        'DetectUrlsToolStripMenuItem
        '
        Me.DetectUrlsToolStripMenuItem.Checked = True
        Me.DetectUrlsToolStripMenuItem.CheckOnClick = True
        Me.DetectUrlsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DetectUrlsToolStripMenuItem.Name = "DetectUrlsToolStripMenuItem"
        Me.DetectUrlsToolStripMenuItem.Text = "Detect &URLs"
        Me.menuTools.DropDownItems.Add(Me.DetectUrlsToolStripMenuItem)
        '
        'AcceptsTabsToolStripMenuItem
        '
        Me.AcceptsTabsToolStripMenuItem.CheckOnClick = True
        Me.AcceptsTabsToolStripMenuItem.Name = "AcceptsTabsToolStripMenuItem"
        Me.AcceptsTabsToolStripMenuItem.Text = "Accepts &Tabs"
        Me.menuTools.DropDownItems.Add(Me.AcceptsTabsToolStripMenuItem)
        '
        'EnableAutoWordSelectionToolStripMenuItem
        '
        Me.EnableAutoWordSelectionToolStripMenuItem.CheckOnClick = True
        Me.EnableAutoWordSelectionToolStripMenuItem.Name = "EnableAutoWordSelectionToolStripMenuItem"
        Me.EnableAutoWordSelectionToolStripMenuItem.Text = "Enable Auto &Word Selection"
        Me.menuTools.DropDownItems.Add(Me.EnableAutoWordSelectionToolStripMenuItem)
        '
        'ShowSelectionMarginToolStripMenuItem
        '
        Me.ShowSelectionMarginToolStripMenuItem.CheckOnClick = True
        Me.ShowSelectionMarginToolStripMenuItem.Name = "ShowSelectionMarginToolStripMenuItem"
        Me.ShowSelectionMarginToolStripMenuItem.Text = "Show Selection &Margin"
        Me.menuTools.DropDownItems.Add(Me.ShowSelectionMarginToolStripMenuItem)
        '
        'CursorToolStripMenuItem
        '
        Me.CursorToolStripMenuItem.Name = "CursorToolStripMenuItem"
        Me.CursorToolStripMenuItem.Text = "&Cursor"
        Me.menuTools.DropDownItems.Add(Me.CursorToolStripMenuItem)
        '
        'ActivatedToolStripMenuItem1
        '
        Me.ActivatedToolStripMenuItem1.Checked = True
        Me.ActivatedToolStripMenuItem1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ActivatedToolStripMenuItem1.Name = "ActivatedToolStripMenuItem1"
        Me.ActivatedToolStripMenuItem1.Text = "&Activated"
        Me.CursorToolStripMenuItem.DropDownItems.Add(Me.ActivatedToolStripMenuItem1)
        '
        'DeactivateToolStripMenuItem
        '
        Me.DeactivateToolStripMenuItem.Name = "DeactivateToolStripMenuItem"
        Me.DeactivateToolStripMenuItem.Text = "&Deactivate"
        Me.CursorToolStripMenuItem.DropDownItems.Add(Me.DeactivateToolStripMenuItem)
        '
        'SaveSettingsToolStripMenuItem
        '
        Me.SaveSettingsToolStripMenuItem.Name = "SaveSettingsToolStripMenuItem"
        Me.SaveSettingsToolStripMenuItem.Text = "&Save Settings"
        Me.menuTools.DropDownItems.Add(Me.SaveSettingsToolStripMenuItem)
        '
        'BulletIndentToolStripMenuItem
        '
        Me.BulletIndentToolStripMenuItem.Name = "BulletIndentToolStripMenuItem"
        Me.BulletIndentToolStripMenuItem.Text = "Bullet &Indent"
        Me.menuFormat.DropDownItems.Add(Me.BulletIndentToolStripMenuItem)
        '
        'OneToolStripMenuItem
        '
        Me.OneToolStripMenuItem.Checked = True
        Me.OneToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OneToolStripMenuItem.Name = "OneToolStripMenuItem"
        Me.OneToolStripMenuItem.Text = "&One"
        Me.BulletIndentToolStripMenuItem.DropDownItems.Add(Me.OneToolStripMenuItem)
        '
        'TwoToolStripMenuItem
        '
        Me.TwoToolStripMenuItem.Name = "TwoToolStripMenuItem"
        Me.TwoToolStripMenuItem.Text = "&Two"
        Me.BulletIndentToolStripMenuItem.DropDownItems.Add(Me.TwoToolStripMenuItem)
        '
        'ThreeToolStripMenuItem
        '
        Me.ThreeToolStripMenuItem.Name = "ThreeToolStripMenuItem"
        Me.ThreeToolStripMenuItem.Text = "T&hree"
        Me.BulletIndentToolStripMenuItem.DropDownItems.Add(Me.ThreeToolStripMenuItem)
        '
        'FourToolStripMenuItem
        '
        Me.FourToolStripMenuItem.Name = "FourToolStripMenuItem"
        Me.FourToolStripMenuItem.Text = "&Four"
        Me.BulletIndentToolStripMenuItem.DropDownItems.Add(Me.FourToolStripMenuItem)
        '
        'FiveToolStripMenuItem
        '
        Me.FiveToolStripMenuItem.Name = "FiveToolStripMenuItem"
        Me.FiveToolStripMenuItem.Text = "Fi&ve"
        Me.BulletIndentToolStripMenuItem.DropDownItems.Add(Me.FiveToolStripMenuItem)
        '
        'SixToolStripMenuItem
        '
        Me.SixToolStripMenuItem.Name = "SixToolStripMenuItem"
        Me.SixToolStripMenuItem.Text = "&Six"
        Me.BulletIndentToolStripMenuItem.DropDownItems.Add(Me.SixToolStripMenuItem)
        '
        'AboveButton
        '
        Me.AboveButton.Name = "AboveButton"
        Me.AboveButton.Text = "Above"
        Me.statusStripTopPanel.Items.Add(Me.AboveButton)
        'TimeDateMenuItem
        '
        Me.TimeDateMenuItem.Name = "TimeDateMenuItem"
        Me.TimeDateMenuItem.Text = "Time and &Date..."
        Me.itmRow.DropDownItems.Add(Me.TimeDateMenuItem)
        '
        'InsertDateTimeMenuItem
        '
        Me.InsertDateTimeMenuItem.Name = "InsertDateTimeMenuItem"
        Me.InsertDateTimeMenuItem.Text = "Insert Date and Time"
        Me.itmRow.DropDownItems.Add(Me.InsertDateTimeMenuItem)
        '
        'InsertTodayMenuItem
        '
        Me.InsertTodayMenuItem.Name = "InsertTodayMenuItem"
        Me.InsertTodayMenuItem.Text = "Insert Today"
        Me.itmRow.DropDownItems.Add(Me.InsertTodayMenuItem)
        '
        'InsertTimeMenuItem
        '
        Me.InsertTimeMenuItem.Name = "InsertTimeMenuItem"
        Me.InsertTimeMenuItem.Text = "Insert Time"
        Me.itmRow.DropDownItems.Add(Me.InsertTimeMenuItem)
        '
        'InsertDateMenuItem
        '
        Me.InsertDateMenuItem.Name = "InsertDateMenuItem"
        Me.InsertDateMenuItem.Text = "Insert Date"
        Me.itmRow.DropDownItems.Add(Me.InsertDateMenuItem)
        '
        'NewLineMenuItem
        '
        Me.NewLineMenuItem.Name = "NewLineMenuItem"
        Me.NewLineMenuItem.Text = "New Line"
        Me.itmRow.DropDownItems.Add(Me.NewLineMenuItem)
        '
        'InsertImageMenuItem
        '
        Me.InsertImageMenuItem.Name = "InsertImageMenuItem"
        Me.InsertImageMenuItem.Text = "Insert &Image..."
        Me.itmRow.DropDownItems.Add(Me.InsertImageMenuItem)
        '
        'NoWrapOption1
        '
        Me.NoWrapOption1.Name = "NoWrapOption1"
        Me.NoWrapOption1.Text = "No Wrap Option 1"
        Me.menuEdit.DropDownItems.Add(Me.NoWrapOption1)
        '
        'NoWrapOption2
        '
        Me.NoWrapOption2.Name = "NoWrapOption2"
        Me.NoWrapOption2.Text = "No Wrap Option 2"
        Me.menuEdit.DropDownItems.Add(Me.NoWrapOption2)
        '
        'CharCountMenuItem
        '
        Me.CharCountMenuItem.Name = "CharCountMenuItem"
        Me.CharCountMenuItem.Text = "&Character Count"
        Me.menuEdit.DropDownItems.Add(Me.CharCountMenuItem)
        '
        'LineCountMenuItem
        '
        Me.LineCountMenuItem.Name = "LineCountMenuItem"
        Me.LineCountMenuItem.Text = "&Line Count"
        Me.menuEdit.DropDownItems.Add(Me.LineCountMenuItem)
        '
        'AlwaysOnTopMenuItem
        '
        Me.AlwaysOnTopMenuItem.CheckOnClick = True
        Me.AlwaysOnTopMenuItem.Name = "AlwaysOnTopMenuItem"
        Me.AlwaysOnTopMenuItem.Text = "Always on &Top"
        Me.menuSearch.DropDownItems.Add(Me.AlwaysOnTopMenuItem)
        '
        'TextColorMenuItem
        '
        Me.TextColorMenuItem.Name = "TextColorMenuItem"
        Me.TextColorMenuItem.Text = "Text &Color..."
        Me.menuFormat.DropDownItems.Add(Me.TextColorMenuItem)
        '
        'HighlightColorMenuItem
        '
        Me.HighlightColorMenuItem.Name = "HighlightColorMenuItem"
        Me.HighlightColorMenuItem.Text = "&Highlight Color..."
        Me.menuFormat.DropDownItems.Add(Me.HighlightColorMenuItem)
        '
        'AlignLeftMenuItem
        '
        Me.AlignLeftMenuItem.Name = "AlignLeftMenuItem"
        Me.AlignLeftMenuItem.Text = "Align &Left"
        Me.menuFormat.DropDownItems.Add(Me.AlignLeftMenuItem)
        '
        'AlignCenterMenuItem
        '
        Me.AlignCenterMenuItem.Name = "AlignCenterMenuItem"
        Me.AlignCenterMenuItem.Text = "Align C&enter"
        Me.menuFormat.DropDownItems.Add(Me.AlignCenterMenuItem)
        '
        'AlignRightMenuItem
        '
        Me.AlignRightMenuItem.Name = "AlignRightMenuItem"
        Me.AlignRightMenuItem.Text = "Align &Right"
        Me.menuFormat.DropDownItems.Add(Me.AlignRightMenuItem)
        '
        'LanguageEditorMenuItem
        '
        Me.LanguageEditorMenuItem.Name = "LanguageEditorMenuItem"
        Me.LanguageEditorMenuItem.Text = "&Language Editor"
        Me.menuTools.DropDownItems.Add(Me.LanguageEditorMenuItem)
        '
        'WordWrapButton
        '
        Me.WordWrapButton.Name = "WordWrapButton"
        Me.WordWrapButton.Text = "Word Wrap"
        Me.statusStripTopPanel.Items.Add(Me.WordWrapButton)
        '
        'AlwaysOnTopButton
        '
        Me.AlwaysOnTopButton.CheckOnClick = True
        Me.AlwaysOnTopButton.Name = "AlwaysOnTopButton"
        Me.AlwaysOnTopButton.Text = "Always on Top"
        Me.statusStripTopPanel.Items.Add(Me.AlwaysOnTopButton)
        '
        'TextColorButton
        '
        Me.TextColorButton.Name = "TextColorButton"
        Me.TextColorButton.Text = "Text Color"
        Me.statusStripTopPanel.Items.Add(Me.TextColorButton)
        '
        'FontButton
        '
        Me.FontButton.Name = "FontButton"
        Me.FontButton.Text = "Font"
        Me.statusStripTopPanel.Items.Add(Me.FontButton)
        '
        'ThanksToolStripMenuItem
        '
        Me.ThanksToolStripMenuItem.Name = "ThanksToolStripMenuItem"
        Me.ThanksToolStripMenuItem.Text = "&Thanks..."
        Me.menuHelp.DropDownItems.Add(Me.ThanksToolStripMenuItem)
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Text = "Check for &Updates..."
        Me.menuHelp.DropDownItems.Add(Me.UpdatesToolStripMenuItem)
        '
        'MaximizeToolStripMenuItem
        '
        Me.MaximizeToolStripMenuItem.Name = "MaximizeToolStripMenuItem"
        Me.MaximizeToolStripMenuItem.Text = "Ma&ximize"
        Me.menuSearch.DropDownItems.Add(Me.MaximizeToolStripMenuItem)
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Text = "&Window"
        Me.frmNotepadMenu.Items.Add(Me.WindowToolStripMenuItem)
        '
        'CreateTabToolStripMenuItem
        '
        Me.CreateTabToolStripMenuItem.Name = "CreateTabToolStripMenuItem"
        Me.CreateTabToolStripMenuItem.Text = "&Create Tab"
        Me.WindowToolStripMenuItem.DropDownItems.Add(Me.CreateTabToolStripMenuItem)
        '
        'CreateCorToolStripMenuItem
        '
        Me.CreateCorToolStripMenuItem.Name = "CreateCorToolStripMenuItem"
        Me.CreateCorToolStripMenuItem.Text = "&New Tab"
        Me.WindowToolStripMenuItem.DropDownItems.Add(Me.CreateCorToolStripMenuItem)
        '
        'CloseOtherTabsToolStripMenuItem
        '
        Me.CloseOtherTabsToolStripMenuItem.Name = "CloseOtherTabsToolStripMenuItem"
        Me.CloseOtherTabsToolStripMenuItem.Text = "C&lose Other Tabs"
        Me.WindowToolStripMenuItem.DropDownItems.Add(Me.CloseOtherTabsToolStripMenuItem)
        '
        'NewCToolStripMenuItem
        '
        Me.NewCToolStripMenuItem.Name = "NewCToolStripMenuItem"
        Me.NewCToolStripMenuItem.Text = "&New Tab"
        Me.EditorContextMenu.Items.Add(Me.NewCToolStripMenuItem)
        '
        'TestSaveOutPutToolStripMenuItem
        '
        Me.TestSaveOutPutToolStripMenuItem.Name = "TestSaveOutPutToolStripMenuItem"
        Me.TestSaveOutPutToolStripMenuItem.Text = "&Test Save Output"
        Me.menuTools.DropDownItems.Add(Me.TestSaveOutPutToolStripMenuItem)
        '
        'DateToolStripMenuItem
        '
        Me.DateToolStripMenuItem.Name = "DateToolStripMenuItem"
        Me.DateToolStripMenuItem.Text = "&Date"
        Me.itmRow.DropDownItems.Add(Me.DateToolStripMenuItem)
        '
        'ImportPDFToolStripMenuItem
        '
        Me.ImportPDFToolStripMenuItem.Name = "ImportPDFToolStripMenuItem"
        Me.ImportPDFToolStripMenuItem.Text = "&Import PDF..."
        Me.menuTools.DropDownItems.Add(Me.ImportPDFToolStripMenuItem)
        '
        'TryFinallySaveToolStripMenuItem
        '
        Me.TryFinallySaveToolStripMenuItem.Name = "TryFinallySaveToolStripMenuItem"
        Me.TryFinallySaveToolStripMenuItem.Text = "Save and E&xit"
        Me.itmFile.DropDownItems.Add(Me.TryFinallySaveToolStripMenuItem)
        '
        'IncludeBASEYToolStripMenuItem
        '
        Me.IncludeBASEYToolStripMenuItem.Name = "IncludeBASEYToolStripMenuItem"
        Me.IncludeBASEYToolStripMenuItem.Text = "Include &BASEY"
        Me.itmFile.DropDownItems.Add(Me.IncludeBASEYToolStripMenuItem)
        '
        'CompressOutPutToolStripMenuItem
        '
        Me.CompressOutPutToolStripMenuItem.Name = "CompressOutPutToolStripMenuItem"
        Me.CompressOutPutToolStripMenuItem.Text = "&Compress Output"
        Me.itmFile.DropDownItems.Add(Me.CompressOutPutToolStripMenuItem)
        '
        'GZipToolStripMenuItem1
        '
        Me.GZipToolStripMenuItem1.Name = "GZipToolStripMenuItem1"
        Me.GZipToolStripMenuItem1.Text = "&GZip"
        Me.CompressOutPutToolStripMenuItem.DropDownItems.Add(Me.GZipToolStripMenuItem1)
        '
        'Ftp32CompressToolStripMenuItem
        '
        Me.Ftp32CompressToolStripMenuItem.Name = "Ftp32CompressToolStripMenuItem"
        Me.Ftp32CompressToolStripMenuItem.Text = "&Ftp32 Compress"
        Me.CompressOutPutToolStripMenuItem.DropDownItems.Add(Me.Ftp32CompressToolStripMenuItem)
        '
        'IncludeBASEYToolStripMenuItem1
        '
        Me.IncludeBASEYToolStripMenuItem1.Name = "IncludeBASEYToolStripMenuItem1"
        Me.IncludeBASEYToolStripMenuItem1.Text = "Include &BASEY"
        Me.CompressOutPutToolStripMenuItem.DropDownItems.Add(Me.IncludeBASEYToolStripMenuItem1)
        '
        'GZipToolStripMenuItem
        '
        Me.GZipToolStripMenuItem.Name = "GZipToolStripMenuItem"
        Me.GZipToolStripMenuItem.Text = "&GZip"
        Me.itmFile.DropDownItems.Add(Me.GZipToolStripMenuItem)
        '
        'HexaFactorial64FormatToolStripMenuItem
        '
        Me.HexaFactorial64FormatToolStripMenuItem.Name = "HexaFactorial64FormatToolStripMenuItem"
        Me.HexaFactorial64FormatToolStripMenuItem.Text = "&HexaFactorial64 Format"
        Me.itmFile.DropDownItems.Add(Me.HexaFactorial64FormatToolStripMenuItem)
        '
        'FileLoadTestToolStripMenuItem
        '
        Me.FileLoadTestToolStripMenuItem.Name = "FileLoadTestToolStripMenuItem"
        Me.FileLoadTestToolStripMenuItem.Text = "File &Load Test"
        Me.itmFile.DropDownItems.Add(Me.FileLoadTestToolStripMenuItem)
        '
        'SetUpAJsonMessageToolStripMenuItem
        '
        Me.SetUpAJsonMessageToolStripMenuItem.Name = "SetUpAJsonMessageToolStripMenuItem"
        Me.SetUpAJsonMessageToolStripMenuItem.Text = "Set Up a &JSON Message"
        Me.itmFile.DropDownItems.Add(Me.SetUpAJsonMessageToolStripMenuItem)
        '
        'BinaryOption1ToolStripMenuItem
        '
        Me.BinaryOption1ToolStripMenuItem.Name = "BinaryOption1ToolStripMenuItem"
        Me.BinaryOption1ToolStripMenuItem.Text = "Binary Option &1"
        Me.itmFile.DropDownItems.Add(Me.BinaryOption1ToolStripMenuItem)
        '
        'BinaryOption2ToolStripMenuItem
        '
        Me.BinaryOption2ToolStripMenuItem.Name = "BinaryOption2ToolStripMenuItem"
        Me.BinaryOption2ToolStripMenuItem.Text = "Binary Option &2"
        Me.itmFile.DropDownItems.Add(Me.BinaryOption2ToolStripMenuItem)
        '
        'InsertURLToolStripMenuItem
        '
        Me.InsertURLToolStripMenuItem.Name = "InsertURLToolStripMenuItem"
        Me.InsertURLToolStripMenuItem.Text = "Insert &URL..."
        Me.menuEdit.DropDownItems.Add(Me.InsertURLToolStripMenuItem)
        '
        'RemoveURLsToolStripMenuItem
        '
        Me.RemoveURLsToolStripMenuItem.Name = "RemoveURLsToolStripMenuItem"
        Me.RemoveURLsToolStripMenuItem.Text = "Remove U&RLs"
        Me.menuEdit.DropDownItems.Add(Me.RemoveURLsToolStripMenuItem)
        '
        'TransformToUppermostToolStripMenuItem
        '
        Me.TransformToUppermostToolStripMenuItem.Name = "TransformToUppermostToolStripMenuItem"
        Me.TransformToUppermostToolStripMenuItem.Text = "&Sentence Case"
        Me.toolsmenuCaseChange.DropDownItems.Add(Me.TransformToUppermostToolStripMenuItem)
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Text = "&Alternate Case"
        Me.toolsmenuCaseChange.DropDownItems.Add(Me.TestToolStripMenuItem)
        '
        'toUpperMost_2
        '
        Me.toUpperMost_2.Name = "toUpperMost_2"
        Me.toUpperMost_2.Text = "&UPPER CASE"
        Me.toolsmenuCaseChange.DropDownItems.Add(Me.toUpperMost_2)
        '
        'toolDeSApply
        '
        Me.toolDeSApply.Name = "toolDeSApply"
        Me.toolDeSApply.Text = "Deselect All"
        Me.statusStripTopPanel.Items.Add(Me.toolDeSApply)
        '
        'toolSntnceCase
        '
        Me.toolSntnceCase.Name = "toolSntnceCase"
        Me.toolSntnceCase.Text = "Sentence Case"
        Me.statusStripTopPanel.Items.Add(Me.toolSntnceCase)
        '
        'toolAltrnCase
        '
        Me.toolAltrnCase.Name = "toolAltrnCase"
        Me.toolAltrnCase.Text = "Alternate Case"
        Me.statusStripTopPanel.Items.Add(Me.toolAltrnCase)
        '
        'toUpper
        '
        Me.toUpper.Name = "toUpper"
        Me.toUpper.Text = "Upper Case"
        Me.statusStripTopPanel.Items.Add(Me.toUpper)
        '
        'ShowWindowListMenuItem
        '
        Me.ShowWindowListMenuItem.Name = "ShowWindowListMenuItem"
        Me.ShowWindowListMenuItem.Text = "Window &List"
        Me.menuSearch.DropDownItems.Add(Me.ShowWindowListMenuItem)
        '
        'ReturnToNewDocumentViewMenuItem
        '
        Me.ReturnToNewDocumentViewMenuItem.Name = "ReturnToNewDocumentViewMenuItem"
        Me.ReturnToNewDocumentViewMenuItem.Text = "&Return to New Document View"
        Me.menuSearch.DropDownItems.Add(Me.ReturnToNewDocumentViewMenuItem)
        '
        'InsertDateLabelsMenuItem
        '
        Me.InsertDateLabelsMenuItem.Name = "InsertDateLabelsMenuItem"
        Me.InsertDateLabelsMenuItem.Text = "Insert &Date Labels"
        Me.menuEdit.DropDownItems.Add(Me.InsertDateLabelsMenuItem)
        '
        'DefaultColoursMenuItem
        '
        Me.DefaultColoursMenuItem.Name = "DefaultColoursMenuItem"
        Me.DefaultColoursMenuItem.Text = "Default &Colours"
        Me.menuFormat.DropDownItems.Add(Me.DefaultColoursMenuItem)
        '
        'FileManagerMenuItem
        '
        Me.FileManagerMenuItem.Name = "FileManagerMenuItem"
        Me.FileManagerMenuItem.Text = "File &Manager"
        Me.menuTools.DropDownItems.Add(Me.FileManagerMenuItem)
        '
        'FileDeleterMenuItem
        '
        Me.FileDeleterMenuItem.Name = "FileDeleterMenuItem"
        Me.FileDeleterMenuItem.Text = "File &Deleter"
        Me.menuTools.DropDownItems.Add(Me.FileDeleterMenuItem)
        '
        'Open7ZipGuiMenuItem
        '
        Me.Open7ZipGuiMenuItem.Name = "Open7ZipGuiMenuItem"
        Me.Open7ZipGuiMenuItem.Text = "&7-Zip GUI"
        Me.menuTools.DropDownItems.Add(Me.Open7ZipGuiMenuItem)
        '
        'CommandPromptMenuItem
        '
        Me.CommandPromptMenuItem.Name = "CommandPromptMenuItem"
        Me.CommandPromptMenuItem.Text = "Command &Prompt"
        Me.menuTools.DropDownItems.Add(Me.CommandPromptMenuItem)
        '
        'ViewEventsMenuItem
        '
        Me.ViewEventsMenuItem.Name = "ViewEventsMenuItem"
        Me.ViewEventsMenuItem.Text = "View &Events"
        Me.menuTools.DropDownItems.Add(Me.ViewEventsMenuItem)
        '
        'ViewHelpMenuItem
        '
        Me.ViewHelpMenuItem.Name = "ViewHelpMenuItem"
        Me.ViewHelpMenuItem.Text = "View &Help"
        Me.menuHelp.DropDownItems.Add(Me.ViewHelpMenuItem)
        '
        'LabDraftsHelpMenuItem
        '
        Me.LabDraftsHelpMenuItem.Name = "LabDraftsHelpMenuItem"
        Me.LabDraftsHelpMenuItem.Text = "&Lab Drafts Help"
        Me.menuHelp.DropDownItems.Add(Me.LabDraftsHelpMenuItem)
        '
        'HelpAndContactMenuItem
        '
        Me.HelpAndContactMenuItem.Name = "HelpAndContactMenuItem"
        Me.HelpAndContactMenuItem.Text = "Help and &Contact"
        Me.menuHelp.DropDownItems.Add(Me.HelpAndContactMenuItem)
        '
        'AppInfoMenuItem
        '
        Me.AppInfoMenuItem.Name = "AppInfoMenuItem"
        Me.AppInfoMenuItem.Text = "Application &Info"
        Me.menuHelp.DropDownItems.Add(Me.AppInfoMenuItem)
        '
        'WeekdayLabel
        '
        Me.WeekdayLabel.Name = "WeekdayLabel"
        Me.WeekdayLabel.Text = "Weekday"
        Me.StatusStrip1.Items.Add(Me.WeekdayLabel)
        '
        'DateLabel
        '
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Text = "Date"
        Me.StatusStrip1.Items.Add(Me.DateLabel)
        '
        'YearLabel
        '
        Me.YearLabel.Name = "YearLabel"
        Me.YearLabel.Text = "Year"
        Me.StatusStrip1.Items.Add(Me.YearLabel)
        '
        'TimeLabel
        '
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeLabel.Text = "Time"
        Me.StatusStrip1.Items.Add(Me.TimeLabel)
        'DuplicateLineToolStripMenuItem
        '
        Me.DuplicateLineToolStripMenuItem.Name = "DuplicateLineToolStripMenuItem"
        Me.DuplicateLineToolStripMenuItem.Text = "Duplicate Line"
        Me.menuEdit.DropDownItems.Add(Me.DuplicateLineToolStripMenuItem)
        '
        'SelectLineToolStripMenuItem
        '
        Me.SelectLineToolStripMenuItem.Name = "SelectLineToolStripMenuItem"
        Me.SelectLineToolStripMenuItem.Text = "Select Line"
        Me.menuEdit.DropDownItems.Add(Me.SelectLineToolStripMenuItem)
        '
        'CopyFindText
        '
        Me.CopyFindText.Name = "CopyFindText"
        Me.CopyFindText.Text = "Copy Find Text"
        Me.menuEdit.DropDownItems.Add(Me.CopyFindText)
        '
        'CopyReplaceText
        '
        Me.CopyReplaceText.Name = "CopyReplaceText"
        Me.CopyReplaceText.Text = "Copy Replace Text"
        Me.menuEdit.DropDownItems.Add(Me.CopyReplaceText)
        '
        'RepasteText
        '
        Me.RepasteText.Name = "RepasteText"
        Me.RepasteText.Text = "Repaste"
        Me.menuEdit.DropDownItems.Add(Me.RepasteText)
        '
        'ShowRulersToolStripMenuItem
        '
        Me.ShowRulersToolStripMenuItem.Checked = True
        Me.ShowRulersToolStripMenuItem.CheckOnClick = True
        Me.ShowRulersToolStripMenuItem.Name = "ShowRulersToolStripMenuItem"
        Me.ShowRulersToolStripMenuItem.Text = "Show Rulers"
        Me.menuSearch.DropDownItems.Add(Me.ShowRulersToolStripMenuItem)
        '
        'VerticalNumbersOfLinesToolStripMenuItem
        '
        Me.VerticalNumbersOfLinesToolStripMenuItem.CheckOnClick = True
        Me.VerticalNumbersOfLinesToolStripMenuItem.Name = "VerticalNumbersOfLinesToolStripMenuItem"
        Me.VerticalNumbersOfLinesToolStripMenuItem.Text = "Vertical Numbers Of Lines"
        Me.menuSearch.DropDownItems.Add(Me.VerticalNumbersOfLinesToolStripMenuItem)
        '
        'RulerPreferencesToolStripMenuItem
        '
        Me.RulerPreferencesToolStripMenuItem.Name = "RulerPreferencesToolStripMenuItem"
        Me.RulerPreferencesToolStripMenuItem.Text = "Ruler Preferences..."
        Me.menuSearch.DropDownItems.Add(Me.RulerPreferencesToolStripMenuItem)
        '
        'TabsAppearanceToolStripMenuItem
        '
        Me.TabsAppearanceToolStripMenuItem.Name = "TabsAppearanceToolStripMenuItem"
        Me.TabsAppearanceToolStripMenuItem.Text = "Tabs Appearance..."
        Me.menuSearch.DropDownItems.Add(Me.TabsAppearanceToolStripMenuItem)
        '
        'ExpertSettingsToolStripMenuItem
        '
        Me.ExpertSettingsToolStripMenuItem.Name = "ExpertSettingsToolStripMenuItem"
        Me.ExpertSettingsToolStripMenuItem.Text = "Expert Settings..."
        Me.menuTools.DropDownItems.Add(Me.ExpertSettingsToolStripMenuItem)
        '
        'WordPress
        '
        Me.WordPress.Name = "WordPress"
        Me.WordPress.Text = "WordPress"
        Me.menuTools.DropDownItems.Add(Me.WordPress)
        '
        'CopyTabTitleMenuItem
        '
        Me.CopyTabTitleMenuItem.Name = "CopyTabTitleMenuItem"
        Me.CopyTabTitleMenuItem.Text = "Copy Tab Title"
        Me.cmnuPreviewText.Items.Add(Me.CopyTabTitleMenuItem)
        '
        'OpenWebsite
        '
        Me.OpenWebsite.Name = "OpenWebsite"
        Me.OpenWebsite.Text = "Website"
        Me.menuHelp.DropDownItems.Add(Me.OpenWebsite)
        '
        'OpenHelpProject
        '
        Me.OpenHelpProject.Name = "OpenHelpProject"
        Me.OpenHelpProject.Text = "Help Project"
        Me.menuHelp.DropDownItems.Add(Me.OpenHelpProject)
        '
        'OpenWebLink
        '
        Me.OpenWebLink.Name = "OpenWebLink"
        Me.OpenWebLink.Text = "Web Link"
        Me.menuHelp.DropDownItems.Add(Me.OpenWebLink)
        '
        'DefaultSpellOption
        '
        Me.DefaultSpellOption.Checked = True
        Me.DefaultSpellOption.Name = "DefaultSpellOption"
        Me.DefaultSpellOption.Text = "Default Spelling"
        Me.itmSpellingCheck.DropDownItems.Add(Me.DefaultSpellOption)
        '
        'TextDictionaryOption
        '
        Me.TextDictionaryOption.Name = "TextDictionaryOption"
        Me.TextDictionaryOption.Text = "Text Dictionary"
        Me.itmSpellingCheck.DropDownItems.Add(Me.TextDictionaryOption)
        '
        'NetSpellOption
        '
        Me.NetSpellOption.Name = "NetSpellOption"
        Me.NetSpellOption.Text = "NetSpell"
        Me.itmSpellingCheck.DropDownItems.Add(Me.NetSpellOption)
        '
        'SpellCheckAsYouTypeToolStripMenuItem
        '
        Me.SpellCheckAsYouTypeToolStripMenuItem.Name = "SpellCheckAsYouTypeToolStripMenuItem"
        Me.SpellCheckAsYouTypeToolStripMenuItem.Text = "Spell Check As You Type"
        Me.itmSpellingCheck.DropDownItems.Add(Me.SpellCheckAsYouTypeToolStripMenuItem)
        '
        'SpellCheckWordsToolStripMenuItem
        '
        Me.SpellCheckWordsToolStripMenuItem.Name = "SpellCheckWordsToolStripMenuItem"
        Me.SpellCheckWordsToolStripMenuItem.Text = "Spell Check Words"
        Me.itmSpellingCheck.DropDownItems.Add(Me.SpellCheckWordsToolStripMenuItem)
        '
        'IgnoreUppercaseWordToolStripMenuItem
        '
        Me.IgnoreUppercaseWordToolStripMenuItem.Name = "IgnoreUppercaseWordToolStripMenuItem"
        Me.IgnoreUppercaseWordToolStripMenuItem.Text = "Ignore Uppercase Words"
        Me.itmSpellingCheck.DropDownItems.Add(Me.IgnoreUppercaseWordToolStripMenuItem)
        '
        'SuggestWordsinMainDictionariesToolStripMenuItem
        '
        Me.SuggestWordsinMainDictionariesToolStripMenuItem.Name = "SuggestWordsinMainDictionariesToolStripMenuItem"
        Me.SuggestWordsinMainDictionariesToolStripMenuItem.Text = "Suggest Words in Main Dictionaries"
        Me.itmSpellingCheck.DropDownItems.Add(Me.SuggestWordsinMainDictionariesToolStripMenuItem)
        '
        'AllowMixedCaseWordsToolStripMenuItem
        '
        Me.AllowMixedCaseWordsToolStripMenuItem.Name = "AllowMixedCaseWordsToolStripMenuItem"
        Me.AllowMixedCaseWordsToolStripMenuItem.Text = "Allow Mixed Case Words"
        Me.itmSpellingCheck.DropDownItems.Add(Me.AllowMixedCaseWordsToolStripMenuItem)
        '
        'SuggestPhoneticallyToolStripMenuItem
        '
        Me.SuggestPhoneticallyToolStripMenuItem.Name = "SuggestPhoneticallyToolStripMenuItem"
        Me.SuggestPhoneticallyToolStripMenuItem.Text = "Suggest Phonetically"
        Me.itmSpellingCheck.DropDownItems.Add(Me.SuggestPhoneticallyToolStripMenuItem)
        '
        'IgnoreWordsWithDigitsToolStripMenuItem
        '
        Me.IgnoreWordsWithDigitsToolStripMenuItem.Name = "IgnoreWordsWithDigitsToolStripMenuItem"
        Me.IgnoreWordsWithDigitsToolStripMenuItem.Text = "Ignore Words With Digits"
        Me.itmSpellingCheck.DropDownItems.Add(Me.IgnoreWordsWithDigitsToolStripMenuItem)
        '
        'IgnoreHtmlToolStripMenuItem
        '
        Me.IgnoreHtmlToolStripMenuItem.Name = "IgnoreHtmlToolStripMenuItem"
        Me.IgnoreHtmlToolStripMenuItem.Text = "Ignore HTML"
        Me.itmSpellingCheck.DropDownItems.Add(Me.IgnoreHtmlToolStripMenuItem)
        '
        'iOpen
        '
        Me.iOpen.Name = "iOpen"
        Me.iOpen.Text = "Open"
        Me.statusStripTopPanel.Items.Add(Me.iOpen)
        '
        'iLargerFont
        '
        Me.iLargerFont.Name = "iLargerFont"
        Me.iLargerFont.Text = "Larger Font"
        Me.statusStripTopPanel.Items.Add(Me.iLargerFont)
        '
        'iSmallerFont
        '
        Me.iSmallerFont.Name = "iSmallerFont"
        Me.iSmallerFont.Text = "Smaller Font"
        Me.statusStripTopPanel.Items.Add(Me.iSmallerFont)
        '
        'iString
        '
        Me.iString.Name = "iString"
        Me.iString.Text = "String"
        Me.statusStripTopPanel.Items.Add(Me.iString)
        '
        'iColor
        '
        Me.iColor.Name = "iColor"
        Me.iColor.Text = "Color"
        Me.statusStripTopPanel.Items.Add(Me.iColor)
        '
        'iQuoteImagesIcon
        '
        Me.iQuoteImagesIcon.Name = "iQuoteImagesIcon"
        Me.iQuoteImagesIcon.Text = "Quote Images"
        Me.statusStripTopPanel.Items.Add(Me.iQuoteImagesIcon)
        '
        'iNumber
        '
        Me.iNumber.Name = "iNumber"
        Me.iNumber.Text = "Number"
        Me.statusStripTopPanel.Items.Add(Me.iNumber)
        '
        'iSpecialCharacter
        '
        Me.iSpecialCharacter.Name = "iSpecialCharacter"
        Me.iSpecialCharacter.Text = "Special Character"
        Me.statusStripTopPanel.Items.Add(Me.iSpecialCharacter)
        '
        'lblPosition
        '
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Text = "Position"
        Me.StatusStrip1.Items.Insert(2, Me.lblPosition)
        '
        'VerticalRuler
        '
        Me.VerticalRuler.Dock = System.Windows.Forms.DockStyle.Left
        Me.VerticalRuler.Name = "VerticalRuler"
        Me.VerticalRuler.Orientation = Lyquidity.UtilityLibrary.Controls.enumOrientation.VerticalOrientation
        Me.VerticalRuler.Size = New System.Drawing.Size(26, 251)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "&About"
        Me.menuHelp.DropDownItems.Add(Me.AboutToolStripMenuItem)
        '
        'ReplaceAllToolStripMenuItem
        '
        Me.ReplaceAllToolStripMenuItem.Name = "ReplaceAllToolStripMenuItem"
        Me.ReplaceAllToolStripMenuItem.Text = "Replace &All"
        Me.menuEdit.DropDownItems.Add(Me.ReplaceAllToolStripMenuItem)
        '
        'TextColorToolStripMenuItem
        '
        Me.TextColorToolStripMenuItem.Name = "TextColorToolStripMenuItem"
        Me.TextColorToolStripMenuItem.Text = "Text Color"
        Me.menuFormat.DropDownItems.Add(Me.TextColorToolStripMenuItem)
        '
        'BackgroundColorToolStripMenuItem
        '
        Me.BackgroundColorToolStripMenuItem.Name = "BackgroundColorToolStripMenuItem"
        Me.BackgroundColorToolStripMenuItem.Text = "Background Color"
        Me.menuFormat.DropDownItems.Add(Me.BackgroundColorToolStripMenuItem)
        '
        'PagePreview
        '
        Me.PagePreview.Name = "PagePreview"
        Me.PagePreview.Text = "Page Preview"
        Me.itmFile.DropDownItems.Add(Me.PagePreview)
        '
        'SaveSettingsOnCloseToolStripMenuItem
        '
        Me.SaveSettingsOnCloseToolStripMenuItem.CheckOnClick = True
        Me.SaveSettingsOnCloseToolStripMenuItem.Name = "SaveSettingsOnCloseToolStripMenuItem"
        Me.SaveSettingsOnCloseToolStripMenuItem.Text = "Save Settings on Close"
        Me.menuTools.DropDownItems.Add(Me.SaveSettingsOnCloseToolStripMenuItem)
        '
        'LinesCountToolStripMenuItem
        '
        Me.LinesCountToolStripMenuItem.Name = "LinesCountToolStripMenuItem"
        Me.LinesCountToolStripMenuItem.Text = "Lines Count"
        Me.menuEdit.DropDownItems.Add(Me.LinesCountToolStripMenuItem)
        '
        'ReadWriteTextToolStripMenuItem
        '
        Me.ReadWriteTextToolStripMenuItem.Name = "ReadWriteTextToolStripMenuItem"
        Me.ReadWriteTextToolStripMenuItem.Text = "Read/Write Text"
        Me.menuEdit.DropDownItems.Add(Me.ReadWriteTextToolStripMenuItem)
        '
        'SelectionColorToolStripMenuItem
        '
        Me.SelectionColorToolStripMenuItem.Name = "SelectionColorToolStripMenuItem"
        Me.SelectionColorToolStripMenuItem.Text = "Selection Color"
        Me.menuFormat.DropDownItems.Add(Me.SelectionColorToolStripMenuItem)
        '
        'SelectionBackColorToolStripMenuItem
        '
        Me.SelectionBackColorToolStripMenuItem.Name = "SelectionBackColorToolStripMenuItem"
        Me.SelectionBackColorToolStripMenuItem.Text = "Selection Back Color"
        Me.menuFormat.DropDownItems.Add(Me.SelectionBackColorToolStripMenuItem)
        '
        'SpeakSelectionToolStripMenuItem
        '
        Me.SpeakSelectionToolStripMenuItem.Name = "SpeakSelectionToolStripMenuItem"
        Me.SpeakSelectionToolStripMenuItem.Text = "Speak Selection"
        Me.menuTools.DropDownItems.Add(Me.SpeakSelectionToolStripMenuItem)
        '
        'SpellCheckSelectionToolStripMenuItem
        '
        Me.SpellCheckSelectionToolStripMenuItem.Name = "SpellCheckSelectionToolStripMenuItem"
        Me.SpellCheckSelectionToolStripMenuItem.Text = "Spell Check Selection"
        Me.itmSpellingCheck.DropDownItems.Add(Me.SpellCheckSelectionToolStripMenuItem)
        '
        'TranslateSelectionToolStripMenuItem
        '
        Me.TranslateSelectionToolStripMenuItem.Name = "TranslateSelectionToolStripMenuItem"
        Me.TranslateSelectionToolStripMenuItem.Text = "Translate Selection"
        Me.menuTools.DropDownItems.Add(Me.TranslateSelectionToolStripMenuItem)
        '
        'HyperLinkToolStripMenuItem
        '
        Me.HyperLinkToolStripMenuItem.Name = "HyperLinkToolStripMenuItem"
        Me.HyperLinkToolStripMenuItem.Text = "HyperLink"
        Me.menuEdit.DropDownItems.Add(Me.HyperLinkToolStripMenuItem)
        '
        'LowerToolStripMenuItem
        '
        Me.LowerToolStripMenuItem.Name = "LowerToolStripMenuItem"
        Me.LowerToolStripMenuItem.Text = "Lower"
        Me.toolsmenuCaseChange.DropDownItems.Add(Me.LowerToolStripMenuItem)
        '
        'UpperToolStripMenuItem
        '
        Me.UpperToolStripMenuItem.Name = "UpperToolStripMenuItem"
        Me.UpperToolStripMenuItem.Text = "Upper"
        Me.toolsmenuCaseChange.DropDownItems.Add(Me.UpperToolStripMenuItem)
        '
        'TitleCaseToolStripMenuItem
        '
        Me.TitleCaseToolStripMenuItem.Name = "TitleCaseToolStripMenuItem"
        Me.TitleCaseToolStripMenuItem.Text = "Title Case"
        Me.toolsmenuCaseChange.DropDownItems.Add(Me.TitleCaseToolStripMenuItem)
        '
        'LineasToolStripMenuItem
        '
        Me.LineasToolStripMenuItem.Name = "LineasToolStripMenuItem"
        Me.LineasToolStripMenuItem.Text = "Lines"
        Me.menuEdit.DropDownItems.Add(Me.LineasToolStripMenuItem)
        '
        'ParagraphToolStripMenuItem
        '
        Me.ParagraphToolStripMenuItem.Name = "ParagraphToolStripMenuItem"
        Me.ParagraphToolStripMenuItem.Text = "Paragraph"
        Me.menuEdit.DropDownItems.Add(Me.ParagraphToolStripMenuItem)
        '
        'SentenceToolStripMenuItem
        '
        Me.SentenceToolStripMenuItem.Name = "SentenceToolStripMenuItem"
        Me.SentenceToolStripMenuItem.Text = "Sentence"
        Me.menuEdit.DropDownItems.Add(Me.SentenceToolStripMenuItem)
        '
        'LetterToolStripMenuItem
        '
        Me.LetterToolStripMenuItem.Name = "LetterToolStripMenuItem"
        Me.LetterToolStripMenuItem.Text = "Letter"
        Me.menuEdit.DropDownItems.Add(Me.LetterToolStripMenuItem)
        '
        'CharacterToolStripMenuItem
        '
        Me.CharacterToolStripMenuItem.Name = "CharacterToolStripMenuItem"
        Me.CharacterToolStripMenuItem.Text = "Character"
        Me.menuEdit.DropDownItems.Add(Me.CharacterToolStripMenuItem)
        '
        'SelectionTextToolStripMenuItem
        '
        Me.SelectionTextToolStripMenuItem.Name = "SelectionTextToolStripMenuItem"
        Me.SelectionTextToolStripMenuItem.Text = "Selection Text"
        Me.menuEdit.DropDownItems.Add(Me.SelectionTextToolStripMenuItem)
        '
        'FramesPanel
        '
        Me.FramesPanel.AutoSize = True
        Me.FramesPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.FramesPanel.Name = "FramesPanel"
        '
        'QuickAccessFrame
        '
        Me.QuickAccessFrame.ForeColor = System.Drawing.Color.Gray
        Me.QuickAccessFrame.Name = "QuickAccessFrame"
        Me.QuickAccessFrame.Size = New System.Drawing.Size(80, 20)
        Me.QuickAccessFrame.Text = "Quick Access"
        Me.FramesPanel.Controls.Add(Me.QuickAccessFrame)
        '
        'AccessibilityFrame
        '
        Me.AccessibilityFrame.ForeColor = System.Drawing.Color.Gray
        Me.AccessibilityFrame.Name = "AccessibilityFrame"
        Me.AccessibilityFrame.Size = New System.Drawing.Size(80, 20)
        Me.AccessibilityFrame.Text = "Accessibility"
        Me.FramesPanel.Controls.Add(Me.AccessibilityFrame)
        '
        'TextFrame
        '
        Me.TextFrame.ForeColor = System.Drawing.Color.Gray
        Me.TextFrame.Name = "TextFrame"
        Me.TextFrame.Size = New System.Drawing.Size(80, 20)
        Me.TextFrame.Text = "Text"
        Me.FramesPanel.Controls.Add(Me.TextFrame)
        '
        'FormatFrame
        '
        Me.FormatFrame.ForeColor = System.Drawing.Color.Gray
        Me.FormatFrame.Name = "FormatFrame"
        Me.FormatFrame.Size = New System.Drawing.Size(80, 20)
        Me.FormatFrame.Text = "Format"
        Me.FramesPanel.Controls.Add(Me.FormatFrame)
        '
        'DateFrame
        '
        Me.DateFrame.ForeColor = System.Drawing.Color.Gray
        Me.DateFrame.Name = "DateFrame"
        Me.DateFrame.Size = New System.Drawing.Size(80, 20)
        Me.DateFrame.Text = "Date"
        Me.FramesPanel.Controls.Add(Me.DateFrame)
        '
        'ColorFrame
        '
        Me.ColorFrame.ForeColor = System.Drawing.Color.Gray
        Me.ColorFrame.Name = "ColorFrame"
        Me.ColorFrame.Size = New System.Drawing.Size(80, 20)
        Me.ColorFrame.Text = "Color"
        Me.FramesPanel.Controls.Add(Me.ColorFrame)
        '
        'InfoFrame
        '
        Me.InfoFrame.ForeColor = System.Drawing.Color.Gray
        Me.InfoFrame.Name = "InfoFrame"
        Me.InfoFrame.Size = New System.Drawing.Size(80, 20)
        Me.InfoFrame.Text = "Info"
        Me.FramesPanel.Controls.Add(Me.InfoFrame)
        '
        'RadButton7
        '
        Me.RadButton7.AutoSize = True
        Me.RadButton7.Name = "RadButton7"
        Me.RadButton7.Text = "RadButton7"
        Me.FramesPanel.Controls.Add(Me.RadButton7)
        'SaveCopyMenuItem
        '
        Me.SaveCopyMenuItem.Name = "SaveCopyMenuItem"
        Me.SaveCopyMenuItem.Text = "Save a &Copy..."
        Me.itmFile.DropDownItems.Insert(Me.itmFile.DropDownItems.IndexOf(Me.itmSaveAs) + 1, Me.SaveCopyMenuItem)
        '
        'DateTimeShortMenuItem
        '
        Me.DateTimeShortMenuItem.Name = "DateTimeShortMenuItem"
        Me.DateTimeShortMenuItem.Text = "Short Date and Time"
        Me.itmRow.DropDownItems.Insert(Me.itmRow.DropDownItems.IndexOf(Me.InsertDateMenuItem) + 1, Me.DateTimeShortMenuItem)
        '
        'DateTimeShortReverseMenuItem
        '
        Me.DateTimeShortReverseMenuItem.Name = "DateTimeShortReverseMenuItem"
        Me.DateTimeShortReverseMenuItem.Text = "Short Date and Time Reversed"
        Me.itmRow.DropDownItems.Insert(Me.itmRow.DropDownItems.IndexOf(Me.DateTimeShortMenuItem) + 1, Me.DateTimeShortReverseMenuItem)
        '
        'DateTimeNormalMenuItem
        '
        Me.DateTimeNormalMenuItem.Name = "DateTimeNormalMenuItem"
        Me.DateTimeNormalMenuItem.Text = "Normal Date and Time"
        Me.itmRow.DropDownItems.Insert(Me.itmRow.DropDownItems.IndexOf(Me.DateTimeShortReverseMenuItem) + 1, Me.DateTimeNormalMenuItem)
        '
        'TransparentToolStripMenuItem
        '
        Me.TransparentToolStripMenuItem.CheckOnClick = True
        Me.TransparentToolStripMenuItem.Name = "TransparentToolStripMenuItem"
        Me.TransparentToolStripMenuItem.Text = "&Transparent"
        Me.menuSearch.DropDownItems.Add(Me.TransparentToolStripMenuItem)
        '
        'ToolStripPanel1
        '
        Me.ToolStripPanel1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPanel1.Name = "ToolStripPanel1"
        Me.ToolStripPanel1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel1.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel1.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStripPanel2
        '
        Me.ToolStripPanel2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPanel2.Name = "ToolStripPanel2"
        Me.ToolStripPanel2.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel2.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel2.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStripVert
        '
        Me.ToolStripVert.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripVert.Name = "ToolStripVert"
        Me.ToolStripVert.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripVert.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripVert.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStripPanel4
        '
        Me.ToolStripPanel4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripPanel4.Name = "ToolStripPanel4"
        Me.ToolStripPanel4.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.ToolStripPanel4.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ToolStripPanel4.Size = New System.Drawing.Size(0, 0)
        '
        'ToolStripContentPanel1
        '
        Me.ToolStripContentPanel1.Size = New System.Drawing.Size(8, 0)
        '
        'Notepad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(497, 377)
        Me.Controls.Add(Me.DisplayTabControl)
        Me.Controls.Add(Me.VerticalRuler)
        Me.Controls.Add(Me.FramesPanel)
        Me.Controls.Add(Me.RulerControl)
        Me.Controls.Add(Me.statusStripTopPanel)
        Me.Controls.Add(Me.ToolbarDocumentsVertical)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.frmNotepadMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.frmNotepadMenu
        Me.MinimumSize = New System.Drawing.Size(268, 286)
        Me.Name = "Notepad"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tordalor : DocuTool"
        Me.frmNotepadMenu.ResumeLayout(False)
        Me.frmNotepadMenu.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.mnuSchemaMenu.ResumeLayout(False)
        Me.ToolbarDocumentsVertical.ResumeLayout(False)
        Me.ToolbarDocumentsVertical.PerformLayout()
        Me.statusStripTopPanel.ResumeLayout(False)
        Me.statusStripTopPanel.PerformLayout()
        Me.cmnuFavorites.ResumeLayout(False)
        Me.cmnuPreviewText.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents frmNotepadMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents itmFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOpenInNewTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOpenFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOpenFolderInNewTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOpenFirstFileInFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSetViewToEncoding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowUseAutoDetect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFileLoadUnicodeAsUTF16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFileLoadAnsieAsUTF16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSaveAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCloseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCloseOtherTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmReopenLastFileClosed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCurrentFileInformation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmGoTo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmMergeFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmShowPageDetailsDialog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFileEncoding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowUseUTF8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowUseUTF16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowUseUTF32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowUseANSI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmClearAllBookmarks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmToggleCurrentBookmark As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmClearAllFormatting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmConvert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmDose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmPercentage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmConvertMore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCutAndAppend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectedTextEncoding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmUnescapeUnicodeInSelectedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmEscapeUnicodeInSelectedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmEncodeHTMLTags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatSelectedTextAsParagraph As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolsmenuCaseChange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCurrentSentenceLower As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCurrentSentenceCamlCase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectionLowerCase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectionCamlCase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectionTitleCase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectionUpperCase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmPadToSamePosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmReverseSelectedLines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSelectedTextMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmIndentSelectedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOutdentSelectedText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFoldSelectedLines As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmExpandCurrentLine As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmRowStripWhiteSpace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFindNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmGoToSymbol As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmGoToNextBookmark As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmGoToPreviousBookmark As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmShowGoToRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFindNextSelected As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmShowGoToColumn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmViewSpaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmViewTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmShowURLFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCautionAboutExecutableFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmRegionCollapseAllRegions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowAutomaticallyIndent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortrules As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortCaseSensetive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmUseLanguageRules As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSortitemsAscending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortitemsDescending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSortBy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortitemsNumerically As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortitemsNumericallyandDescending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmUseASCIIcode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortARowAlgorithm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortAlgorithmDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSortAlgorithm1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortAlgorithm2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortAlgorithm3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortAlgorithm4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortAlgorithm5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortARow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortRowDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSortRow1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortRow2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortRow3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortRow4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortRow5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSortPopulateCollection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmReplaceSortedItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFindandReplace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSearchInFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFindReferencedFiles As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFindNextWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFindPreviousWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSpellingCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCheckSpelling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSpellingLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCustomizeCurrentLanguageDictionary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmWordWrap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmWordCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmNumbering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmStartNumbering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmStopNumbering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmResetNumbering As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmToolbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmViewToolbarIcons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmToolbarsViewToolbarText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmToolbarsTextFormatting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmToolbarsRearrangeToolbars As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmToolbarsThemes As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmRowShowLineNumbers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowAlignToGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmVerticalRuler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator39 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmDefaultFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFont As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowShowTabsSpaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmHorizontalRuler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowFormatJustified As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowInserttab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator40 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmLineInsertSpaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmLineConvertTabsToSpaces As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmLineConvertSpacesToTabs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator41 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmRowAutomaticIndentationSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmLineTabSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowTrimWhiteSpace As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItmRowExtraSpein As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowAddLineSpacing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRowRemoveLineSpacing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmMenuText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmMenuTextTextEditing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmGroupUnsortedItems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSortGroups As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator42 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolsmenuSortAsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolsmenuSortDesc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator43 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmDecodeHTMLtags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmTextfontsize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmSpelling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmDefaultFontSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSetFontSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator45 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuTools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmIncreaseFontSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmDecreaseFontSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator46 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFormatItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFormatItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFormatItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmFormatItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSaveStatusOnClose As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents statusRow As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusCol As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusSchemaLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusSchema As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusEncodingLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusEncoding As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusCulture As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusItems As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusPluginLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusReadOnly As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusOverwriteMode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents TimerGoToPrevious As System.Windows.Forms.Timer
    Friend WithEvents mnuSchemaMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmOpenFileContaingCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpenFolderContainingCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmCutToSchema As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmDeleteSchemaCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator67 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmRemoveSchemafromToolbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSchemaAddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator68 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmFavoritesToMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSchemaItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSchemaItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSchemaItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmSchemaItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmStayOnTop As System.Windows.Forms.Timer
    Friend WithEvents ToolbarDocumentsVertical As System.Windows.Forms.ToolStrip
    Friend WithEvents toolsSchemaCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents toolsFontCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents toolsbuttonSaveSchema As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolsbuttonNewSchema As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolsbuttonAddFavoritToTab As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolsbuttonOpenFavorite As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator77 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolsbuttonRichText As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolsbuttonNotePad As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolsbuttonBulletRichText As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnCodeCompletion As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolBtnFormatHTMLWithHTMLTidy As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbarbuttonSystemEditor As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbarbuttonExtra As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator73 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolsbuttonFind As System.Windows.Forms.ToolStripButton
    Friend WithEvents statusStripTopPanel As System.Windows.Forms.ToolStrip
    Friend WithEvents tbtnCalculatorHolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnRowCollapseRegions As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnCollapseRowSection As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToggleFoldOnRow As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnExpandRow As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnExpandRowSection As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnRowExpandAllRegions As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnToolbar11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar12 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator53 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnToolbar15 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator54 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnToolbar18 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar19 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator55 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnToolbar21 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar22 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbtnToolbar23 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator56 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbtnToolbar25 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmnuFavorites As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmDeleteFavorite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmRenameFavourite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOpenFavorite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmOpenFavoriteInNewTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuPreviewText As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmRichtextTextEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmNotepadTextedit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmPreviewTextItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator57 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmPreviewTextItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents itmPreviewTextItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents StatusStriptimerLoadDelay As System.Windows.Forms.Timer
    Friend WithEvents ToolTipSchemaReplacements As System.Windows.Forms.ToolTip
    Friend WithEvents RulerControl As Lyquidity.UtilityLibrary.Controls.RulerControl
    Friend WithEvents NotifyIconTaskBarIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents SpellChecker As NetSpell.SpellChecker.Spelling
    Friend WithEvents DictionaryHunspell As NetSpell.SpellChecker.Dictionary.WordDictionary
    Friend WithEvents NotepadOpenFileNonText As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NotepadOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DisplayTabControl As System.Windows.Forms.TabControl
    Friend WithEvents ToolStripPanel1 As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ToolStripPanel2 As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ToolStripVert As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ToolStripPanel4 As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ToolStripContentPanel1 As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents menuLanguage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RTFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TXTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UniTXTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadOnlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DragDropEditingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulletsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndentOption1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndentOption2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndentOption3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndentOption4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndentOption5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndentOption6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProtectTxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewFileButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UndoToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents FindToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents WordCountToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents GoLineToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents ProtectedTxtToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents StreakoutToolstrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignLeftButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignCenterButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignRightButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SuperToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents SubToolStrip As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnicodeCharToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SymbolCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NumberCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MinimizeToTrayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaxLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EncroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableSoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConsoleMessageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangelogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondLicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents creatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dateCreatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents copyrightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TradeMarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents microsoftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents versionMicrosoftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents licenseTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents litiationTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents extenisionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legalNoticeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents licenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents privacyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents legalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents visualeVikonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents newFileTemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents debugTextBox As System.Windows.Forms.TextBox
    Friend WithEvents debugCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents batchModeTermsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cleanUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents languagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents iGLangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dLangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cLangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents languagesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents webDeveloperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents basicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents domToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents adaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents polyFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents oBJToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mD2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sTLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents machTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents messageQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents systemCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cSVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents encoingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ePubToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dOCXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents rELAXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pSTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents keepSMCAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stringTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents viewBufferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents viewListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem31 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem32 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem33 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem34 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem35 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem49 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem51 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem52 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem53 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem54 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem55 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem56 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem57 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem58 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem59 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem63 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem64 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem65 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem66 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem67 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem68 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem69 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem70 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem71 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem72 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem73 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem74 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem76 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem77 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem78 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem79 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem80 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem81 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem82 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem83 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem84 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem85 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem86 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem87 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem88 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem89 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem90 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem91 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem92 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem93 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem94 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem95 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem96 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem97 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem98 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem99 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem103 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem104 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem105 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem106 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem107 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem108 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem109 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem110 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem111 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem112 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem113 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem114 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem115 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem116 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem117 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem118 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem119 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem120 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem121 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem122 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem123 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem124 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem125 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem126 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem127 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem130 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem131 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem132 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem133 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem134 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem135 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem136 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem137 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem138 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem139 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem140 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem141 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem142 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem143 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem144 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem145 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem146 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents localizedItem147 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveEmptyLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToStartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToMiddleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoToEndToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetectUrlsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcceptsTabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableAutoWordSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSelectionMarginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivatedToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeactivateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulletIndentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThreeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboveButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TimeDateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertDateTimeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertTodayMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertTimeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertDateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewLineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertImageMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoWrapOption1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoWrapOption2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CharCountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineCountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlwaysOnTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighlightColorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignLeftMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignCenterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlignRightMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageEditorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordWrapButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlwaysOnTopButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextColorButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FontButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThanksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaximizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateCorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseOtherTabsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestSaveOutPutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportPDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TryFinallySaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncludeBASEYToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompressOutPutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GZipToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Ftp32CompressToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncludeBASEYToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GZipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HexaFactorial64FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileLoadTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetUpAJsonMessageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BinaryOption1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BinaryOption2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveURLsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransformToUppermostToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toUpperMost_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolDeSApply As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolSntnceCase As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolAltrnCase As System.Windows.Forms.ToolStripButton
    Friend WithEvents toUpper As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShowWindowListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReturnToNewDocumentViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertDateLabelsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultColoursMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileManagerMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileDeleterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Open7ZipGuiMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandPromptMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewEventsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabDraftsHelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpAndContactMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeekdayLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DateLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents YearLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents DuplicateLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectLineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyFindText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyReplaceText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepasteText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowRulersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerticalNumbersOfLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RulerPreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabsAppearanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpertSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WordPress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyTabTitleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenHelpProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenWebLink As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultSpellOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextDictionaryOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NetSpellOption As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpellCheckAsYouTypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpellCheckWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IgnoreUppercaseWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuggestWordsinMainDictionariesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllowMixedCaseWordsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuggestPhoneticallyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IgnoreWordsWithDigitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IgnoreHtmlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents iOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents iLargerFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents iSmallerFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents iString As System.Windows.Forms.ToolStripButton
    Friend WithEvents iColor As System.Windows.Forms.ToolStripButton
    Friend WithEvents iQuoteImagesIcon As System.Windows.Forms.ToolStripButton
    Friend WithEvents iNumber As System.Windows.Forms.ToolStripButton
    Friend WithEvents iSpecialCharacter As System.Windows.Forms.ToolStripButton
    Friend WithEvents VerticalRuler As Lyquidity.UtilityLibrary.Controls.RulerControl
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReplaceAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PagePreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveSettingsOnCloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinesCountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadWriteTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionBackColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpeakSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpellCheckSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslateSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HyperLinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LowerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleCaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LineasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParagraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SentenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LetterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CharacterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectionTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FramesPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents QuickAccessFrame As System.Windows.Forms.GroupBox
    Friend WithEvents AccessibilityFrame As System.Windows.Forms.GroupBox
    Friend WithEvents TextFrame As System.Windows.Forms.GroupBox
    Friend WithEvents FormatFrame As System.Windows.Forms.GroupBox
    Friend WithEvents DateFrame As System.Windows.Forms.GroupBox
    Friend WithEvents ColorFrame As System.Windows.Forms.GroupBox
    Friend WithEvents InfoFrame As System.Windows.Forms.GroupBox
    Friend WithEvents RadButton7 As System.Windows.Forms.Button
    Friend WithEvents SaveCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimeShortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimeShortReverseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimeNormalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private Const menuItemWidth As Integer = 250
    Private Const menuSeparatorWidth As Integer = 187
End Class
