' Presents a drop-down list of named colors, each drawn as a filled swatch beside its name. The
' colors live in mColorList. Every add, remove or option change edits that list and then calls
' ReloadItems, which sorts the list in place by hue or by name and copies it into the base Items.
' The constructor must call InitializeControl before LoadColors, because LoadColors uses the list
' created there. OnDrawItem reads each color back from Items by index, which works because the
' control is fixed to owner-draw mode at construction.
Imports System.ComponentModel

''' <summary>
''' DebuggerStepThrough makes the debugger step over this class's members rather than into them.
''' </summary>
<ToolboxItem(True), ToolboxBitmap(GetType(ColorComboBox), "ColorComboBox.bmp"), DebuggerStepThrough()> _
Public Class ColorComboBox
    Inherits System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Every adding path checks Contains first, so the list holds no duplicates. ReloadItems
    ''' rewrites its order each time it runs.
    ''' </summary>
    Private mColorList As List(Of Color)
    Private mSortAlpha As Boolean
    ''' <summary>
    ''' LoadColors reads these two flags as filters. Their setters change the list one step at a
    ''' time instead of reloading every known color.
    ''' </summary>
    Private mIncludeTrans As Boolean
    Private mIncludeSys As Boolean

    Private mMinimumSize As Size

    Public Sub New()
        ' LoadColors clears and fills mColorList, so the list must already exist when it runs.
        Me.InitializeControl()
        Me.LoadColors()
    End Sub

    <Category("Colors"), DefaultValue(False), Description("Sort the colors in the DropDown alphabetically")> _
    Public Property SortAlphabetically() As Boolean
        Get
            Return Me.mSortAlpha
        End Get
        Set(ByVal value As Boolean)
            ' The list is re-sorted and the items rebuilt only when the value actually changes.
            If Not mSortAlpha = value Then
                Me.mSortAlpha = value

                ' Reload
                Me.ReloadItems()
            End If
        End Set
    End Property

    <Category("Colors"), DefaultValue(False), Description("Include the transparent color in the DropDown")> _
    Public Property IncludeTransparent() As Boolean
        Get
            Return Me.mIncludeTrans
        End Get
        Set(ByVal value As Boolean)
            If Not Me.mIncludeTrans = value Then
                Me.mIncludeTrans = value

                ' Only the single Transparent entry is added or removed, so colors added through
                ' Add are kept. The list is reloaded only if it actually changed.
                If value Then
                    ' Add the Transparent color
                    If Not Me.mColorList.Contains(Color.Transparent) Then
                        Me.mColorList.Add(Color.Transparent)
                        ' Reload
                        Me.ReloadItems()
                    End If
                Else
                    ' Remove the Transparent color
                    If Me.mColorList.Contains(Color.Transparent) Then
                        Me.mColorList.Remove(Color.Transparent)
                        ' Reload
                        Me.ReloadItems()
                    End If
                End If
            End If
        End Set
    End Property

    <Category("Colors"), DefaultValue(False), Description("Include the system colors in the DropDown")> _
    Public Property IncludeSystemColors() As Boolean
        Get
            Return Me.mIncludeSys
        End Get
        Set(ByVal value As Boolean)
            If Not Me.mIncludeSys = value Then
                Me.mIncludeSys = value

                ' The system colors are merged into, or stripped from, the current list rather
                ' than the list being rebuilt, so other entries stay.
                If value Then
                    Me.AddSystemColors()
                Else
                    Me.RemoveSystemColors()
                End If
            End If
        End Set
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DefaultValue(False)> _
    Public Shadows ReadOnly Property Sorted() As Boolean
        Get
            ' ReloadItems does the ordering itself, so base sorting is reported as off. Shadows
            ' hides the base setter only when the control is used through a ColorComboBox
            ' reference.
            Return False
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DefaultValue(DrawMode.OwnerDrawFixed)> _
    Public Shadows ReadOnly Property DrawMode() As DrawMode
        Get
            ' OnDrawItem is called only in owner-draw mode, so the value is fixed here and set on
            ' the base in InitializeControl.
            Return System.Windows.Forms.DrawMode.OwnerDrawFixed
        End Get
    End Property

    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DefaultValue(ComboBoxStyle.DropDownList)> _
    Public Shadows ReadOnly Property DropDownStyle() As ComboBoxStyle
        Get
            Return System.Windows.Forms.ComboBoxStyle.DropDownList
        End Get
    End Property
    <Browsable(False), EditorBrowsable(EditorBrowsableState.Never), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DefaultValue("60, 21")> _
    Public Shadows ReadOnly Property MinimumSize() As Size
        Get
            Return Me.mMinimumSize
        End Get
    End Property

    <Description("Add a color to the DropDown")> _
    Public Shadows Sub Add(ByVal Item As Color)
        If Not Me.mColorList.Contains(Item) Then
            Me.mColorList.Add(Item)
            Me.ReloadItems()
        End If
    End Sub

    <Description("Add an array of colors to the DropDown")> _
    Public Shadows Sub AddRange(ByVal Items As Color())
        ' Contains also sees items added earlier in this loop, so a color repeated in the array is
        ' added once. ReloadItems runs once at the end, even when nothing was added.
        For Each item As Color In Items
            If Not Me.mColorList.Contains(item) Then
                Me.mColorList.Add(item)
            End If
        Next

        Me.ReloadItems()
    End Sub

    <Description("Removes a color from the DropDown")> _
    Public Shadows Sub Remove(ByVal Item As Color)
        If Me.mColorList.Contains(Item) Then
            Me.mColorList.Remove(Item)
            Me.ReloadItems()
        End If
    End Sub

    Public Shadows Sub RemoveRange(ByVal Items As Color())
        ' Colors not in the list are skipped silently, and the list is reloaded once after the
        ' loop.
        For Each item As Color In Items
            If Me.mColorList.Contains(item) Then
                Me.mColorList.Remove(item)
            End If
        Next

        Me.ReloadItems()
    End Sub

    Private Sub InitializeControl()
        MyBase.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        MyBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        MyBase.Sorted = False
        MyBase.MinimumSize = Me.mMinimumSize
        Me.mColorList = New List(Of Color)()
    End Sub

    Private Sub LoadColors()
        If Not Me.DesignMode Then
            Me.mColorList.Clear()

            ' Color.FromName on each KnownColor name gives that known color. With both flags
            ' False, as in the constructor, Red and White are added, while Transparent and system
            ' colors such as Window are skipped.
            For Each knownColorName As String In [Enum].GetNames(GetType(KnownColor))
                Dim c As Color = Color.FromName(knownColorName)

                If Me.mIncludeSys Then
                    If Me.mIncludeTrans Then
                        If Not Me.mColorList.Contains(c) Then
                            Me.mColorList.Add(c)
                        End If
                    Else
                        If Not (c = Color.Transparent) AndAlso Not Me.mColorList.Contains(c) Then
                            Me.mColorList.Add(c)
                        End If
                    End If
                Else
                    If Me.mIncludeTrans Then
                        If Not c.IsSystemColor AndAlso Not Me.mColorList.Contains(c) Then
                            Me.mColorList.Add(c)
                        End If
                    Else
                        If Not c.IsSystemColor AndAlso Not (c = Color.Transparent) AndAlso Not Me.mColorList.Contains(c) Then
                            Me.mColorList.Add(c)
                        End If
                    End If
                End If
            Next

            Me.ReloadItems()
        End If
    End Sub

    Private Sub ReloadItems()
        ' The items are cleared before the DesignMode check, so in design mode the drop-down stays
        ' empty.
        Items.Clear()
        If Not Me.DesignMode Then
            If Not Me.mSortAlpha Then
                ' Sorting changes mColorList itself, so later edits start from the sorted order.
                Me.mColorList.Sort(AddressOf Me.CompareByHue)
            Else
                Me.mColorList.Sort(AddressOf Me.CompareByName)
            End If

            MyBase.Items.Clear()

            For i As Integer = 0 To Me.mColorList.Count - 1
                MyBase.Items.Add(Me.mColorList(i))
            Next
        End If
    End Sub

    Private Sub AddSystemColors()
        If Not Me.DesignMode Then
            For Each knownColorName As String In [Enum].GetNames(GetType(KnownColor))
                Dim c As Color = Color.FromName(knownColorName)

                If c.IsSystemColor AndAlso Not Me.mColorList.Contains(c) Then
                    Me.mColorList.Add(c)
                End If
            Next

            Me.ReloadItems()
        End If
    End Sub

    Private Sub RemoveSystemColors()
        If Not Me.DesignMode Then
            ' Walking from the end means RemoveAt never shifts an index that is still to be
            ' visited.
            For i As Integer = Me.mColorList.Count - 1 To 0 Step -1
                If Me.mColorList(i).IsSystemColor Then
                    Me.mColorList.RemoveAt(i)
                End If
            Next

            Me.ReloadItems()
        End If
    End Sub

    Protected Overrides Sub OnFontChanged(ByVal e As System.EventArgs)
        ' The font is held between 8 and 12 points, e.g. 14 pt becomes 12 pt. Setting Font raises
        ' this handler again, and the new size falls in range, so the recursion stops. The base
        ' handler runs once, for the font in range.
        Select Case True
            Case Me.Font.SizeInPoints > 12
                Me.Font = New Font(Me.Font.FontFamily, 12, Me.Font.Style)
            Case Me.Font.SizeInPoints < 8
                Me.Font = New Font(Me.Font.FontFamily, 8, Me.Font.Style)
            Case Else
                MyBase.OnFontChanged(e)
        End Select
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.DrawBackground()
        e.DrawFocusRectangle()

        If e.Index >= 0 Then
            Dim drawColor As Color = CType(Items(e.Index), Color)
            ' For an item 15 pixels high, the swatch starts at x=5, y=Top+2 and is 12 wide and 10
            ' high.
            Dim swatch As New Rectangle(5, e.Bounds.Top + 2, e.Bounds.Height - 3, e.Bounds.Height - 5)
            ' Selected rows are drawn with white text so the name stays readable on the selection
            ' highlight.
            Dim foreBrush As Brush = If((e.State And DrawItemState.Selected) = DrawItemState.Selected, Brushes.White, Brushes.Black)

            ' The pen and brush are made from the item's color and disposed after the swatch is
            ' drawn. The shared black pen below needs no disposal.
            Using p As New Pen(drawColor), b As New SolidBrush(drawColor)
                e.Graphics.DrawRectangle(p, swatch)
                e.Graphics.FillRectangle(b, swatch)
            End Using

            ' Inflating by one pixel on each side frames the swatch with a black border 14 by 12
            ' in the example above, so light colors stay visible.
            swatch.Inflate(1, 1)
            e.Graphics.DrawRectangle(Pens.Black, swatch)
            ' The text starts just past the swatch at x = Height + 5, which is 20 in the example.
            ' It is centred vertically with integer division, so (15 - 13) \ 2 gives Top+1.
            e.Graphics.DrawString(drawColor.Name, Font, foreBrush, e.Bounds.Height + 5, ((e.Bounds.Height - Font.Height) \ 2) + e.Bounds.Top)
        End If
    End Sub

    Private Function CompareByHue(ByVal c1 As Color, ByVal c2 As Color) As Integer
        Dim result As Integer

        ' Hue decides first, then saturation, then brightness. Red (hue 0, saturation 1) sorts
        ' after White (hue 0, saturation 0), and Black comes before White because they differ only
        ' in brightness, 0 against 1.
        Dim hue As Integer = c1.GetHue().CompareTo(c2.GetHue())
        Dim saturation As Integer = c1.GetSaturation().CompareTo(c2.GetSaturation())
        Dim brightness As Integer = c1.GetBrightness().CompareTo(c2.GetBrightness())

        If hue <> 0 Then
            result = hue
        ElseIf saturation <> 0 Then
            result = saturation
        ElseIf brightness <> 0 Then
            result = brightness
        Else
            result = 0
        End If

        Return result
    End Function

    Private Function CompareByName(ByVal c1 As Color, ByVal c2 As Color) As Integer
        ' Compares the color names as strings, so AliceBlue comes before Black.
        Return c1.Name.CompareTo(c2.Name)
    End Function
End Class
