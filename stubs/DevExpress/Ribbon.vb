' Stand-in for DevExpress XtraBars Ribbon (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    <Flags>
    Public Enum RibbonItemStyles
        [Default] = 0
        Large = 1
        SmallWithText = 2
        SmallWithoutText = 4
        All = 7
    End Enum

    Public Enum RibbonControlStyle
        [Default]
        Office2013
        MacOffice
        TabletOffice
    End Enum

    Public Enum RibbonMdiMergeStyle
        [Default]
        Always
    End Enum

    ''' <summary>
    ''' DevExpress draws the ribbon into a skinned title bar of the RibbonForm. In this stub it is a
    ''' plain WinForms Form, and the assigned ribbon is only set as its MainMenuStrip.
    ''' </summary>
    Public Class RibbonForm
        Inherits Form
        Private m_Ribbon As RibbonControl

        Public Property StatusBar As RibbonStatusBar

        Public Property Ribbon As RibbonControl
            Get
                Return m_Ribbon
            End Get
            Set(value As RibbonControl)
                m_Ribbon = value
                MainMenuStrip = value
            End Set
        End Property

        Protected Overrides Sub OnLoad(e As EventArgs)
            Docking.DockManager.ArrangeDocking(Me)
            MyBase.OnLoad(e)
        End Sub
    End Class

    ''' <summary>Caption and visibility shared by ribbon pages and their groups; each change redraws the menu bar.</summary>
    Public MustInherit Class RibbonTextComponent
        Inherits Component
        Private m_Text As String = ""
        Private m_Visible As Boolean = True

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "") : BarNotify.Raise(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value : BarNotify.Raise(Me)
            End Set
        End Property
    End Class

    Public Class RibbonPageGroup
        Inherits RibbonTextComponent

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property Name As String
        Public Property AllowTextClipping As Boolean = True
        Public Property Glyph As Image
        Public Property ShowCaptionButton As Boolean = True
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class RibbonPageGroupCollection
        Inherits BarCollection(Of RibbonPageGroup)
    End Class

    Public Class RibbonPage
        Inherits RibbonTextComponent

        Public ReadOnly Property Groups As New RibbonPageGroupCollection()
        Public Property Name As String
        Public Property Image As Image
        Public Property MergeOrder As Integer
    End Class

    Public Class RibbonPageCollection
        Inherits BarCollection(Of RibbonPage)
    End Class

    Public Class RibbonPageCategory
        Inherits Component
        Private m_Visible As Boolean = True

        Public ReadOnly Property Pages As New RibbonPageCollection()
        Public Property Name As String
        Public Property Text As String

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(value As Boolean)
                m_Visible = value : BarNotify.Raise(Me)
            End Set
        End Property
    End Class

    Public Class RibbonPageCategoryCollection
        Inherits BarCollection(Of RibbonPageCategory)
    End Class

    Public Class ApplicationMenu
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property Name As String
        Public Property Ribbon As RibbonControl
        Public Property ShowRightPane As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GalleryItem
        Private m_Caption As String = ""
        Private m_Checked As Boolean

        Public Sub New()
        End Sub
        Public Sub New(caption As String, tag As Object)
            m_Caption = caption
            Me.Tag = tag
        End Sub

        Public Property Tag As Object
        Public Property Hint As String
        Public Property Image As Image

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = If(value, "") : BarNotify.Raise(Me)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return m_Checked
            End Get
            Set(value As Boolean)
                m_Checked = value : BarNotify.Raise(Me)
            End Set
        End Property
    End Class

    Public Class GalleryItemCollection
        Inherits BarCollection(Of GalleryItem)
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String
        Public ReadOnly Property Items As New GalleryItemCollection()
    End Class

    Public Class GalleryItemGroupCollection
        Inherits BarCollection(Of GalleryItemGroup)
    End Class

    Public Class RibbonGallery
        Public ReadOnly Property Groups As New GalleryItemGroupCollection()
    End Class

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As GalleryItem, gallery As RibbonGallery)
            Me.Item = item
            Me.Gallery = gallery
        End Sub
        Public ReadOnly Property Item As GalleryItem
        Public ReadOnly Property Gallery As RibbonGallery
    End Class

    ''' <summary>
    ''' DevExpress draws tabbed pages with groups of large and small buttons. This stub is a
    ''' MenuStrip instead: each visible page becomes a top-level menu, each group becomes a bold
    ''' label between separators, and each item becomes a menu entry. RibbonStyle, MdiMergeStyle,
    ''' AutoHideEmptyItems and TransparentEditors are stored but never read.
    ''' </summary>
    Public Class RibbonControl
        Inherits MenuStrip
        Implements ISupportInitialize

        Private ReadOnly m_Items As BarItems
        Private m_InitCount As Integer
        Private m_Pending As Boolean
        Private m_Subscribed As Boolean

        Public Event ItemClick As ItemClickEventHandler

        Public Sub New()
            m_Items = New BarItems(Me)
            ExpandCollapseItem = New BarButtonItem() With {.Name = "ExpandCollapseItem", .Visibility = BarItemVisibility.Never}
            Dock = DockStyle.Top
        End Sub

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, FitHeight(Me, height), specified)
        End Sub

        Friend Shared Function FitHeight(strip As ToolStrip, height As Integer) As Integer
            Dim h = strip.GetPreferredSize(New Size(Math.Max(strip.Width, 1), 0)).Height
            Return If(h > 0, h, height)
        End Function

        Public Shadows ReadOnly Property Items As BarItems
            Get
                Return m_Items
            End Get
        End Property

        Public ReadOnly Property ExpandCollapseItem As BarItem
        Public ReadOnly Property Pages As New RibbonPageCollection()
        Public ReadOnly Property PageCategories As New RibbonPageCategoryCollection()
        Public ReadOnly Property QuickToolbarItemLinks As New BarItemLinkCollection()
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection()
        Public Property ApplicationButtonDropDownControl As Object
        Public Property ApplicationCaption As String
        Public Property AutoHideEmptyItems As Boolean
        Public Property Images As Object
        Public Property MaxItemId As Integer
        Public Property MdiMergeStyle As RibbonMdiMergeStyle
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DefaultBoolean = DefaultBoolean.Default
        Public Property StatusBar As RibbonStatusBar
        Public Property TransparentEditors As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_InitCount = Math.Max(0, m_InitCount - 1)
            If m_InitCount = 0 Then RefreshItems()
        End Sub

        Public Sub PerformClick(item As BarItem)
            ClickLink(item, Nothing)
        End Sub

        Private Sub ClickLink(item As BarItem, link As BarItemLink)
            If item Is Nothing OrElse Not item.Enabled Then Return
            Dim e As New ItemClickEventArgs(item, link)
            item.RaiseItemClick(e)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Friend Function ImageFor(item As BarItem) As Image
            If item.ImageOptions.Image IsNot Nothing Then Return item.ImageOptions.Image
            Dim list = TryCast(Images, ImageList)
            Dim i = item.ImageOptions.ImageIndex
            If list IsNot Nothing AndAlso i >= 0 AndAlso i < list.Images.Count Then Return list.Images(i)
            Return Nothing
        End Function

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Not m_Subscribed Then AddHandler BarNotify.Changed, AddressOf OnBarChanged : m_Subscribed = True
            RefreshItems()
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            If m_Subscribed Then RemoveHandler BarNotify.Changed, AddressOf OnBarChanged : m_Subscribed = False
            MyBase.OnHandleDestroyed(e)
        End Sub

        Private Sub OnBarChanged(sender As Object, e As EventArgs)
            If m_Pending OrElse m_InitCount > 0 OrElse Not IsHandleCreated OrElse IsDisposed Then Return
            m_Pending = True
            Try
                BeginInvoke(New MethodInvoker(AddressOf RefreshItems))
            Catch ex As Exception
                m_Pending = False
            End Try
        End Sub

        Public Sub RefreshItems()
            m_Pending = False
            If IsDisposed Then Return
            SuspendLayout()
            Dim old = MyBase.Items.Cast(Of ToolStripItem)().ToList()
            MyBase.Items.Clear()
            For Each o In old
                o.Dispose()
            Next
            Dim menu = TryCast(ApplicationButtonDropDownControl, ApplicationMenu)
            If menu IsNot Nothing AndAlso ShowApplicationButton <> DefaultBoolean.False Then
                Dim top As New ToolStripMenuItem("File") With {.Name = "ApplicationMenu"}
                AddLinks(top.DropDownItems, menu.ItemLinks)
                MyBase.Items.Add(top)
            End If
            ' Quick access toolbar links are flattened into top-level menu entries ahead of the
            ' pages, not shown in a separate toolbar.
            For Each link In QuickToolbarItemLinks
                If link.Item IsNot Nothing AndAlso link.Item.IsShown Then
                    Dim tmp As New ToolStripMenuItem()
                    AddLink(tmp.DropDownItems, link)
                    For Each ti In tmp.DropDownItems.Cast(Of ToolStripItem)().ToList()
                        MyBase.Items.Add(ti)
                    Next
                    tmp.Dispose()
                End If
            Next
            Dim pages As New List(Of RibbonPage)(Me.Pages)
            ' DevExpress shows contextual category tabs under a coloured header. Here the pages of
            ' each visible category are simply appended after the ordinary pages, and page
            ' MergeOrder is ignored.
            For Each cat In PageCategories
                If cat.Visible Then pages.AddRange(cat.Pages)
            Next
            For Each page In pages
                If Not page.Visible Then Continue For
                Dim top As New ToolStripMenuItem(Esc(page.Text)) With {.Name = "Page_" & page.Name}
                For Each group In page.Groups
                    If Not group.Visible Then Continue For
                    If top.DropDownItems.Count > 0 Then top.DropDownItems.Add(New ToolStripSeparator())
                    If Not String.IsNullOrEmpty(group.Text) Then
                        top.DropDownItems.Add(New ToolStripLabel(Esc(group.Text)) With {.Font = New Font(Font, FontStyle.Bold), .Name = "Group_" & group.Name})
                    End If
                    AddLinks(top.DropDownItems, group.ItemLinks)
                Next
                MyBase.Items.Add(top)
            Next
            ResumeLayout()
        End Sub

        Private Sub AddLinks(target As ToolStripItemCollection, links As BarItemLinkCollection)
            For Each link In links
                AddLink(target, link)
            Next
        End Sub

        Private Sub AddLink(target As ToolStripItemCollection, link As BarItemLink)
            Dim item = link.Item
            If item Is Nothing OrElse Not item.IsShown Then Return
            If link.BeginGroup AndAlso target.Count > 0 AndAlso Not TypeOf target(target.Count - 1) Is ToolStripSeparator AndAlso Not TypeOf target(target.Count - 1) Is ToolStripLabel Then
                target.Add(New ToolStripSeparator())
            End If
            If TypeOf item Is BarButtonGroup Then
                AddLinks(target, DirectCast(item, BarButtonGroup).ItemLinks)
                Return
            End If
            If TypeOf item Is BarEditItem AndAlso String.IsNullOrEmpty(item.Caption) Then Return
            If TypeOf item Is BarStaticItem Then
                target.Add(New ToolStripLabel(Esc(item.Caption), ImageFor(item)) With {.Name = item.Name})
                Return
            End If
            Dim mi As New ToolStripMenuItem(Esc(item.Caption), ImageFor(item)) With {.Name = item.Name, .Enabled = item.Enabled, .Tag = item}
            If item.SuperTip IsNot Nothing Then mi.ToolTipText = item.SuperTip.ToString() Else If Not String.IsNullOrEmpty(item.Hint) Then mi.ToolTipText = item.Hint
            ' DevExpress shows a gallery as a grid of item images in the ribbon. Here each gallery
            ' item becomes a checkable submenu entry, with one submenu per group when there is
            ' more than one group.
            Dim gallery = TryCast(item, RibbonGalleryBarItem)
            If gallery IsNot Nothing Then
                For Each group In gallery.Gallery.Groups
                    Dim parentItem = mi
                    If gallery.Gallery.Groups.Count > 1 Then
                        parentItem = New ToolStripMenuItem(Esc(group.Caption))
                        mi.DropDownItems.Add(parentItem)
                    End If
                    For Each gi In group.Items
                        Dim g = gi
                        Dim sub1 As New ToolStripMenuItem(Esc(gi.Caption), gi.Image) With {.Checked = gi.Checked, .Tag = gi, .ToolTipText = gi.Hint}
                        AddHandler sub1.Click, Sub() gallery.PerformGalleryItemClick(g)
                        parentItem.DropDownItems.Add(sub1)
                    Next
                Next
            ElseIf TypeOf item Is BarDockingMenuItem Then
                mi.DropDownItems.Add(New ToolStripMenuItem("(none)") With {.Enabled = False})
                AddHandler mi.DropDownOpening, Sub() FillWindowList(mi)
            Else
                If item.ItemShortcut IsNot Nothing Then
                    Try
                        mi.ShortcutKeys = item.ItemShortcut.Key
                    Catch ex As Exception
                    End Try
                End If
                AddHandler mi.Click, Sub() ClickLink(item, link)
            End If
            target.Add(mi)
        End Sub

        Friend Shared Function Esc(text As String) As String
            Return If(text, "").Replace("&", "&&")
        End Function

        Private Sub FillWindowList(mi As ToolStripMenuItem)
            mi.DropDownItems.Clear()
            Dim form = FindForm()
            If form IsNot Nothing Then
                For Each child In form.MdiChildren
                    Dim c = child
                    mi.DropDownItems.Add(New ToolStripMenuItem(Esc(child.Text), Nothing, Sub() c.Activate()) With {.Checked = child Is form.ActiveMdiChild})
                Next
            End If
            If mi.DropDownItems.Count = 0 Then mi.DropDownItems.Add(New ToolStripMenuItem("(none)") With {.Enabled = False})
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If m_Subscribed Then RemoveHandler BarNotify.Changed, AddressOf OnBarChanged : m_Subscribed = False
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' DevExpress renders status bar items as their own kinds of skinned controls. Here every shown
    ''' link becomes a ToolStripStatusLabel, and any item other than a BarStaticItem becomes a
    ''' clickable link label.
    ''' </summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip

        Private ReadOnly m_Shown As New Dictionary(Of BarItem, ToolStripItem)()
        Private m_Pending As Boolean
        Private m_Subscribed As Boolean

        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
        Public Property Ribbon As RibbonControl

        Public Sub New()
            Dock = DockStyle.Bottom
        End Sub

        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, RibbonControl.FitHeight(Me, height), specified)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If Not m_Subscribed Then AddHandler BarNotify.Changed, AddressOf OnBarChanged : m_Subscribed = True
            RefreshItems()
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            If m_Subscribed Then RemoveHandler BarNotify.Changed, AddressOf OnBarChanged : m_Subscribed = False
            MyBase.OnHandleDestroyed(e)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If m_Subscribed Then RemoveHandler BarNotify.Changed, AddressOf OnBarChanged : m_Subscribed = False
            MyBase.Dispose(disposing)
        End Sub

        Private Sub OnBarChanged(sender As Object, e As EventArgs)
            If Not IsHandleCreated OrElse IsDisposed Then Return
            Dim item = TryCast(sender, BarItem)
            If item Is Nothing Then
                Dim opts = TryCast(sender, BarItemImageOptions)
                If opts IsNot Nothing Then item = m_Shown.Keys.FirstOrDefault(Function(k) k.ImageOptions Is opts)
            End If
            Dim shown As ToolStripItem = Nothing
            If item IsNot Nothing AndAlso m_Shown.TryGetValue(item, shown) AndAlso item.IsShown AndAlso Not InvokeRequired Then
                shown.Text = RibbonControl.Esc(item.Caption)
                shown.Image = ImageFor(item)
                shown.Enabled = item.Enabled
                Return
            End If
            If m_Pending Then Return
            m_Pending = True
            Try
                BeginInvoke(New MethodInvoker(AddressOf RefreshItems))
            Catch ex As Exception
                m_Pending = False
            End Try
        End Sub

        Private Function ImageFor(item As BarItem) As Image
            If Ribbon IsNot Nothing Then Return Ribbon.ImageFor(item)
            Return item.ImageOptions.Image
        End Function

        Public Sub RefreshItems()
            m_Pending = False
            If IsDisposed Then Return
            SuspendLayout()
            Dim old = Items.Cast(Of ToolStripItem)().ToList()
            Items.Clear()
            For Each o In old
                o.Dispose()
            Next
            m_Shown.Clear()
            For Each link In ItemLinks
                Dim item = link.Item
                If item Is Nothing OrElse Not item.IsShown Then Continue For
                If link.BeginGroup AndAlso Items.Count > 0 Then Items.Add(New ToolStripSeparator())
                Dim label As New ToolStripStatusLabel(RibbonControl.Esc(item.Caption), ImageFor(item)) With {.Name = item.Name, .Enabled = item.Enabled}
                Dim st = TryCast(item, BarStaticItem)
                If st IsNot Nothing Then
                    label.Spring = st.AutoSize = BarStaticItemSize.Spring
                    label.TextAlign = If(st.TextAlignment = StringAlignment.Far, ContentAlignment.MiddleRight, If(st.TextAlignment = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
                    label.ImageAlign = ContentAlignment.MiddleLeft
                Else
                    Dim it = item, ln = link
                    label.IsLink = True
                    AddHandler label.Click, Sub()
                                                If Ribbon IsNot Nothing Then Ribbon.PerformClick(it) Else If it.Enabled Then it.RaiseItemClick(New ItemClickEventArgs(it, ln))
                                            End Sub
                End If
                Items.Add(label)
                m_Shown(item) = label
            Next
            ResumeLayout()
        End Sub
    End Class

End Namespace
