Namespace BrariLio
Public Class MRUMenu
#Region "Fields"
    ''' <summary>
    ''' Most recent first: AddItem inserts at index 0.
    ''' </summary>
    Private mruList As New List(Of MruItem)
#Region "Window Form Components"
    Private menuTop As ToolStripMenuItem
#End Region

#Region "Properties"
    Private Shared m_Width As Integer
    Public Shared Property Width() As Integer     ' In chars
        Get
            ' Zero means unset and yields 35. The value is Shared, so it applies to every MRUMenu.
            If m_Width = 0 Then
                m_Width = 35
            End If
            Return m_Width
        End Get
        Set(ByVal value As Integer)
            m_Width = value
        End Set
    End Property

    Private m_FileName As String
    Property FileName() As String
        Get
            Dim s As String = m_FileName
            ' An empty or missing name falls back to a file in the application folder.
            If s Is Nothing Or s = "" Then s = IO.Path.Combine(My.Application.Info.DirectoryPath, MruStrings.GetString(1181))
            Return s
        End Get
        Set(ByVal value As String)
            m_FileName = value
        End Set
    End Property

    Private m_MaxItems As Integer
    Property MaxItems() As Integer
        Get
            ' Zero means unset and yields 10. Setting this rebuilds the menu at once.
            If m_MaxItems = 0 Then m_MaxItems = 10
            Return m_MaxItems
        End Get
        Set(ByVal value As Integer)
            m_MaxItems = value
            UpdateMenu()
        End Set
    End Property

    Private m_ShowClearRecent As Boolean = True
    Private m_ClearRecentTitle As String = MruStrings.GetString(1240)
    ''' <summary>
    ''' Setting this also replaces the menu title. If no title is passed, the literal default
    ''' overwrites the resource title.
    ''' </summary>
    Property ShowClearRecent(Optional ByVal title As String = "Clear Recent Items") As Boolean
        Get
            Return m_ShowClearRecent
        End Get
        Set(ByVal value As Boolean)
            m_ShowClearRecent = value
            m_ClearRecentTitle = title
        End Set
    End Property


    Private m_Validate As Boolean = True
    Property Validate() As Boolean
        Get
            Return m_Validate
        End Get
        Set(ByVal value As Boolean)
            m_Validate = value
        End Set
    End Property

    Private relative As Boolean = False
    Property StoreRelativePaths() As Boolean
        Get
            Return relative
        End Get
        Set(ByVal value As Boolean)
            relative = value
        End Set
    End Property

    Private _owner As Form
#End Region
#End Region

#Region "Constructors"
    Public Sub New(ByVal RecentMenu As ToolStripMenuItem, ByVal owner As Form)
        _owner = owner
        mruList.Clear()

        ' set the control that owns this property
        menuTop = RecentMenu
        ' When menus merge, this item replaces the matching item in the target menu.
        menuTop.MergeAction = MergeAction.Replace
        ' Must run after menuTop is assigned, since UpdateMenu rebuilds its drop-down.
        UpdateMenu() ' Add all the fixed stuff
    End Sub
#End Region ' Constructors

#Region "Methods"
    ' Adds a single item to the list.
    ' Manages details that the index should be
    ' unique.
    Public Sub AddItem(ByVal filePath As String)

        ' Re-adding a known path moves it to the front instead of duplicating it. The list itself
        ' is never trimmed; only the menu is limited to MaxItems.
        Dim index As Integer = indexOf(filePath)
        If index >= 0 Then
            mruList.RemoveAt(index)
        End If

        Dim item As MruItem
        item.FullPath = filePath
        mruList.Insert(0, item) ' add the new item to the front of the list

        UpdateMenu()
    End Sub

    Public Sub Load()
        ' A missing or unreadable file raises MruError instead of throwing, and leaves the list
        ' unchanged.
        If IO.File.Exists(FileName) Then
            Dim doc As New Xml.XmlDocument
            Try
                doc.Load(FileName)

                ' Entries are appended to whatever is already in the list. Load does not remove
                ' duplicates.
                For Each child As Xml.XmlNode In doc.GetElementsByTagName(MruStrings.GetString(1243)).Item(0).ChildNodes
                    Dim s As String = child.Attributes(MruStrings.GetString(1244)).Value

                    ' Relative paths must be made full.
                    If relative Then s = MakeRelative(s, False)

                    ' If the file exists
                    If exists(s) Then
                        Dim item As MruItem
                        item.FullPath = s
                        mruList.Add(item)
                    End If
                Next
                UpdateMenu()

            Catch ex As Exception

                Dim er As New MruException
                er.ErrorType = MruException.MruErrorType.FileWontOpen
                er.innerException = ex.Message
                er.message = MruStrings.GetString(1245)

                RaiseEvent MruError(er)
            End Try
        Else

            Dim er As New MruException
            er.ErrorType = MruException.MruErrorType.FileNotFound
            er.innerException = MruStrings.GetString(1247) & FileName
            er.message = MruStrings.GetString(1248)

            RaiseEvent MruError(er)
        End If

    End Sub


    Public Sub Clear()
        ' Show the user a message box
        Dim answer As MsgBoxResult = MsgBox(MruStrings.GetString(1249), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, MruStrings.GetString(1250))

        ' Delete all items
        If answer = MsgBoxResult.Yes Then
            ' Only the in-memory list is cleared. The stored file changes on the next Save.
            mruList.Clear()
            UpdateMenu()
        End If
    End Sub

    Public Sub Save()
        ' Nothing is written when the target folder does not exist; MruError reports
        ' NonExistantDir instead.
        If IO.Directory.Exists(IO.Path.GetDirectoryName(Me.FileName)) Then

            Dim doc As New System.Xml.XmlDocument
            doc.AppendChild(doc.CreateXmlDeclaration(MruStrings.GetString(1251), Nothing, Nothing))

            Dim XmlElem As Xml.XmlElement = doc.CreateElement(MruStrings.GetString(1252))

            For Each item As MruItem In mruList
                ' make a new element to hold the contents
                Dim el As Xml.XmlElement = doc.CreateElement(MruStrings.GetString(1253))

                ' make a new attribute to hold the name of the
                ' file as you need between sessions
                Dim att As Xml.XmlAttribute = doc.CreateAttribute(MruStrings.GetString(1254))

                ' assign it's value from our mru list
                Dim path As String = item.FullPath
                If relative Then path = MakeRelative(path, True)
                att.Value = path

                ' add it to the element
                el.Attributes.Append(att)

                ' add the element to the xmldocument
                XmlElem.AppendChild(el)

            Next

            ' add the finished file to the xmldoc
            doc.AppendChild(XmlElem)

            ' save it.
            Try
                doc.Save(Me.FileName)
            Catch ex As Exception
                Dim er As New MruException
                er.ErrorType = MruException.MruErrorType.NoSave
                er.innerException = ex.Message & MruStrings.GetString(1255) & ex.InnerException?.ToString
                er.message = MruStrings.GetString(1256)

                RaiseEvent MruError(er)
            End Try
        Else
            Dim er As New MruException
            er.ErrorType = MruException.MruErrorType.NonExistantDir
            er.innerException = MruStrings.GetString(1257) & IO.Path.GetDirectoryName(Me.FileName)
            er.message = MruStrings.GetString(1258)
            RaiseEvent MruError(er)
        End If
    End Sub

    Dim WithEvents _frm As New Form
    Dim WithEvents _listbox As New ListBox
    Dim _tip As New ToolTip
    Dim WithEvents _btnClear As New Button
    Dim WithEvents _btnOpen As New Button

    Public Sub showFullList()

        ' A new form and list box are made on each call. The buttons are reused: they are taken
        ' out of the form before it is released.
        _frm = New Form
        _listbox = New ListBox

        With _frm
            .Height = 300
            .FormBorderStyle = FormBorderStyle.FixedToolWindow
            .Text = MruStrings.GetString(1259)
            .StartPosition = FormStartPosition.CenterParent
            .Font = _owner.Font

            .ShowInTaskbar = False
            .ShowIcon = False
            .MinimumSize = New Point(300, 100)
            .MaximumSize = New Point(400, 200)
        End With

        With _listbox
            .IntegralHeight = False 'Will disalow a partial item showing at the bottom of the list
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            ' Leaves 40px under the list for the buttons.
            .Height = _frm.ClientSize.Height - 40
            .Width = _frm.Width - 8
            .BorderStyle = BorderStyle.None
            .Font = _owner.Font
            .BackColor = Color.White
            .ScrollAlwaysVisible = True
            .Margin = New Padding(5)
        End With
        _frm.Controls.Add(_listbox)

        _tip.ToolTipTitle = MruStrings.GetString(1260)
        _tip.UseAnimation = True
        _tip.UseFading = True

        With _btnClear
            ' I like to use resources and avoid magic strings when possible.
            .Text = MruStrings.GetString(1261)
            .Top = _listbox.Bottom + 10
            .Left = 10
            .Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        End With
        _frm.Controls.Add(_btnClear)

        With _btnOpen
            .Text = MruStrings.GetString(1262)
            .Top = _listbox.Bottom + 10
            .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        End With
        _frm.Controls.Add(_btnOpen)

        Dim mruData As New DataTable

        mruData.Columns.Add(MruStrings.GetString(1263))
        mruData.Columns.Add(MruStrings.GetString(1264))
        Dim widest As Integer = 0
        Dim g As Graphics = _frm.CreateGraphics

        For Each mi As MruItem In mruList
            Dim index As Integer = mruList.IndexOf(mi) + 1 ' it shouldn't be zero based.

            Dim s As String = index.ToString & MruStrings.GetString(1265) & mi.Name

            Dim size As Integer = CInt(g.MeasureString(s, _listbox.Font).Width)
            If size > widest Then
                widest = size
            End If

            Dim dr As DataRow = mruData.NewRow()
            dr(MruStrings.GetString(1266)) = s ' This should be the preview of the list
            dr(MruStrings.GetString(1267)) = mi.FullPath 'This should be the full path
            mruData.Rows.Add(dr)

        Next mi
        g.Dispose()

        _listbox.DataSource = mruData
        _listbox.DisplayMember = MruStrings.GetString(1268)
        _listbox.ValueMember = MruStrings.GetString(1269)

        ' The form is sized to the widest measured entry plus padding and 20px of slack. The Open
        ' button is placed only after this width is final.
        _frm.Width = widest + _frm.Padding.Left + _frm.Padding.Right + 20

        _btnOpen.Left = _frm.Width - _btnOpen.Width - 25

        ' The minimum is set so that it can be resized by the user limited by the size of the resized button below.
        ' Else it can get too small and you cannot easily get the form back to a good size.
        ' The computed size becomes the minimum, so the user can enlarge the window but not shrink
        ' it below the content.
        _frm.MinimumSize = New Size(_frm.Width, _frm.Height)

        _frm.ShowDialog(_owner)
        _frm.Controls.Remove(_btnClear)
        _frm.Controls.Remove(_btnOpen)
        _frm.Dispose()

    End Sub

#Region "Private Methods"
    ' Gives the position of a full path in the list, or -1.
    Private Function indexOf(ByVal filePath As String) As Integer
        indexOf = -1
        If mruList.Count = 0 Then Exit Function
        Dim i As Integer
        For i = 0 To mruList.Count - 1
            If mruList(i).FullPath = filePath Then Return i
        Next
    End Function

    ' Gets a path relative to the current app dir
    Private Function MakeRelative(ByVal s As String, Optional ByVal SaveState As Boolean = True) As String
        Dim r As String = ""
        Dim folder As String = My.Application.Info.DirectoryPath

        If SaveState Then
            ' Saving splits on "\" and returns the path unchanged when the first segment (the drive)
            ' differs from the application folder's. Loading resolves the stored text against the
            ' application folder, so "..\" segments are collapsed and a full path stays as it is.
            Dim pathParts() As String = s.Split(CChar("\"))
            Dim folderParts() As String = folder.Split(CChar("\"))
            ' if the first part is not the same then there is no real point in relativising it.
            If pathParts(0) <> folderParts(0) Then
                Return s
            End If

            ' This for next loop will determine how many directories
            ' are "parent" to both the application folder and the
            ' the item
            Dim i As Integer
            ' After this loop i is the first segment where the two paths differ, or one past the
            ' shorter length if all shared segments match. For example, folder C:\App\Bin and file
            ' C:\App\Docs\a.txt stop at i = 2, giving "..\Docs\a.txt".
            For i = 1 To Math.Min(pathParts.Length, folderParts.Length) - 1
                If pathParts(i) <> folderParts(i) Then Exit For
            Next

            ' if i=folderParts.Length then there is no need
            ' to put anything in front of the subsequent "..\" this
            ' means that we are dealing with a child directory of the
            ' current one.
            For t As Integer = 1 To folderParts.Length - i
                r &= "..\"
            Next
            ' then we join all the remaining parts together from the path
            r &= String.Join("\", pathParts, i, pathParts.Length - i)

        Else
            r = IO.Path.GetFullPath(IO.Path.Combine(folder, s))
        End If
        ' finally return it
        Return r
    End Function

    Private Function exists(ByVal filePath As String) As Boolean
        ' With validation off, every loaded path is kept whether or not the file exists.
        If Not m_Validate Then Return True
        Return IO.File.Exists(filePath)
    End Function

    Private Sub UpdateMenu()
        Dim item As MruItem = Nothing
        Dim mi As ToolStripMenuItem
        Dim recentNumber As Integer = 1 ' This is the numbering at the left when searching through the files loaded.

        menuTop.DropDownItems.Clear()

        For Each item In mruList
            mi = menuTop.DropDownItems.Add(recentNumber.ToString & MruStrings.GetString(1270) & item.Name, Nothing, AddressOf RecentItem_Click)

            ' Tag carries the full path that RecentItem_Click raises in mruItemClick.
            mi.Tag = item.FullPath
            mi.ToolTipText = item.FullPath
            mi.DisplayStyle = ToolStripItemDisplayStyle.Text

            ' Stops after MaxItems entries. The numbering in showFullList uses IndexOf, which
            ' matches by value, so it assumes no path appears twice.
            If recentNumber = MaxItems Then Exit For ' Got it!

            recentNumber += 1
        Next

        ' Top list has "more..." if there are more to view.
        If mruList.Count > MaxItems Then
            ' The full-list window is offered only when some entries are hidden.
            menuTop.DropDownItems.Add(MruStrings.GetString(1271), Nothing, AddressOf showFullList)

        End If
        ' Finally if there are any items then add a menu item to clear the list
        ' (only if set to show this item (default is true))
        If mruList.Count > 0 And m_ShowClearRecent Then
            menuTop.DropDownItems.Add(MruStrings.GetString(1272))
            mi = menuTop.DropDownItems.Add(m_ClearRecentTitle, Nothing, AddressOf Clear)
        End If

        ' The menu is disabled while the list is empty.
        menuTop.Enabled = mruList.Count <> 0

    End Sub

#End Region
#End Region


#Region "Event Handlers"
    Private Sub ClearList(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnClear.Click
        Clear()
    End Sub
    Private Sub OpenList(ByVal sender As Object, ByVal e As System.EventArgs) Handles _btnOpen.Click
        OpenSelectedItem()
    End Sub

    Private Sub OpenSelectedItem()
        ' The window is closed before the event is raised, so the handler runs without the dialog
        ' open. SelectedValue is the full path, because ValueMember selects that column.
        _frm.Hide()
        _frm.Close()
        RaiseEvent mruItemClick(_listbox.SelectedValue)
    End Sub

    Public Event mruItemClick(ByVal mruPath As String)

    Private Sub RecentItem_Click(ByVal sender As ToolStripMenuItem, ByVal ea As EventArgs)
        RaiseEvent mruItemClick(sender.Tag)
    End Sub

    Public Event MruError(ByVal ex As MruException)

#End Region

#Region "Keyboard"
    ' Gives the list box the ability to close with the Esc key.
    Private Sub _frm_keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _frm.KeyUp
        If e.KeyCode = Keys.Escape Then _frm.Close()
    End Sub

    Private Sub _listbox_keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _listbox.KeyUp
        If e.KeyCode = Keys.Escape Then _frm.Close()
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Enter Then
            OpenSelectedItem()
        End If
    End Sub
#End Region

#Region "Mouse"
    Private Sub _listbox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _listbox.SelectedIndexChanged
        Dim path As String = _listbox.SelectedValue.ToString
        Select Case path
            Case MruStrings.GetString(1273)
                Return
            Case Else
                ' Shows the full path just below the window for 2 seconds.
                _tip.Show(path, _frm, 0, _frm.Height, 2000)
        End Select

    End Sub

    Private Sub _listbox_dblclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles _listbox.DoubleClick
        _frm.Hide()
        _frm.Close()
        RaiseEvent mruItemClick(_listbox.SelectedValue)
    End Sub
#End Region

    Private Structure MruItem
        Private _fullPath As String
        Public Property FullPath() As String
            Get
                Return _fullPath
            End Get
            Set(ByVal value As String)
                _fullPath = value
            End Set
        End Property

        Public ReadOnly Property Name() As String
            Get
                ' Shortened display name. With Width 35, tailLength is 31, so a path longer than 31 chars
                ' shows its first 3 chars, the separator, then its last 31 chars.
                Dim headLength As Integer = 3
                Dim tailLength As Integer = MRUMenu.Width - headLength - 1
                Dim s As String = FullPath
                If FullPath.Length - tailLength > 0 Then
                    s = FullPath.Substring(0, headLength) & MruStrings.GetString(1274) & FullPath.Substring(FullPath.Length - tailLength)
                End If
                Return s
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' This is a plain structure, not an Exception. It is never thrown and reaches callers only
    ''' through the MruError event.
    ''' </summary>
    Public Structure MruException

        Public Enum MruErrorType
            ''' <summary>
            ''' Numbering starts at 1, so a default value of 0 means no error type was set.
            ''' </summary>
            FileNotFound = 1
            FileWontOpen = 2
            NoSave = 3
            NonExistantDir = 4
        End Enum

        Private _errorType As MruErrorType
        Public Property ErrorType() As MruErrorType
            Get
                Return _errorType
            End Get
            Set(ByVal value As MruErrorType)
                _errorType = value
            End Set
        End Property

        Public innerException As String
        Public message As String
    End Structure

End Class
End Namespace
