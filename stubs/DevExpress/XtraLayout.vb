' Stand-in for DevExpress (DevExpress.XtraLayout): a layout control that places its items' controls
' where the designer put the items, shows their captions, a tab control for a tabbed group, and a
' frame for a captioned group.
Imports System.ComponentModel
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout
    ''' <summary>
    ''' Lays out a designer-built tree of layout items as ordinary WinForms controls in a scrolling
    ''' panel, once, when EndInit runs. Place walks the root group and offsets each nested group's
    ''' origin, adding a GroupBox frame when the group's caption shows. It turns a tabbed group into
    ''' a TabControl and gives each control item a caption Label and a recorded slot. Changed events
    ''' from items and their tooltip options re-apply caption, image, visibility and tooltip through
    ''' ShowItem. Reflow widens a row when a LabelControl's text changes, using the scale kept by
    ''' ScaleControl.
    ''' </summary>
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum

    Public Enum TextAlignMode
        UseParentOptions
        AlignInGroups
        AlignInLayoutControl
        AutoSize
        CustomSize
    End Enum

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    Public Class OptionsItemText
        Public Property TextAlignMode As TextAlignMode
    End Class

    Public Class OptionsToolTip
        Friend Event Changed As EventHandler
        Private _toolTip As String = ""

        Public Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Private _text As String = "", _textVisible As Boolean = True, _visibility As LayoutVisibility

        Friend Event Changed As EventHandler

        Public Property Name As String
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property TextSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property AllowHotTrack As Boolean = True

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                OnChanged()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value
                OnChanged()
            End Set
        End Property

        Public Property Visibility As LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As LayoutVisibility)
                _visibility = value
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _visibility = LayoutVisibility.Always OrElse _visibility = LayoutVisibility.OnlyInRuntime
            End Get
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Private _image As Image

        Public Sub New()
            AddHandler OptionsToolTip.Changed, Sub() OnChanged()
        End Sub

        Public Property Control As Control
        Public Property ControlAlignment As ContentAlignment
        Public Property Padding As Utils.Padding
        Public Property TextToControlDistance As Integer = 5
        Public ReadOnly Property OptionsToolTip As New OptionsToolTip

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem

        Public ReadOnly Property Items As New List(Of BaseLayoutItem)
        Public Property ExpandButtonLocation As Global.DevExpress.Utils.GroupElementLocation
        Public Property ExpandOnDoubleClick As Boolean
    End Class

    Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Friend Tabs As TabControl
        Private _selected As LayoutControlGroup

        Public ReadOnly Property TabPages As New List(Of BaseLayoutItem)

        Public Property SelectedTabPage As LayoutControlGroup
            Get
                If Tabs IsNot Nothing AndAlso Tabs.SelectedIndex >= 0 Then Return DirectCast(TabPages(Tabs.SelectedIndex), LayoutControlGroup)
                Return _selected
            End Get
            Set(value As LayoutControlGroup)
                _selected = value
                If Tabs IsNot Nothing AndAlso TabPages.Contains(value) Then Tabs.SelectedIndex = TabPages.IndexOf(value)
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return If(SelectedTabPage Is Nothing, -1, TabPages.IndexOf(SelectedTabPage))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = DirectCast(TabPages(value), LayoutControlGroup)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A plain Panel holding child Labels and GroupBoxes, unlike the DevExpress control, which
    ''' paints item captions and group frames itself.
    ''' </summary>
    Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const GroupCaption As Integer = 20
        Private ReadOnly _captions As New Dictionary(Of LayoutControlItem, Label)
        Private ReadOnly _slots As New Dictionary(Of LayoutControlItem, Rectangle)
        Private _scale As New SizeF(1, 1)
        Private ReadOnly _toolTip As New ToolTip

        Public Property Root As LayoutControlGroup
        Public Property AllowCustomizationMenu As Boolean = True
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property OptionsItemText As New OptionsItemText

        Public Sub New()
            AutoScroll = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Unlike DevExpress, which lays items out again when they change, this stub places items
        ''' only here, so items, groups or a Root set after EndInit get no controls.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Root IsNot Nothing Then Place(Root.Items, Me, Point.Empty)
        End Sub

        ''' <summary>Puts each item's control (and caption) at the item's place, inside the given container.</summary>
        Private Sub Place(items As IEnumerable(Of BaseLayoutItem), container As Control, origin As Point)
            For Each item In items
                Dim bounds As New Rectangle(origin + New Size(item.Location), item.Size)
                If TypeOf item Is TabbedControlGroup Then
                    PlaceTabs(DirectCast(item, TabbedControlGroup), container, bounds)
                ElseIf TypeOf item Is LayoutControlGroup Then
                    Dim group = DirectCast(item, LayoutControlGroup)
                    Dim inner = origin + New Size(item.Location)
                    If group.TextVisible Then
                        Dim frame As New GroupBox With {.Text = group.Text, .Bounds = bounds}
                        container.Controls.Add(frame)
                        frame.SendToBack()
                        inner += New Size(4, GroupCaption)
                    End If
                    Place(group.Items, container, inner)
                ElseIf TypeOf item Is LayoutControlItem Then
                    PlaceItem(DirectCast(item, LayoutControlItem), container, bounds)
                End If
            Next
        End Sub

        Private Sub PlaceTabs(group As TabbedControlGroup, container As Control, bounds As Rectangle)
            Dim tabs As New TabControl With {.Bounds = bounds, .Anchor = AnchorStyles.Top Or AnchorStyles.Left}
            container.Controls.Add(tabs)
            For Each page In group.TabPages.OfType(Of LayoutControlGroup)
                Dim tab As New TabPage(page.Text) With {.AutoScroll = True}
                tabs.TabPages.Add(tab)
                Place(page.Items, tab, New Point(2, 2))
            Next
            Dim selected = group.SelectedTabPage
            group.Tabs = tabs
            If selected IsNot Nothing Then group.SelectedTabPage = selected
        End Sub

        Private Sub PlaceItem(item As LayoutControlItem, container As Control, bounds As Rectangle)
            Dim caption As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft}
            caption.Width = If(item.TextVisible AndAlso item.Text <> "", Math.Max(item.TextSize.Width, TextRenderer.MeasureText(item.Text, Font).Width) + If(item.Image Is Nothing, 0, 18), 0)
            container.Controls.Add(caption)
            _captions(item) = caption
            _slots(item) = bounds
            If item.Control IsNot Nothing Then
                item.Control.Parent = container
                If TypeOf item.Control Is XtraEditors.LabelControl Then AddHandler item.Control.TextChanged, Sub() Reflow(item)
            End If
            Arrange(item, bounds)
            AddHandler item.Changed, Sub() ShowItem(item)
            ShowItem(item)
        End Sub

        Private Sub Arrange(item As LayoutControlItem, bounds As Rectangle)
            Dim caption = _captions(item)
            caption.Bounds = New Rectangle(bounds.X, bounds.Y, caption.Width, Math.Min(bounds.Height, 24))
            If item.Control Is Nothing Then Return
            Dim left = bounds.X + caption.Width + If(caption.Width > 0, item.TextToControlDistance, 0)
            item.Control.Bounds = New Rectangle(left + 2, bounds.Y + 2, Math.Max(bounds.Right - left - 4, 10), Math.Max(bounds.Height - 4, item.Control.Height))
        End Sub

        ''' <summary>
        ''' A label control sizes itself to its text: each item of its row gets the width its label needs,
        ''' and the row's widest item gives up the room the others take.
        ''' </summary>
        Private Sub Reflow(changed As LayoutControlItem)
            Dim row = _slots.Keys.Where(Function(i) _captions(i).Parent Is _captions(changed).Parent AndAlso _slots(i).Y = _slots(changed).Y AndAlso
                                            _slots(i).Height = _slots(changed).Height).OrderBy(Function(i) _slots(i).X).ToList
            Dim slots = row.Select(AddressOf Slot).ToList
            Dim widths = row.Select(Function(i, k) Math.Max(slots(k).Width, Needed(i))).ToList
            Dim widest = widths.IndexOf(widths.Max)
            widths(widest) = Math.Max(Needed(row(widest)), widths(widest) - (widths.Sum - slots.Sum(Function(s) s.Width)))
            Dim shift = 0
            For k = 0 To row.Count - 1
                Arrange(row(k), New Rectangle(slots(k).X + shift, slots(k).Y, widths(k), slots(k).Height))
                shift += widths(k) - slots(k).Width
            Next
        End Sub

        ''' <summary>The item's place now: the designer's, scaled as the form scaled its controls, in the scrolled container.</summary>
        Private Function Slot(item As LayoutControlItem) As Rectangle
            Dim scroll = DirectCast(_captions(item).Parent, ScrollableControl).AutoScrollPosition
            Dim s = _slots(item)
            Return New Rectangle(CInt(s.X * _scale.Width) + scroll.X, CInt(s.Y * _scale.Height) + scroll.Y, CInt(s.Width * _scale.Width), CInt(s.Height * _scale.Height))
        End Function

        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            _scale = New SizeF(_scale.Width * factor.Width, _scale.Height * factor.Height)
            MyBase.ScaleControl(factor, specified)
        End Sub

        Private Function Needed(item As LayoutControlItem) As Integer
            Dim label = TryCast(item.Control, XtraEditors.LabelControl)
            If label Is Nothing Then Return 0
            Return _captions(item).Width + If(_captions(item).Width > 0, item.TextToControlDistance, 0) + label.PreferredWidth + 6
        End Function

        ''' <summary>Applies the item's visibility, caption, image and tooltip.</summary>
        Private Sub ShowItem(item As LayoutControlItem)
            Dim caption As Label = Nothing
            If Not _captions.TryGetValue(item, caption) Then Return
            caption.Text = If(item.TextVisible, item.Text, "")
            caption.Image = item.Image
            caption.Padding = New System.Windows.Forms.Padding(If(item.Image Is Nothing, 0, 18), 0, 0, 0)
            caption.Visible = item.Shown AndAlso caption.Width > 0
            If item.Control IsNot Nothing Then item.Control.Visible = item.Shown
            _toolTip.SetToolTip(caption, item.OptionsToolTip.ToolTip)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Left, Right, Top, Bottom As Integer
    End Structure
End Namespace
