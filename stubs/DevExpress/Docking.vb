' Stand-in for DevExpress XtraBars Docking and Docking2010 (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Docking

    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Public Class DockingOptions
        Public Property ShowCaptionImage As Boolean
    End Class

    Public Class DockPanelOptions
        Public Property AllowDockAsTabbedDocument As Boolean = True
    End Class

    Public Class DockPanelCollection
        Inherits System.Collections.ObjectModel.Collection(Of DockPanel)
        Private ReadOnly m_Manager As DockManager
        Friend Sub New(manager As DockManager)
            m_Manager = manager
        End Sub
        Public Sub AddRange(panels As IEnumerable(Of DockPanel))
            For Each p In panels
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As DockPanel)
            MyBase.InsertItem(index, item)
            m_Manager.PlacePanels()
        End Sub
    End Class

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize

        Private m_Form As Control
        Private m_InitCount As Integer

        Public Sub New()
            HiddenPanels = New DockPanelCollection(Me)
            SavedVisiblePanels = New DockPanelCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' In this stub, adding a panel here fires PlacePanels, which puts the panel on the form,
        ''' and it stays shown unless its Visibility is Hidden. In DevExpress this collection lists
        ''' only the panels that are hidden.
        ''' </summary>
        Public ReadOnly Property HiddenPanels As DockPanelCollection
        Public ReadOnly Property SavedVisiblePanels As DockPanelCollection
        Public ReadOnly Property DockingOptions As New DockingOptions()
        Public ReadOnly Property TopZIndexControls As New List(Of String)()
        Public Property MenuManager As Object
        Public Property ImageStream As ImageCollectionStreamer

        Public Property Form As Control
            Get
                Return m_Form
            End Get
            Set(value As Control)
                m_Form = value
                PlacePanels()
            End Set
        End Property

        Friend ReadOnly Property Panels As IEnumerable(Of DockPanel)
            Get
                Return HiddenPanels.Concat(SavedVisiblePanels).Distinct()
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_InitCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_InitCount = Math.Max(0, m_InitCount - 1)
            PlacePanels()
        End Sub

        Friend Sub PlacePanels()
            If m_Form Is Nothing OrElse m_InitCount > 0 Then Return
            For Each p In Panels
                If p.Parent Is Nothing Then m_Form.Controls.Add(p)
            Next
            ArrangeDocking(m_Form)
        End Sub

        Friend Shared Sub ArrangeDocking(form As Control)
            If form Is Nothing Then Return
            Dim kids = form.Controls.Cast(Of Control)().ToList()
            For Each p In kids.OfType(Of DockPanel)().Reverse()
                form.Controls.SetChildIndex(p, 0)
            Next
            For Each c In kids.Where(Function(k) TypeOf k Is MdiClient OrElse (k.Dock = DockStyle.Fill AndAlso Not TypeOf k Is DockPanel)).Reverse()
                form.Controls.SetChildIndex(c, 0)
            Next
        End Sub
    End Class

    Public Class DockPanel
        Inherits Panel

        Private Const CaptionHeight As Integer = 22
        Private m_Dock As DockingStyle = DockingStyle.Float
        Private m_Visibility As DockVisibility = DockVisibility.Visible
        Private m_Collapsed As Boolean
        Private m_FullSize As Size
        Private m_ActiveChild As DockPanel
        Private m_Tabbed As Boolean
        Private ReadOnly m_Tabs As New List(Of KeyValuePair(Of Rectangle, DockPanel))()

        Public Sub New()
            Padding = New Padding(2, CaptionHeight, 2, 2)
            ResizeRedraw = True
            DoubleBuffered = True
        End Sub

        Public Property ID As Guid
        Public Property Image As Image
        Public Property ImageIndex As Integer = -1
        Public ReadOnly Property Options As New DockPanelOptions()
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer

        Public Shadows Property Dock As DockingStyle
            Get
                Return m_Dock
            End Get
            Set(value As DockingStyle)
                m_Dock = value
                ApplyDock()
            End Set
        End Property

        Public Property Tabbed As Boolean
            Get
                Return m_Tabbed
            End Get
            Set(value As Boolean)
                m_Tabbed = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property ActiveChild As DockPanel
            Get
                Return m_ActiveChild
            End Get
            Set(value As DockPanel)
                m_ActiveChild = value
                PerformLayout()
                Invalidate()
            End Set
        End Property

        Public Property Visibility As DockVisibility
            Get
                Return m_Visibility
            End Get
            Set(value As DockVisibility)
                m_Visibility = value
                Select Case value
                    Case DockVisibility.Hidden
                        SetCollapsed(False)
                        Visible = False
                    Case DockVisibility.AutoHide
                        Visible = True
                        SetCollapsed(True)
                    Case Else
                        SetCollapsed(False)
                        Visible = True
                End Select
                BringIntoLayout()
            End Set
        End Property

        Private Sub BringIntoLayout()
            If Parent IsNot Nothing Then Parent.PerformLayout()
        End Sub

        Private ReadOnly Property Horizontal As Boolean
            Get
                Return m_Dock = DockingStyle.Left OrElse m_Dock = DockingStyle.Right
            End Get
        End Property

        Private Sub SetCollapsed(value As Boolean)
            If value = m_Collapsed Then Return
            If value Then
                m_FullSize = Size
                If Horizontal Then Width = CaptionHeight Else Height = CaptionHeight
            Else
                If m_FullSize.IsEmpty Then m_FullSize = If(OriginalSize.IsEmpty, New Size(200, 200), OriginalSize)
                If Horizontal Then Width = m_FullSize.Width Else Height = m_FullSize.Height
            End If
            m_Collapsed = value
            For Each c As Control In Controls
                c.Visible = Not value
            Next
            If Not value Then PerformLayout()
            Invalidate()
        End Sub

        Private Sub ApplyDock()
            If TypeOf Parent Is DockPanel Then
                MyBase.Dock = DockStyle.None
                Return
            End If
            Select Case m_Dock
                Case DockingStyle.Top : MyBase.Dock = DockStyle.Top
                Case DockingStyle.Bottom : MyBase.Dock = DockStyle.Bottom
                Case DockingStyle.Left : MyBase.Dock = DockStyle.Left
                Case DockingStyle.Right : MyBase.Dock = DockStyle.Right
                Case DockingStyle.Fill : MyBase.Dock = DockStyle.Fill
                Case Else : MyBase.Dock = DockStyle.None
            End Select
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            ApplyDock()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
            If TypeOf Parent Is DockPanel Then Parent.Invalidate()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If m_Collapsed Then e.Control.Visible = False
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim kids = Controls.OfType(Of DockPanel)().Where(Function(k) k.Visibility <> DockVisibility.Hidden).ToList()
            If kids.Count > 0 AndAlso Not m_Collapsed Then
                Dim r = DisplayRectangle
                If m_Tabbed Then
                    If m_ActiveChild Is Nothing OrElse Not kids.Contains(m_ActiveChild) Then m_ActiveChild = kids(0)
                    For Each k In kids
                        k.Bounds = r
                        k.Visible = k Is m_ActiveChild
                    Next
                Else
                    Dim n = kids.Count
                    For i = 0 To n - 1
                        If Horizontal OrElse m_Dock = DockingStyle.Fill OrElse m_Dock = DockingStyle.Float Then
                            Dim h = r.Height \ n
                            kids(i).Bounds = New Rectangle(r.X, r.Y + i * h, r.Width, If(i = n - 1, r.Height - i * h, h))
                        Else
                            Dim w = r.Width \ n
                            kids(i).Bounds = New Rectangle(r.X + i * w, r.Y, If(i = n - 1, r.Width - i * w, w), r.Height)
                        End If
                        kids(i).Visible = True
                    Next
                End If
            End If
            MyBase.OnLayout(e)
        End Sub

        Private ReadOnly Property CaptionRect As Rectangle
            Get
                If m_Collapsed AndAlso Horizontal Then Return New Rectangle(0, 0, CaptionHeight, Height)
                Return New Rectangle(0, 0, Width, CaptionHeight)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim cap = CaptionRect
            Using back As New SolidBrush(SystemColors.ControlDark), fore As New SolidBrush(SystemColors.ControlLightLight)
                g.FillRectangle(back, cap)
                m_Tabs.Clear()
                Dim x = 4
                Dim img = Image
                If img IsNot Nothing AndAlso Not (m_Collapsed AndAlso Horizontal) Then
                    g.DrawImage(img, New Rectangle(x, 3, 16, 16))
                    x += 20
                End If
                If m_Collapsed AndAlso Horizontal Then
                    Using sf As New StringFormat(StringFormatFlags.DirectionVertical)
                        g.DrawString(Text, Font, fore, New RectangleF(3, 4, CaptionHeight, Height - 4), sf)
                    End Using
                ElseIf m_Tabbed Then
                    For Each k In Controls.OfType(Of DockPanel)().Where(Function(p) p.Visibility <> DockVisibility.Hidden)
                        Dim w = CInt(g.MeasureString(k.Text, Font).Width) + 10
                        Dim tab As New Rectangle(x, 2, w, CaptionHeight - 2)
                        If k Is m_ActiveChild Then g.FillRectangle(SystemBrushes.Control, tab)
                        g.DrawString(k.Text, Font, If(k Is m_ActiveChild, Brushes.Black, fore), tab.X + 4, tab.Y + 3)
                        m_Tabs.Add(New KeyValuePair(Of Rectangle, DockPanel)(tab, k))
                        x += w + 2
                    Next
                Else
                    g.DrawString(Text, Font, fore, x, 4)
                End If
                ' The caption uses plain system colours and text glyphs for the close and
                ' auto-hide marks, unlike DevExpress, which paints skinned caption buttons.
                If Not m_Collapsed Then g.DrawString(If(m_Visibility = DockVisibility.AutoHide, "_", "×"), Font, fore, Width - 16, 4)
            End Using
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Not CaptionRect.Contains(e.Location) Then Return
            For Each t In m_Tabs
                If t.Key.Contains(e.Location) Then
                    ActiveChild = t.Value
                    Return
                End If
            Next
            If m_Visibility = DockVisibility.AutoHide Then
                SetCollapsed(Not m_Collapsed)
                BringIntoLayout()
            ElseIf e.X >= Width - 20 AndAlso TypeOf Parent IsNot DockPanel Then
                Visibility = DockVisibility.Hidden
            End If
        End Sub
    End Class

    Public Class ControlContainer
        Inherits Panel
        Public Sub New()
            MyBase.Dock = DockStyle.Fill
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize

        Private m_View As Views.BaseView

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property MdiParent As Form
        Public Property MenuManager As Object
        Public ReadOnly Property ViewCollection As New List(Of Views.BaseView)()

        Public Property View As Views.BaseView
            Get
                Return m_View
            End Get
            Set(value As Views.BaseView)
                m_View = value
                If value IsNot Nothing Then value.Manager = Me
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views

    Public Class BaseDocument
        Friend Sub New(form As Form)
            Me.Form = form
        End Sub
        Private m_Image As Image
        Friend Changed As Action
        Public ReadOnly Property Form As Form
        Public Property Image As Image
            Get
                Return m_Image
            End Get
            Set(value As Image)
                m_Image = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Manager As DocumentManager
        Public ReadOnly Property Documents As New List(Of BaseDocument)()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.Tabbed

    Public Class DocumentGroupContainer
        Public Property Element As Object
    End Class

    Public Class Document
        Inherits BaseDocument
        Friend Sub New(form As Form)
            MyBase.New(form)
        End Sub
    End Class

    Public Class TabbedView
        Inherits BaseView

        Private m_Strip As ToolStrip

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property RootContainer As New DocumentGroupContainer()

        Public Function AddDocument(form As Form) As Document
            If form.MdiParent Is Nothing AndAlso Manager IsNot Nothing AndAlso Manager.MdiParent IsNot Nothing Then form.MdiParent = Manager.MdiParent
            Dim doc As New Document(form) With {.Changed = New Action(AddressOf RefreshTabs)}
            Documents.Add(doc)
            AddHandler form.FormClosed, Sub()
                                            Documents.Remove(doc)
                                            RefreshTabs()
                                        End Sub
            AddHandler form.TextChanged, Sub() RefreshTabs()
            AddHandler form.Activated, Sub() RefreshTabs()
            ' Each added form becomes a maximized MDI child of the manager's MdiParent in this
            ' stub. DevExpress instead hosts the form inside the tabbed view's own document area.
            form.WindowState = FormWindowState.Maximized
            If Not form.Visible Then form.Show()
            RefreshTabs()
            Return doc
        End Function

        ''' <summary>
        ''' This stub stands in for the tab headers with a ToolStrip docked above the MDI client and
        ''' rebuilds every button on each change, while the DevExpress TabbedView draws its own
        ''' document tabs. The strip is hidden once no documents are left.
        ''' </summary>
        Private Sub RefreshTabs()
            Dim parent As Form = If(Manager IsNot Nothing, Manager.MdiParent, Nothing)
            If parent Is Nothing AndAlso Documents.Count > 0 Then parent = Documents(0).Form.MdiParent
            If parent Is Nothing OrElse parent.IsDisposed Then Return
            If m_Strip Is Nothing Then
                m_Strip = New ToolStrip() With {.Name = "DocumentTabs", .Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
                parent.Controls.Add(m_Strip)
                Docking.DockManager.ArrangeDocking(parent)
                Dim client = parent.Controls.OfType(Of MdiClient)().FirstOrDefault()
                parent.Controls.SetChildIndex(m_Strip, If(client Is Nothing, 0, parent.Controls.GetChildIndex(client) + 1))
            End If
            m_Strip.Items.Clear()
            For Each d In Documents
                Dim f = d.Form
                m_Strip.Items.Add(New ToolStripButton(DevExpress.XtraBars.Ribbon.RibbonControl.Esc(f.Text), d.Image, Sub() f.Activate()) With {.Checked = f Is parent.ActiveMdiChild})
            Next
            If Documents.Count > 0 Then
                Dim closeButton As New ToolStripButton("×", Nothing, Sub()
                                                                         If parent.ActiveMdiChild IsNot Nothing Then parent.ActiveMdiChild.Close()
                                                                     End Sub) With {.Alignment = ToolStripItemAlignment.Right, .ToolTipText = "Close"}
                m_Strip.Items.Add(closeButton)
            End If
            m_Strip.Visible = Documents.Count > 0
        End Sub
    End Class

End Namespace
