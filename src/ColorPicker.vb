''' <summary>
''' A drop-down list of named colors, each drawn as a small color swatch followed by its name. Both
''' Add methods rebuild the list the same way: gather every KnownColor, sort them with _ColorSorter,
''' and add a ColorInfo for each one that is neither a system color nor Transparent. The DrawItem
''' handler hooked up in the constructor casts every item to ColorInfo, so only ColorInfo items may
''' be added. The shadowed Selected properties read and set the selection by item, by display text
''' or by Color, using a linear search.
''' </summary>
Public Class ColorPicker
    Inherits ComboBox
    Public Sub New()
        ' DropDownList stops the user from typing free text, so the selection is always one of the
        ' items.
        DropDownStyle = Windows.Forms.ComboBoxStyle.DropDownList
        ' OwnerDrawFixed makes the control raise DrawItem for each item at one fixed height
        ' instead of drawing the item text itself.
        DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        AddHandler DrawItem, AddressOf OnDrawItm
    End Sub
    ' PUBLIC METHODS 
    Public Sub AddDigitColors()
        ' Clearing first means repeated calls replace the list instead of adding duplicates.
        Me.Items.Clear()

        Dim colorList As New List(Of Color)()
        ' GetValues also yields system colors such as Control, and those are filtered out after
        ' sorting.
        For Each curKnownColor As KnownColor In [Enum].GetValues(GetType(KnownColor))
            colorList.Add(Color.FromKnownColor(curKnownColor))
        Next

        Dim cs As New _ColorSorter()
        colorList.Sort(cs)
        For Each curColor As Color In colorList
            ' Only non-system colors other than Transparent are kept, so each entry has a visible
            ' swatch and a plain color name.
            If (Not curColor.IsSystemColor) And curColor <> Color.Transparent Then
                Me.Items.Add(New ColorInfo(curColor.Name, curColor))
            End If
        Next
    End Sub
    Public Sub AddBGColors()
        Me.Items.Clear()

        Dim colorList As New List(Of Color)()
        For Each curKnownColor As KnownColor In [Enum].GetValues(GetType(KnownColor))
            colorList.Add(Color.FromKnownColor(curKnownColor))
        Next

        Dim cs As New _ColorSorter()
        colorList.Sort(cs)
        For Each curColor As Color In colorList
            If (Not curColor.IsSystemColor) And curColor <> Color.Transparent Then
                Me.Items.Add(New ColorInfo(curColor.Name, curColor))
            End If
        Next

    End Sub
    ' EVENTS 
    Protected Sub OnDrawItm(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        ' Index is -1 when the control draws its box with no item selected, so nothing is drawn in
        ' that case.
        If e.Index >= 0 Then
            Dim colorInfoItem As ColorInfo = DirectCast(Me.Items(e.Index), ColorInfo)

            e.DrawBackground()

            ' The swatch sits 2 pixels in from the item's corner and is 18 wide; for an item
            ' height of 16 it becomes 18 by 11.
            Dim rc As New Rectangle()
            rc.X = e.Bounds.X + 2
            rc.Y = e.Bounds.Y + 2
            rc.Width = 18
            rc.Height = e.Bounds.Height - 5

            'using a brush is more efficient than drawing lines
            Dim cBack As New SolidBrush(colorInfoItem.Color)
            e.Graphics.FillRectangle(cBack, rc)
            ' Only this brush is disposed because it was created here, while the SystemPens and
            ' SystemBrushes objects are shared.
            cBack.Dispose()

            'just to draw a black frame around the color
            e.Graphics.DrawRectangle(SystemPens.WindowText, rc)

            Dim cText As Brush

            ' The And leaves a nonzero value only when the Selected flag is set, and that value
            ' converts to True.
            If (e.State And DrawItemState.Selected) Then
                cText = SystemBrushes.HighlightText
            Else
                cText = SystemBrushes.WindowText
            End If

            ' The text starts 2 pixels right of the swatch and is centred vertically; for a height
            ' of 16 and a font height of 13 it is drawn 1.5 pixels below the item's top.
            e.Graphics.DrawString(colorInfoItem.Text, Me.Font, cText, rc.X + rc.Width + 2, e.Bounds.Y + (e.Bounds.Height - Me.Font.Height) / 2)

            If (e.State And DrawItemState.NoFocusRect) = 0 Then
                e.DrawFocusRectangle()
            End If
        End If
    End Sub
    ' PROPERTIES 

    Public Shadows Property SelectedItem() As ColorInfo
        Get
            ' Returns Nothing when nothing is selected.
            Return DirectCast(MyBase.SelectedItem, ColorInfo)
        End Get
        Set(ByVal value As ColorInfo)
            MyBase.SelectedItem = value
        End Set
    End Property

    Public Shadows Property SelectedText() As String
        Get
            If SelectedIndex >= 0 Then
                Return SelectedItem.Text
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            ' The first item whose text matches wins, and if none matches the selection stays
            ' unchanged.
            For i As Integer = 0 To Me.Items.Count - 1 Step 1
                If DirectCast(Me.Items(i), ColorInfo).Text = value Then
                    SelectedIndex = i

                    Exit For
                End If
            Next
        End Set
    End Property
    Public Shadows Property SelectedValue() As Color
        Get
            If SelectedIndex >= 0 Then
                Return SelectedItem.Color
            Else
                ' White is returned as the fallback when no item is selected.
                Return Color.White
            End If
        End Get
        Set(ByVal value As Color)
            For i As Integer = 0 To Me.Items.Count - 1 Step 1
                ' Color equality also compares the known-color identity, so a color built with
                ' FromArgb does not match the named color that has the same ARGB value.
                If DirectCast(Me.Items(i), ColorInfo).Color = value Then
                    SelectedIndex = i

                    Exit For
                End If
            Next
        End Set
    End Property

    ' NESTED CLASSES 

    Public Class ColorInfo
        Private m_Text As String
        Private m_Color As Color

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                m_Text = value
            End Set
        End Property
        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                m_Color = value
            End Set
        End Property

        Public Sub New(ByVal itemText As String, ByVal itemColor As Color)
            Me.Text = itemText
            Me.Color = itemColor
        End Sub

    End Class
End Class
''' <summary>
''' Sorts colors by ascending hue, then saturation, then brightness, and returns 0 only when all
''' three are equal. Grays have hue 0 and saturation 0, while Red has hue 0 and saturation 1. The
''' grays therefore come before Red, ordered from dark to light.
''' </summary>
Friend Class _ColorSorter
    Implements IComparer(Of Color)
    Function Compare(ByVal x As Color, ByVal y As Color) As Integer Implements IComparer(Of Color).Compare
        Dim s1 As Single = x.GetSaturation()
        Dim s2 As Single = y.GetSaturation()

        Dim h1 As Single = x.GetHue()
        Dim h2 As Single = y.GetHue()

        Dim br1 As Single = x.GetBrightness()
        Dim br2 As Single = y.GetBrightness()

        If h1 < h2 Then
            Return -1
        Else
            If h1 > h2 Then
                Return 1
            Else
                If s1 < s2 Then
                    Return -1
                Else
                    If s1 > s2 Then
                        Return 1
                    Else
                        If br1 < br2 Then
                            Return -1
                        Else
                            If br1 > br2 Then
                                Return 1
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return 0
    End Function
End Class
