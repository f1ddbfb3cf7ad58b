' Stand-in for DevExpress XtraReports (report object, configuration, wizard contracts) (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Xml.Linq

Namespace DevExpress.XtraReports.Configuration

    Public Class Settings
        Public Shared ReadOnly Property [Default] As New Settings()
        Public ReadOnly Property StorageOptions As New StorageOptions()
        Public Property ShowUserFriendlyNamesInUserDesigner As Boolean
    End Class

    Public Class StorageOptions
        Public Property Extension As String = ".repx"
        Public Property RootDirectory As String = ""
    End Class

    Public Class DesignSettings
        Public Shared ReadOnly Property [Default] As New DesignSettings()
        Public ReadOnly Property ChartOptions As New ChartOptions()
    End Class

    Public Class ChartOptions
        Public Property ShowWizard As Boolean
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    ' The stand-in report: a name, a watermark and a list of labels, stored as its own plain XML:
    ' <XtraReport Name=".." WatermarkText=".." WatermarkDirection=".."><Label Name=".." Text=".."/></XtraReport>
    Public Class XtraReport
        Inherits Component

        Private m_Name As String = ""
        Public Event Changed As EventHandler

        Public Sub New()
            Watermark = New XRWatermark(Me)
            Labels = New XRLabelCollection(Me)
            PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem()
        End Sub

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                m_Name = If(value, "")
                OnChanged()
            End Set
        End Property

        Public ReadOnly Property Watermark As XRWatermark
        Public ReadOnly Property Labels As XRLabelCollection
        Public ReadOnly Property PrintingSystem As DevExpress.XtraPrinting.PrintingSystem

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Unlike the real SaveLayout, which writes the whole report definition with its bands,
        ''' controls and styles, this stub writes only the name, watermark and label texts.
        ''' </summary>
        Public Sub SaveLayout(path As String)
            Dim root As New XElement("XtraReport", New XAttribute("Name", Name),
                New XAttribute("WatermarkText", If(Watermark.Text, "")),
                New XAttribute("WatermarkDirection", Watermark.TextDirection.ToString()))
            For Each l In Labels
                root.Add(New XElement("Label", New XAttribute("Name", If(l.Name, "")), New XAttribute("Text", If(l.Text, ""))))
            Next
            Dim dir = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(path))
            If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
            Call New XDocument(root).Save(path)
        End Sub

        ''' <summary>
        ''' Only this stub's own XML loads: a layout saved by the real report designer has another
        ''' root element or is not XML at all, so loading it throws instead of giving a report.
        ''' </summary>
        Public Sub LoadLayout(path As String)
            Dim root = XDocument.Load(path).Root
            If root Is Nothing OrElse root.Name.LocalName <> "XtraReport" Then
                Throw New InvalidDataException("'" & path & "' is not a report layout of this report engine stand-in.")
            End If
            m_Name = If(CStr(root.Attribute("Name")), System.IO.Path.GetFileNameWithoutExtension(path))
            Watermark.SetSilently(If(CStr(root.Attribute("WatermarkText")), ""), ParseDirection(CStr(root.Attribute("WatermarkDirection"))))
            Labels.ClearSilently()
            For Each e In root.Elements("Label")
                Labels.AddSilently(New XRLabel With {.Name = CStr(e.Attribute("Name")), .Text = CStr(e.Attribute("Text"))})
            Next
            OnChanged()
        End Sub

        Public Shared Function FromFile(path As String) As XtraReport
            Dim r As New XtraReport()
            r.LoadLayout(path)
            Return r
        End Function

        Private Shared Function ParseDirection(s As String) As DevExpress.XtraPrinting.Drawing.DirectionMode
            Dim d As DevExpress.XtraPrinting.Drawing.DirectionMode
            If s IsNot Nothing AndAlso [Enum].TryParse(s, True, d) Then Return d
            Return DevExpress.XtraPrinting.Drawing.DirectionMode.Horizontal
        End Function

        ' Builds the report's single page as text into PrintingSystem.DocumentText.
        Public Sub CreateDocument()
            Dim sb As New StringBuilder()
            sb.AppendLine("Report: " & Name)
            If Not String.IsNullOrEmpty(Watermark.Text) Then sb.AppendLine("Watermark: " & Watermark.Text & " (" & Watermark.TextDirection.ToString() & ")")
            sb.AppendLine()
            For Each l In Labels
                sb.AppendLine(l.Text)
            Next
            PrintingSystem.DocumentText = sb.ToString()
        End Sub
    End Class

    Public Class XRWatermark
        Private ReadOnly m_Owner As XtraReport
        Private m_Text As String = ""
        Private m_Direction As DevExpress.XtraPrinting.Drawing.DirectionMode

        Friend Sub New(owner As XtraReport)
            m_Owner = owner
        End Sub

        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "")
                m_Owner.OnChanged()
            End Set
        End Property

        Public Property TextDirection As DevExpress.XtraPrinting.Drawing.DirectionMode
            Get
                Return m_Direction
            End Get
            Set(value As DevExpress.XtraPrinting.Drawing.DirectionMode)
                m_Direction = value
                m_Owner.OnChanged()
            End Set
        End Property

        Friend Sub SetSilently(text As String, direction As DevExpress.XtraPrinting.Drawing.DirectionMode)
            m_Text = text
            m_Direction = direction
        End Sub
    End Class

    Public Class XRLabel
        Private m_Text As String = ""
        Friend Report As XtraReport
        Public Property Name As String = ""
        Public Property Text As String
            Get
                Return m_Text
            End Get
            Set(value As String)
                m_Text = If(value, "")
                If Report IsNot Nothing Then Report.OnChanged()
            End Set
        End Property
    End Class

    Public Class XRLabelCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRLabel)
        Private ReadOnly m_Owner As XtraReport
        Private m_Silent As Boolean

        Friend Sub New(owner As XtraReport)
            m_Owner = owner
        End Sub

        Public Overloads Function Add(name As String, text As String) As XRLabel
            Dim l As New XRLabel With {.Name = name, .Text = text}
            Add(l)
            Return l
        End Function

        Friend Sub AddSilently(l As XRLabel)
            m_Silent = True
            Try : Add(l) : Finally : m_Silent = False : End Try
        End Sub

        Friend Sub ClearSilently()
            m_Silent = True
            Try : Clear() : Finally : m_Silent = False : End Try
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XRLabel)
            item.Report = m_Owner
            MyBase.InsertItem(index, item)
            If Not m_Silent Then m_Owner.OnChanged()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As XRLabel)
            item.Report = m_Owner
            MyBase.SetItem(index, item)
            If Not m_Silent Then m_Owner.OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Not m_Silent Then m_Owner.OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Not m_Silent Then m_Owner.OnChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.Wizards3

    Public Class XtraReportModel
        Implements DevExpress.DataAccess.Wizard.Model.IDataSourceModel
    End Class

    Public Interface IWizardCustomizationService
        Function TryCreateDataSource(model As DevExpress.DataAccess.Wizard.Model.IDataSourceModel, <System.Runtime.InteropServices.Out()> ByRef dataSource As Object, <System.Runtime.InteropServices.Out()> ByRef dataMember As String) As Boolean
        Function TryCreateReport(designerHost As System.ComponentModel.Design.IDesignerHost, model As XtraReportModel, dataSource As Object, dataMember As String) As Boolean
    End Interface

End Namespace
