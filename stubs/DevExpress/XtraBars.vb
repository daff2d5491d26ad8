' Stand-in for DevExpress (DevExpress.XtraBars): bar items shown as buttons, check buttons, menus,
' editors and labels in a ribbon and its status bar; the ribbon of an active MDI child merged into
' its parent's; an alert window.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarLinkUserDefines
        None
        PaintStyle
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub

        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class BarItem
        Inherits Component

        Private _caption As String = "", _visibility As BarItemVisibility, _enabled As Boolean = True
        Public Event ItemClick As ItemClickEventHandler
        Friend Event Changed As EventHandler

        Public Property Id As Integer
        Public Property Name As String
        ''' <summary>
        ''' Hint is stored but never shown here, whereas DevExpress shows an item's hint as its
        ''' tooltip.
        ''' </summary>
        Public Property Hint As String
        Public Property ImageIndex As Integer = -1
        Public Property LargeImageIndex As Integer = -1

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                OnChanged()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                OnChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                OnChanged()
            End Set
        End Property

        Friend ReadOnly Property Shown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub PerformClick()
            ' Link is always Nothing here, even when the click comes through a ribbon or
            ' status-bar control, whereas DevExpress passes the clicked link in
            ' ItemClickEventArgs.
            If _enabled Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, Nothing))
        End Sub

        ''' <summary>The control that shows this item in a ribbon group or status bar.</summary>
        Friend Overridable Function CreateControl(images As ImageCollection, largeImages As ImageCollection) As Control
            Dim image = If(largeImages?.ImageAt(LargeImageIndex), images?.ImageAt(ImageIndex))
            Dim button As New Button With {.AutoSize = True, .Image = image, .TextImageRelation = TextImageRelation.ImageAboveText,
                                           .MinimumSize = New Size(60, 0), .FlatStyle = FlatStyle.Flat}
            button.FlatAppearance.BorderSize = 0
            AddHandler button.Click, Sub() PerformClick()
            Return button
        End Function

        ''' <summary>Shows the item's caption, state and visibility on its control.</summary>
        Friend Overridable Sub Refresh(control As Control)
            control.Text = Caption
            control.Enabled = Enabled
            control.Visible = Shown
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        Public Property TextAlignment As StringAlignment

        Friend Overrides Function CreateControl(images As ImageCollection, largeImages As ImageCollection) As Control
            Return New Label With {.AutoSize = True, .Image = images?.ImageAt(ImageIndex), .ImageAlign = ContentAlignment.MiddleLeft,
                                   .Padding = New System.Windows.Forms.Padding(If(images?.ImageAt(ImageIndex) Is Nothing, 0, 18), 4, 8, 0)}
        End Function

        Friend Overrides Sub Refresh(control As Control)
            MyBase.Refresh(control)
            Dim label = DirectCast(control, Label)
            Dim image = TryCast(control.Tag, ImageCollection)?.ImageAt(ImageIndex)
            If image IsNot Nothing Then label.Image = image
        End Sub
    End Class

    Public Class BarCheckItem
        Inherits BarItem

        Private _checked As Boolean

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                OnChanged()
            End Set
        End Property

        Public Property Down As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Overrides Sub PerformClick()
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub

        Friend Overrides Function CreateControl(images As ImageCollection, largeImages As ImageCollection) As Control
            Dim box As New CheckBox With {.Appearance = Appearance.Button, .AutoSize = True, .AutoCheck = False}
            AddHandler box.Click, Sub() PerformClick()
            Return box
        End Function

        Friend Overrides Sub Refresh(control As Control)
            MyBase.Refresh(control)
            DirectCast(control, CheckBox).Checked = Checked
        End Sub
    End Class

    Public Class BarCustomContainerItem
        Inherits BarItem

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    ''' <summary>A button opening a menu of its links.</summary>
    Public Class BarSubItem
        Inherits BarCustomContainerItem

        Private ReadOnly _persist As New ObservableList(Of LinkPersistInfo)

        Public Sub New()
            AddHandler _persist.Added, Sub(info) ItemLinks.Add(DirectCast(info, LinkPersistInfo).Item)
        End Sub

        Public ReadOnly Property LinksPersistInfo As ObservableList(Of LinkPersistInfo)
            Get
                Return _persist
            End Get
        End Property

        Friend Overrides Function CreateControl(images As ImageCollection, largeImages As ImageCollection) As Control
            ' the item's button, whose own click does nothing (PerformClick below)
            Dim button = MyBase.CreateControl(images, largeImages)
            Dim menu As New ContextMenuStrip
            AddHandler button.Click, Sub()
                                           menu.Items.Clear()
                                           For Each link In ItemLinks
                                               Dim linked = link.Item
                                               Dim entry As New ToolStripMenuItem(linked.Caption) With {.Checked = TypeOf linked Is BarCheckItem AndAlso DirectCast(linked, BarCheckItem).Checked}
                                               AddHandler entry.Click, Sub() linked.PerformClick()
                                               menu.Items.Add(entry)
                                           Next
                                           menu.Show(button, New Point(0, button.Height))
                                       End Sub
            Return button
        End Function

        Public Overrides Sub PerformClick()
        End Sub
    End Class

    Public Class BarEditItem
        Inherits BarItem

        Private _editValue As Object
        Public Event EditValueChanged As EventHandler

        Public Property Edit As RepositoryItem
        Public Property Width As Integer = 100
        Public Property RibbonStyle As Ribbon.RibbonItemStyles

        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                Dim changed = Not Object.Equals(_editValue, value)
                _editValue = value
                OnChanged()
                If changed Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateControl(images As ImageCollection, largeImages As ImageCollection) As Control
            Dim combo As New ComboBox With {.Width = Width, .DropDownStyle = ComboBoxStyle.DropDownList}
            Dim items = TryCast(Edit, RepositoryItemComboBox)
            If items IsNot Nothing Then combo.Items.AddRange(items.Items.ToArray)
            AddHandler combo.SelectionChangeCommitted, Sub() EditValue = combo.SelectedItem
            Return combo
        End Function

        Friend Overrides Sub Refresh(control As Control)
            control.Visible = Shown
            Dim combo = DirectCast(control, ComboBox)
            Dim items = TryCast(Edit, RepositoryItemComboBox)
            If items IsNot Nothing AndAlso combo.Items.Count <> items.Items.Count Then
                combo.Items.Clear()
                combo.Items.AddRange(items.Items.ToArray)
            End If
            If combo.SelectedItem IsNot _editValue Then combo.SelectedItem = _editValue
        End Sub
    End Class

    Public Class BarItemLink
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub

        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class BarCheckItemLink
        Inherits BarItemLink

        Public Sub New(item As BarCheckItem, beginGroup As Boolean)
            MyBase.New(item, beginGroup)
        End Sub

        Public Shadows ReadOnly Property Item As BarCheckItem
            Get
                Return DirectCast(MyBase.Item, BarCheckItem)
            End Get
        End Property
    End Class

    Public Class BarItemLinkCollection
        Inherits List(Of BarItemLink)

        Public Overloads Function Add(item As BarItem, Optional beginGroup As Boolean = False) As BarItemLink
            Dim check = TryCast(item, BarCheckItem)
            Dim link = If(check Is Nothing, New BarItemLink(item, beginGroup), New BarCheckItemLink(check, beginGroup))
            Add(link)
            Return link
        End Function
    End Class

    ''' <summary>A list that tells when items are added (AddRange included).</summary>
    Public Class ObservableList(Of T)
        Inherits ObjectModel.Collection(Of T)

        Friend Event Added(item As Object)

        Public Sub AddRange(items As IEnumerable(Of T))
            For Each entry In items
                Add(entry)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, entry As T)
            MyBase.InsertItem(index, entry)
            RaiseEvent Added(entry)
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' userDefine and paintStyle are dropped, so the link keeps no paint style of its own; in
        ''' DevExpress this constructor records them on the link.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.New(item)
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    ''' <summary>Builds and keeps up to date the controls of a list of links.</summary>
    Friend Module LinkControls
        Sub AddTo(container As Control, links As IEnumerable(Of BarItemLink), images As ImageCollection, largeImages As ImageCollection)
            For Each link In links
                Dim item = link.Item
                Dim control = item.CreateControl(images, largeImages)
                control.Tag = images
                item.Refresh(control)
                Dim refresh As EventHandler = Sub() If Not control.IsDisposed Then item.Refresh(control)
                AddHandler item.Changed, refresh
                AddHandler control.Disposed, Sub() RemoveHandler item.Changed, refresh
                container.Controls.Add(control)
            Next
        End Sub
    End Module
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonMdiMergeStyle
        [Default]
        Always
        OnlyWhenMaximized
        Never
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2007
        Office2010
    End Enum

    Public Enum RibbonItemStyles
        [Default]
        Large
        SmallWithText
        SmallWithoutText
        All
    End Enum

    Public Class RibbonMergeEventArgs
        Inherits EventArgs

        Public Sub New(mergedChild As RibbonControl)
            Me.MergedChild = mergedChild
        End Sub

        Public ReadOnly Property MergedChild As RibbonControl
    End Class

    Public Delegate Sub RibbonMergeEventHandler(sender As Object, e As RibbonMergeEventArgs)

    Public Class RibbonPage
        Inherits Component

        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Public Property Name As String
        Public Property Text As String
        Public Property ShowCaptionButton As Boolean = True
        Public Property AllowTextClipping As Boolean = True
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    Public Class RibbonQuickAccessToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    ''' <summary>Pages as tabs, each with its groups of item buttons; the header links at the right.</summary>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly _header As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        Private _merged As RibbonControl
        Public Event Merge As RibbonMergeEventHandler

        Public Sub New()
            Dock = DockStyle.Top
            Height = 130
            Controls.Add(_tabs)
            Controls.Add(_header)
        End Sub

        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public ReadOnly Property MergedPages As New List(Of RibbonPage)
        Public Property Images As Object
        Public Property LargeImages As Object
        Public Property ApplicationButtonText As String
        Public Property ApplicationIcon As Bitmap
        Public Property MaxItemId As Integer
        Public Property MdiMergeStyle As RibbonMdiMergeStyle
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property StatusBar As RibbonStatusBar

        Public Property SelectedPage As RibbonPage
            Get
                Return If(_tabs.SelectedTab Is Nothing, Nothing, DirectCast(_tabs.SelectedTab.Tag, RibbonPage))
            End Get
            Set(value As RibbonPage)
                For Each tab As TabPage In _tabs.TabPages
                    If tab.Tag Is value Then _tabs.SelectedTab = tab
                Next
            End Set
        End Property

        Private Sub Build()
            _tabs.TabPages.Clear()
            For Each page In Pages.Concat(MergedPages)
                Dim owner = If(Pages.Contains(page), Me, _merged)
                Dim tab As New TabPage(page.Text) With {.Tag = page}
                Dim groups As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                For Each group In page.Groups
                    Dim frame As New GroupBox With {.Text = group.Text, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                    Dim buttons As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Location = New Point(3, 16), .WrapContents = False}
                    LinkControls.AddTo(buttons, group.ItemLinks, TryCast(owner.Images, ImageCollection), TryCast(owner.LargeImages, ImageCollection))
                    frame.Controls.Add(buttons)
                    groups.Controls.Add(frame)
                Next
                tab.Controls.Add(groups)
                _tabs.TabPages.Add(tab)
            Next
            _header.Controls.Clear()
            LinkControls.AddTo(_header, PageHeaderItemLinks, TryCast(Images, ImageCollection), Nothing)
        End Sub

        ''' <summary>Shows the child's pages after this ribbon's own, hiding the child ribbon.</summary>
        Friend Sub MergeRibbon(child As RibbonControl)
            If child Is _merged Then Return
            UnMergeRibbon()
            _merged = child
            MergedPages.AddRange(child.Pages)
            child.Visible = False
            Build()
            RaiseEvent Merge(Me, New RibbonMergeEventArgs(child))
        End Sub

        Friend Sub UnMergeRibbon()
            If _merged Is Nothing Then Return
            If Not _merged.IsDisposed Then _merged.Visible = True
            _merged = Nothing
            MergedPages.Clear()
            Build()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' The tabs are built only here and on merge or unmerge, so pages, groups or links
            ' added after EndInit do not appear, unlike DevExpress, which shows such changes.
            Build()
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits FlowLayoutPanel

        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 26
            WrapContents = False
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' The status bar's controls are built once, when its control is created, so links
            ' added later are not shown, whereas DevExpress updates the bar when its links change.
            Controls.Clear()
            LinkControls.AddTo(Me, ItemLinks, If(Ribbon Is Nothing, Nothing, TryCast(Ribbon.Images, ImageCollection)), Nothing)
        End Sub
    End Class

    ''' <summary>A form with a ribbon; an active MDI child's ribbon is merged into it.</summary>
    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar

        Protected Overrides Sub OnMdiChildActivate(e As EventArgs)
            MyBase.OnMdiChildActivate(e)
            ' Any style other than Never merges here, OnlyWhenMaximized included; in DevExpress
            ' that style merges only while the child form is maximized.
            If Ribbon Is Nothing OrElse Ribbon.MdiMergeStyle = RibbonMdiMergeStyle.Never Then Return
            Dim child = If(ActiveMdiChild Is Nothing, Nothing, ActiveMdiChild.Controls.OfType(Of RibbonControl).FirstOrDefault)
            If child Is Nothing Then Ribbon.UnMergeRibbon() Else Ribbon.MergeRibbon(child)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Alerter
    Public Enum AlertFormControlBoxPosition
        Top
        Right
    End Enum

    Public Enum AlertFormDisplaySpeed
        Slow
        Moderate
        Fast
    End Enum

    Public Enum AlertFormLocation
        TopLeft
        TopRight
        BottomLeft
        BottomRight
    End Enum

    Public Enum AlertFormShowingEffect
        FadeIn
        SlideHorizontal
        SlideVertical
    End Enum

    Public Class AlertClickEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub AlertClickEventHandler(sender As Object, e As AlertClickEventArgs)

    ''' <summary>Shows a small window in a corner of the screen that closes by itself; a click on it raises AlertClick.</summary>
    Public Class AlertControl
        Inherits Component

        Public Event AlertClick As AlertClickEventHandler

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AutoFormDelay As Integer = 7000
        Public Property ControlBoxPosition As AlertFormControlBoxPosition
        Public Property FormDisplaySpeed As AlertFormDisplaySpeed
        Public Property FormLocation As AlertFormLocation = AlertFormLocation.BottomRight
        Public Property FormShowingEffect As AlertFormShowingEffect
        Public Property Images As Object

        ''' <summary>
        ''' hotTrackedText is ignored, as are FormDisplaySpeed, FormShowingEffect and
        ''' ControlBoxPosition: the window appears at once without animation. DevExpress uses
        ''' hotTrackedText as the text shown while the pointer is over the alert.
        ''' </summary>
        Public Sub Show(owner As Form, caption As String, text As String, hotTrackedText As String, image As Image)
            Dim alert As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .Text = caption, .ShowInTaskbar = False,
                                        .StartPosition = FormStartPosition.Manual, .Size = New Size(340, 110), .TopMost = True, .Cursor = Cursors.Hand}
            Dim body As New Label With {.Text = text, .Dock = DockStyle.Fill, .Image = image, .ImageAlign = ContentAlignment.MiddleLeft,
                                        .Padding = New System.Windows.Forms.Padding(If(image Is Nothing, 4, image.Width + 8), 4, 4, 4)}
            alert.Controls.Add(body)
            Dim area = Screen.FromControl(If(CType(owner, Control), alert)).WorkingArea
            Dim right = FormLocation = AlertFormLocation.BottomRight OrElse FormLocation = AlertFormLocation.TopRight
            Dim bottom = FormLocation = AlertFormLocation.BottomRight OrElse FormLocation = AlertFormLocation.BottomLeft
            alert.Location = New Point(If(right, area.Right - alert.Width - 8, area.Left + 8), If(bottom, area.Bottom - alert.Height - 8, area.Top + 8))
            Dim clicked = Sub()
                              alert.Close()
                              RaiseEvent AlertClick(Me, New AlertClickEventArgs)
                          End Sub
            AddHandler body.Click, clicked
            Dim timer As New Timer With {.Interval = Math.Max(AutoFormDelay, 1)}
            AddHandler timer.Tick, Sub()
                                       timer.Dispose()
                                       If Not alert.IsDisposed Then alert.Close()
                                   End Sub
            AddHandler alert.FormClosed, Sub() timer.Dispose()
            alert.Show(owner)
            timer.Start()
        End Sub
    End Class
End Namespace
