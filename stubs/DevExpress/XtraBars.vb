' Stand-in for DevExpress XtraBars (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum

    Friend NotInheritable Class BarNotify
        Public Shared Event Changed As EventHandler
        Public Shared Sub Raise(sender As Object)
            RaiseEvent Changed(sender, EventArgs.Empty)
        End Sub
    End Class

    Public Class BarCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(items As IEnumerable(Of T))
            For Each i In items
                Add(i)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            BarNotify.Raise(Me)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            BarNotify.Raise(Me)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            BarNotify.Raise(Me)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            BarNotify.Raise(Me)
        End Sub
    End Class

    Public Class BarShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class BarItemImageOptions
        Private m_Image, m_LargeImage As Image
        Private m_ImageIndex As Integer = -1
        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value : BarNotify.Raise(Me)
            End Set
        End Property
        Public Property LargeImage As Image
            Get
                Return m_LargeImage
            End Get
            Set(value As Image)
                m_LargeImage = value : BarNotify.Raise(Me)
            End Set
        End Property
        Public Property ImageIndex As Integer
            Get
                Return m_ImageIndex
            End Get
            Set(value As Integer)
                m_ImageIndex = value : BarNotify.Raise(Me)
            End Set
        End Property
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    Public Class BarItem
        Inherits Component

        Private m_Caption As String = ""
        Private m_Enabled As Boolean = True
        Private m_Visibility As BarItemVisibility = BarItemVisibility.Always

        Public Event ItemClick As ItemClickEventHandler

        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public ReadOnly Property ImageOptions As New BarItemImageOptions()
        Public Property SuperTip As SuperToolTip
        Public Property Hint As String
        Public Property Description As String
        Public Property ItemShortcut As BarShortcut
        Public Property RibbonStyle As RibbonItemStyles = RibbonItemStyles.All
        Public Property CategoryGuid As Guid
        Public Property Alignment As BarItemLinkAlignment
        Friend Property Ribbon As RibbonControl

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = If(value, "") : BarNotify.Raise(Me)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(value As Boolean)
                m_Enabled = value : BarNotify.Raise(Me)
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return m_Visibility
            End Get
            Set(value As BarItemVisibility)
                m_Visibility = value : BarNotify.Raise(Me)
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return ImageOptions.ImageIndex
            End Get
            Set(value As Integer)
                ImageOptions.ImageIndex = value
            End Set
        End Property

        Friend ReadOnly Property IsShown As Boolean
            Get
                Return m_Visibility <> BarItemVisibility.Never AndAlso m_Visibility <> BarItemVisibility.OnlyInCustomizing
            End Get
        End Property

        Public Sub PerformClick()
            If Ribbon IsNot Nothing Then Ribbon.PerformClick(Me) Else RaiseItemClick(Nothing)
        End Sub

        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, If(e, New ItemClickEventArgs(Me, Nothing)))
        End Sub

        Public Overrides Function ToString() As String
            Return If(String.IsNullOrEmpty(m_Caption), If(Name, MyBase.ToString()), m_Caption)
        End Function
    End Class

    Public Class BarItemLink
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    Public Class BarItemLinkCollection
        Inherits BarCollection(Of BarItemLink)

        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function

        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim link As New BarItemLink(item, beginGroup)
            MyBase.Add(link)
            Return link
        End Function

        ''' <summary>
        ''' In this stub keyTip, dropDownKeyTip and flag are ignored and only the item and
        ''' beginGroup reach the new link, unlike DevExpress, which assigns the key tips to the
        ''' link.
        ''' </summary>
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean, keyTip As String, dropDownKeyTip As String, flag As Boolean) As BarItemLink
            Return Add(item, beginGroup)
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As BarButtonStyle
        Public Property GroupIndex As Integer
        Public Property CloseSubMenuOnClick As Boolean = True
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content
        Public Property TextAlignment As StringAlignment
        Public Property LeftIndent As Integer
        Public Property RightIndent As Integer
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property EditWidth As Integer
        Public Property EditHeight As Integer
    End Class

    Public Class BarButtonGroup
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection()
    End Class

    Public Class BarDockingMenuItem
        Inherits BarItem
    End Class

    Public Class RibbonGalleryBarItem
        Inherits BarItem

        Public Event GalleryItemClick As GalleryItemClickEventHandler
        Public ReadOnly Property Gallery As New RibbonGallery()

        Public Sub PerformGalleryItemClick(item As GalleryItem)
            RaiseEvent GalleryItemClick(Me, New GalleryItemClickEventArgs(item, Gallery))
        End Sub
    End Class

    Public Class BarItems
        Inherits BarCollection(Of BarItem)
        Private ReadOnly m_Ribbon As RibbonControl
        Friend Sub New(ribbon As RibbonControl)
            m_Ribbon = ribbon
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
            If item IsNot Nothing Then item.Ribbon = m_Ribbon
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class BarPropertiesBar
        Public Property DefaultGlyphSize As Size
        Public Property DefaultLargeGlyphSize As Size
        Public Property ScaleIcons As Boolean
    End Class

    Public Class BarPropertiesRibbon
        Public Property ScaleIcons As Boolean
    End Class

    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property PropertiesBar As New BarPropertiesBar()
        Public ReadOnly Property PropertiesRibbon As New BarPropertiesRibbon()
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DefaultBarAndDockingController
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property Controller As New BarAndDockingController()
    End Class

    Public Class BarDockControl
        Inherits Control
        Public Property Manager As Object
    End Class

    Public Class TabFormDefaultManager
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property DockControls As New List(Of BarDockControl)()
        Public Property DockingEnabled As Boolean
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
