' Stand-in for DevExpress XtraPrinting (printing system, document viewer) (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace DevExpress.XtraPrinting

    ' A document is its text; .prnx files are the stand-in's own XML: <PrintingSystemDocument><Text>..</Text></PrintingSystemDocument>
    Public Class PrintingSystem
        Inherits Component

        Public Property DocumentText As String = ""

        ''' <summary>
        ''' Unlike the real method, which stores the built pages with their layout, this stub writes
        ''' only DocumentText, so no page, formatting or graphic survives a save and load.
        ''' </summary>
        Public Sub SaveDocument(path As String)
            Dim dir = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(path))
            If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            Call New XDocument(New XElement("PrintingSystemDocument", New XElement("Text", If(DocumentText, "")))).Save(path)
        End Sub

        Public Sub LoadDocument(path As String)
            Dim root = XDocument.Load(path, LoadOptions.PreserveWhitespace).Root
            If root Is Nothing OrElse root.Name.LocalName <> "PrintingSystemDocument" Then
                Throw New InvalidDataException("'" & path & "' is not a document of this printing system stand-in.")
            End If
            DocumentText = If(CStr(root.Element("Text")), "")
        End Sub
    End Class

    Public Enum PrintingSystemCommand
        None
        ClosePreview
        Customize
        DocumentMap
        EditPageHF
        ExportCsv
        ExportFile
        ExportGraphic
        ExportHtm
        ExportMht
        ExportPdf
        ExportRtf
        ExportTxt
        ExportXls
        ExportXlsx
        FillBackground
        Find
        HandTool
        Magnifier
        MultiplePages
        Open
        PageMargins
        PageOrientation
        PageSetup
        PaperSize
        Parameters
        Pointer
        Print
        PrintDirect
        Save
        Scale
        SendCsv
        SendFile
        SendGraphic
        SendMht
        SendPdf
        SendRtf
        SendTxt
        SendXls
        SendXlsx
        ShowFirstPage
        ShowLastPage
        ShowNextPage
        ShowPrevPage
        StopPageBuilding
        Watermark
        Zoom
        ZoomIn
        ZoomOut
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting.Drawing

    Public Enum DirectionMode
        Horizontal
        ForwardDiagonal
        BackwardDiagonal
        Vertical
    End Enum

End Namespace

Namespace DevExpress.XtraPrinting.Preview

    ' Shows the text of its DocumentSource (an XtraReport or a PrintingSystem) in a read-only text box.
    Public Class DocumentViewer
        Inherits UserControl

        Private ReadOnly m_Box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Dock = DockStyle.Fill, .Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 10.0F)}
        Private m_Source As Object
        Private m_Text As String = ""

        Public Sub New()
            Controls.Add(m_Box)
        End Sub

        Public Property DocumentSource As Object
            Get
                Return m_Source
            End Get
            Set(value As Object)
                m_Source = value
                Dim report = TryCast(value, DevExpress.XtraReports.UI.XtraReport)
                Dim ps = TryCast(value, PrintingSystem)
                If report IsNot Nothing Then
                    report.CreateDocument()
                    m_Text = report.PrintingSystem.DocumentText
                ElseIf ps IsNot Nothing Then
                    m_Text = ps.DocumentText
                Else
                    m_Text = ""
                End If
                m_Box.Text = m_Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            End Set
        End Property

        Public ReadOnly Property DocumentText As String
            Get
                Return m_Text
            End Get
        End Property
    End Class

End Namespace
