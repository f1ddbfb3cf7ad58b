' Stand-in for DevExpress XtraReports end-user designer ribbon, dock and editor items (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel

Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportCommand
        None
        AlignBottom
        AlignHorizontalCenters
        AlignLeft
        AlignRight
        AlignToGrid
        AlignTop
        AlignVerticalCenters
        BackColor
        BringToFront
        CenterHorizontally
        CenterVertically
        Close
        Copy
        Cut
        [Exit]
        FontBold
        FontItalic
        FontUnderline
        ForeColor
        HorizSpaceConcatenate
        HorizSpaceDecrease
        HorizSpaceIncrease
        HorizSpaceMakeEqual
        HtmlBackward
        HtmlFind
        HtmlForward
        HtmlHome
        HtmlRefresh
        JustifyCenter
        JustifyJustify
        JustifyLeft
        JustifyRight
        NewReport
        NewReportWizard
        OpenFile
        Paste
        Redo
        SaveAll
        SaveFile
        SaveFileAs
        SendToBack
        ShowScriptsTab
        SizeToControl
        SizeToControlHeight
        SizeToControlWidth
        SizeToGrid
        Undo
        VertSpaceConcatenate
        VertSpaceDecrease
        VertSpaceIncrease
        VertSpaceMakeEqual
        Zoom
        ZoomIn
        ZoomOut
    End Enum

    Public Enum XRDesignRibbonPageGroupKind
        Alignment
        Edit
        File
        Font
        HtmlNavigation
        Layout
        Scripts
        View
        Zoom
    End Enum

    ''' <summary>
    ''' DevExpress's report designer runs the item's Command when it is clicked. Here Command is
    ''' only a stored value, and a click raises nothing but the ordinary ItemClick.
    ''' </summary>
    Public Class CommandBarItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property Command As ReportCommand
    End Class

    Public Class CommandColorBarItem
        Inherits CommandBarItem
    End Class

    Public Class ScriptsCommandBarItem
        Inherits CommandBarItem
    End Class

    ''' <summary>
    ''' ShowDockPanels, ShowToolbars and ShowCustomizationItem are stored but never read. No list of
    ''' panels or toolbars is built, unlike the designer's item in DevExpress.
    ''' </summary>
    Public Class BarDockPanelsListItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Property ShowDockPanels As Boolean
        Public Property ShowToolbars As Boolean
        Public Property ShowCustomizationItem As Boolean
    End Class

    Public Class XRDesignBarButtonGroup
        Inherits DevExpress.XtraBars.BarButtonGroup
    End Class

    Public Class XRDesignRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class XRToolboxRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class XRHtmlRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
    End Class

    Public Class XRToolboxPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
    End Class

    Public Class XRDesignRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Property Kind As XRDesignRibbonPageGroupKind
    End Class

    Public Class XRDesignDockManager
        Inherits DevExpress.XtraBars.Docking.DockManager
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>
    ''' These dock panels are empty DockPanels. Unlike the designer panels in DevExpress, they
    ''' contain no toolbox, field list, property grid or other content of their own.
    ''' </summary>
    Public Class ToolBoxDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class FieldListDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class PropertyGridDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class ReportExplorerDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class ErrorListDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class GroupAndSortDockPanel
        Inherits DevExpress.XtraBars.Docking.DockPanel
    End Class

    Public Class DesignControlContainer
        Inherits DevExpress.XtraBars.Docking.ControlContainer
    End Class

    Public Class DesignRepositoryItemComboBox
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class

    Public Class RecentlyUsedItemsComboBox
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    End Class

End Namespace
