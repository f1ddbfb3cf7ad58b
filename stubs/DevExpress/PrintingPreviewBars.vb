' Stand-in for DevExpress XtraPrinting print preview ribbon items (not served by any registry): only what Report Fabricator uses.

Namespace DevExpress.XtraPrinting.Preview

    Public Enum PrintPreviewRibbonPageGroupKind
        Background
        Close
        Document
        Export
        Navigation
        PageSetup
        Print
        Zoom
    End Enum

    Public Class PrintPreviewBarItem
        Inherits DevExpress.XtraBars.BarButtonItem
        ''' <summary>
        ''' Only stored: clicking the item runs no printing command here, unlike the real preview
        ''' ribbon, which carries it out.
        ''' </summary>
        Public Property Command As DevExpress.XtraPrinting.PrintingSystemCommand
        Public Property ContextSpecifier As Object
    End Class

    Public Class PrintPreviewStaticItem
        Inherits DevExpress.XtraBars.BarStaticItem
        Public Property Type As String
    End Class

    Public Class ProgressBarEditItem
        Inherits DevExpress.XtraBars.BarEditItem
        Public Property ContextSpecifier As Object
    End Class

    Public Class ZoomTrackBarEditItem
        Inherits DevExpress.XtraBars.BarEditItem
        Public Property ContextSpecifier As Object
        Public Property Range As Integer()
    End Class

    Public Class PrintPreviewRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
        Public Property ContextSpecifier As Object
    End Class

    Public Class PrintPreviewRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Property ContextSpecifier As Object
        Public Property Kind As PrintPreviewRibbonPageGroupKind
    End Class

End Namespace
