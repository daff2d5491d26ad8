' Stand-in for DevExpress (DevExpress.XtraNavBar, DevExpress.XtraTab, DevExpress.XtraTabbedMdi): a
' navigation bar of clickable links, tab controls, and MDI children shown as tabs.
Imports System.ComponentModel

Namespace DevExpress.XtraNavBar
    ''' <summary>
    ''' Imitates a navigation bar as a vertical list of bold group headings and LinkLabels whose
    ''' clicks raise the item's LinkClicked, a tab control built on plain TabPages, and an MDI
    ''' manager. The manager keeps one owner-drawn tab per activated child, maximizes the child of
    ''' the selected tab and removes the tab when the child closes.
    ''' </summary>
    Public Class NavBarLinkEventArgs
        Inherits EventArgs

        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub

        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarItem
        Inherits Component

        Public Event LinkClicked As NavBarLinkEventHandler
        Public Property Caption As String
        Public Property Name As String
        Public Property LargeImage As Image
        Public Property SmallImage As Image

        Friend Sub RaiseLinkClicked(link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub
    End Class

    Public Class NavBarItemLink
        Public Sub New(item As NavBarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As NavBarItem
    End Class

    Public Class NavBarGroup
        Inherits Component

        Public Property Caption As String
        Public Property Name As String
        Public Property Expanded As Boolean = True
        Public ReadOnly Property ItemLinks As New List(Of NavBarItemLink)
    End Class

    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

    ''' <summary>Each group as a heading followed by its links, one under the other.</summary>
    Public Class NavBarControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As New List(Of NavBarGroup)
        Public ReadOnly Property Items As New List(Of NavBarItem)
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane
        Public Property ActiveGroup As NavBarGroup
        Public Property ContentButtonHint As String
        Public Property View As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Every group's links are listed here whatever its Expanded value, and only once at
        ''' EndInit, whereas DevExpress hides the links of a collapsed group.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Controls.Clear()
            For Each group In Groups
                Controls.Add(New Label With {.Text = group.Caption, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
                For Each link In group.ItemLinks
                    Dim current = link
                    Dim entry As New LinkLabel With {.Text = link.Item.Caption, .AutoSize = True, .Image = If(link.Item.SmallImage, link.Item.LargeImage),
                                                     .ImageAlign = ContentAlignment.MiddleLeft, .Padding = New Padding(If(link.Item.SmallImage Is Nothing AndAlso link.Item.LargeImage Is Nothing, 0, 36), 8, 0, 8)}
                    AddHandler entry.LinkClicked, Sub() current.Item.RaiseLinkClicked(current)
                    Controls.Add(entry)
                Next
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraNavBar.ViewInfo
    Public Class XPExplorerBarViewInfoRegistrator
    End Class
End Namespace

Namespace DevExpress.XtraTab
    Public Enum ClosePageButtonShowMode
        [Default]
        InActiveTabPageHeader
    End Enum

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTabbedMdi
    ''' <summary>
    ''' A tab for each MDI child of MdiParent, under its ribbon; a tab shows its child maximized, and the
    ''' active tab's close button closes its child.
    ''' </summary>
    Public Class XtraTabbedMdiManager
        Inherits Component
        Implements ISupportInitialize

        Private _parent As Form
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Top, .Height = 24, .DrawMode = TabDrawMode.OwnerDrawFixed, .Padding = New Point(14, 3)}
        Private _switching As Boolean

        Public Sub New(container As IContainer)
            container.Add(Me)
            AddHandler _tabs.SelectedIndexChanged, Sub()
                                                       If _switching OrElse _tabs.SelectedTab Is Nothing Then Return
                                                       Dim child = DirectCast(_tabs.SelectedTab.Tag, Form)
                                                       child.Activate()
                                                       child.WindowState = FormWindowState.Maximized
                                                   End Sub
            AddHandler _tabs.DrawItem, AddressOf DrawTab
            AddHandler _tabs.MouseDown, Sub(s, e)
                                            If _tabs.SelectedIndex >= 0 AndAlso ShowsCloseButton(_tabs.SelectedIndex) AndAlso CloseButton(_tabs.SelectedIndex).Contains(e.Location) Then
                                                DirectCast(_tabs.SelectedTab.Tag, Form).Close()
                                            End If
                                        End Sub
        End Sub

        Private Function ShowsCloseButton(index As Integer) As Boolean
            Return ClosePageButtonShowMode = XtraTab.ClosePageButtonShowMode.InActiveTabPageHeader AndAlso index = _tabs.SelectedIndex
        End Function

        Private Function CloseButton(index As Integer) As Rectangle
            Dim header = _tabs.GetTabRect(index)
            Return New Rectangle(header.Right - 16, header.Top + (header.Height - 12) \ 2, 12, 12)
        End Function

        Private Sub DrawTab(sender As Object, e As DrawItemEventArgs)
            Dim header = e.Bounds
            If ShowsCloseButton(e.Index) Then
                header.Width -= 14
                TextRenderer.DrawText(e.Graphics, "×", e.Font, CloseButton(e.Index), SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
            TextRenderer.DrawText(e.Graphics, _tabs.TabPages(e.Index).Text, e.Font, header, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Public Property ClosePageButtonShowMode As XtraTab.ClosePageButtonShowMode

        Public Property MdiParent As Form
            Get
                Return _parent
            End Get
            Set(value As Form)
                _parent = value
                _parent.Controls.Add(_tabs)
                AddHandler _parent.MdiChildActivate, AddressOf ChildActivated
            End Set
        End Property

        Private Sub ChildActivated(sender As Object, e As EventArgs)
            Dim child = _parent.ActiveMdiChild
            If child Is Nothing Then Return
            Dim tab = _tabs.TabPages.Cast(Of TabPage).FirstOrDefault(Function(t) t.Tag Is child)
            If tab Is Nothing Then
                tab = New TabPage(child.Text) With {.Tag = child}
                _tabs.TabPages.Add(tab)
                AddHandler child.TextChanged, Sub() tab.Text = child.Text
                AddHandler child.FormClosed, Sub()
                                                 _tabs.TabPages.Remove(tab)
                                                 tab.Dispose()
                                             End Sub
            End If
            child.WindowState = FormWindowState.Maximized
            _switching = True
            _tabs.SelectedTab = tab
            _switching = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
