' Stand-in for DevExpress XtraReports end-user designer (MDI controller, ribbon controller, plain design view) (not served by any registry): only what Report Fabricator uses.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI

Namespace DevExpress.XtraReports.UserDesigner

    ' Opens one report at a time and shows it in a plain design view (XRDesignPanel) docked on its Form.
    Public Class XRDesignMdiController
        Inherits Component

        Private ReadOnly m_Services As New Dictionary(Of Type, Object)
        Private ReadOnly m_Panel As New XRDesignPanel()
        Private m_Form As Form
        Private m_Container As Control
        Private m_NewCount As Integer

        Public Event ActiveReportChanged As EventHandler

        Public Sub New()
            DesignPanelListeners = New XRDesignPanelListenerCollection(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>
        ''' Stored only: this stub shows no item images, so the value changes nothing, whereas the
        ''' real controller uses it for the images of its default UI.
        ''' </summary>
        Public Property AllowDefaultSvgImages As DevExpress.Utils.DefaultBoolean
        Public ReadOnly Property DesignPanelListeners As XRDesignPanelListenerCollection

        Public Property Form As Form
            Get
                Return m_Form
            End Get
            Set(value As Form)
                m_Form = value
                HostPanel()
            End Set
        End Property

        Public Property ContainerControl As Control
            Get
                Return m_Container
            End Get
            Set(value As Control)
                m_Container = value
                HostPanel()
            End Set
        End Property

        Public ReadOnly Property ActiveDesignPanel As XRDesignPanel
            Get
                Return m_Panel
            End Get
        End Property

        Public ReadOnly Property ActiveReport As XtraReport
            Get
                Return m_Panel.Report
            End Get
        End Property

        Public ReadOnly Property ActiveFileName As String
            Get
                Return m_Panel.FileName
            End Get
        End Property

        Private Sub HostPanel()
            Dim host As Control = If(m_Container, CType(m_Form, Control))
            If host Is Nothing OrElse m_Panel.Parent Is host Then Return
            m_Panel.Dock = DockStyle.Fill
            host.Controls.Add(m_Panel)
            m_Panel.BringToFront()
        End Sub

        Public Sub AddService(serviceType As Type, service As Object)
            m_Services(serviceType) = service
        End Sub

        Protected Overrides Function GetService(service As Type) As Object
            Dim s As Object = Nothing
            If service IsNot Nothing AndAlso m_Services.TryGetValue(service, s) Then Return s
            Return MyBase.GetService(service)
        End Function

        Friend Function FindService(service As Type) As Object
            Return GetService(service)
        End Function

        ''' <summary>
        ''' Only a ribbon controller among listener controls is linked; any other design control
        ''' added as a listener stays unconnected, while the real controller connects such controls
        ''' to its design panels.
        ''' </summary>
        Friend Sub OnListenerAdded(listener As XRDesignPanelListener)
            Dim rc = TryCast(listener?.DesignControl, XRDesignRibbonController)
            If rc IsNot Nothing Then rc.XRDesignMdiController = Me
        End Sub

        ''' <summary>
        ''' Unlike the real MDI controller, which opens each report in a document of its own, every
        ''' OpenReport overload replaces the report in the single panel, and the report shown before
        ''' is dropped without any prompt to save it.
        ''' </summary>
        Public Sub OpenReport(report As XtraReport)
            ShowReport(report, Nothing)
        End Sub

        Public Sub OpenReport(path As String)
            Dim r As New XtraReport()
            r.LoadLayout(path)
            ShowReport(r, System.IO.Path.GetFullPath(path))
        End Sub

        Public Sub OpenReport()
            Dim ext = ReportExtension()
            Using dlg As New OpenFileDialog With {.DefaultExt = ext.TrimStart("."c), .Filter = ReportFilter(ext), .CheckFileExists = True}
                Dim root = DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.RootDirectory
                If Not String.IsNullOrEmpty(root) Then dlg.InitialDirectory = root
                If dlg.ShowDialog(m_Form) = DialogResult.OK Then OpenReport(dlg.FileName)
            End Using
        End Sub

        Public Sub CreateNewReport()
            m_NewCount += 1
            OpenReport(New XtraReport With {.Name = "Report" & m_NewCount})
        End Sub

        ' The wizard runs without pages here: it asks the registered IWizardCustomizationService to
        ' create the data source and the report on a designer host whose root is a new report.
        Public Sub CreateNewReportWizard()
            m_NewCount += 1
            ' The model stays empty since no wizard pages run, unlike the real wizard, whose model
            ' holds what the user chose.
            Dim model As New DevExpress.XtraReports.Wizards3.XtraReportModel()
            Dim host As New ReportDesignerHost(Me, New XtraReport With {.Name = "Report" & m_NewCount})
            Dim svc = TryCast(GetService(GetType(DevExpress.XtraReports.Wizards3.IWizardCustomizationService)), DevExpress.XtraReports.Wizards3.IWizardCustomizationService)
            If svc IsNot Nothing Then
                Dim dataSource As Object = Nothing
                Dim dataMember As String = Nothing
                ' Both Boolean results are ignored: when the service returns False the real wizard
                ' builds the data source or report itself, while here the report from the host
                ' opens as it is, with no labels if the service added none.
                svc.TryCreateDataSource(model, dataSource, dataMember)
                svc.TryCreateReport(host, model, dataSource, dataMember)
            End If
            OpenReport(CType(host.RootComponent, XtraReport))
        End Sub

        Public Sub Save()
            If ActiveReport Is Nothing Then Return
            If String.IsNullOrEmpty(ActiveFileName) Then SaveAs() Else SaveAs(ActiveFileName)
        End Sub

        Public Sub SaveAs()
            If ActiveReport Is Nothing Then Return
            Dim ext = ReportExtension()
            Using dlg As New SaveFileDialog With {.DefaultExt = ext.TrimStart("."c), .Filter = ReportFilter(ext), .AddExtension = True, .FileName = ActiveReport.Name}
                Dim root = DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.RootDirectory
                If Not String.IsNullOrEmpty(root) Then dlg.InitialDirectory = root
                If dlg.ShowDialog(m_Form) = DialogResult.OK Then SaveAs(dlg.FileName)
            End Using
        End Sub

        Public Sub SaveAs(path As String)
            If ActiveReport Is Nothing Then Return
            ActiveReport.SaveLayout(path)
            m_Panel.FileName = System.IO.Path.GetFullPath(path)
            RaiseEvent ActiveReportChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub CloseReport()
            ShowReport(Nothing, Nothing)
        End Sub

        Private Sub ShowReport(report As XtraReport, fileName As String)
            m_Panel.SetReport(report, fileName)
            If m_Panel.Parent IsNot Nothing Then m_Panel.BringToFront()
            RaiseEvent ActiveReportChanged(Me, EventArgs.Empty)
        End Sub

        Private Shared Function ReportExtension() As String
            Dim ext = DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.Extension
            If String.IsNullOrEmpty(ext) Then ext = ".repx"
            If Not ext.StartsWith(".") Then ext = "." & ext
            Return ext
        End Function

        Private Shared Function ReportFilter(ext As String) As String
            Return "Report files (*" & ext & ")|*" & ext & "|All files (*.*)|*.*"
        End Function
    End Class

    ' The plain design view: a read-only text of the open report's name, file, watermark and labels.
    Public Class XRDesignPanel
        Inherits Panel

        Private ReadOnly m_Box As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Dock = DockStyle.Fill, .Font = New System.Drawing.Font(System.Drawing.FontFamily.GenericMonospace, 10.0F)}
        Private m_Report As XtraReport
        Private m_FileName As String
        Private m_Text As String = ""

        Public Sub New()
            Controls.Add(m_Box)
            RefreshView()
        End Sub

        Public ReadOnly Property Report As XtraReport
            Get
                Return m_Report
            End Get
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Friend Set(value As String)
                m_FileName = value
                RefreshView()
            End Set
        End Property

        Public ReadOnly Property ViewText As String
            Get
                Return m_Text
            End Get
        End Property

        Friend Sub SetReport(report As XtraReport, fileName As String)
            If m_Report IsNot Nothing Then RemoveHandler m_Report.Changed, AddressOf OnReportChanged
            m_Report = report
            m_FileName = fileName
            If m_Report IsNot Nothing Then AddHandler m_Report.Changed, AddressOf OnReportChanged
            RefreshView()
        End Sub

        Private Sub OnReportChanged(sender As Object, e As EventArgs)
            RefreshView()
        End Sub

        Public Sub RefreshView()
            Dim sb As New StringBuilder()
            If m_Report Is Nothing Then
                sb.AppendLine("No report is open.")
                sb.AppendLine("Use New Report, New Report via Wizard or Open to start.")
            Else
                sb.AppendLine("Report: " & m_Report.Name)
                sb.AppendLine("File: " & If(String.IsNullOrEmpty(m_FileName), "(not saved)", m_FileName))
                sb.AppendLine("Watermark: " & If(String.IsNullOrEmpty(m_Report.Watermark.Text), "(none)", m_Report.Watermark.Text & " (" & m_Report.Watermark.TextDirection.ToString() & ")"))
                sb.AppendLine("Labels: " & m_Report.Labels.Count)
                For Each l In m_Report.Labels
                    sb.AppendLine("  " & l.Name & ": " & l.Text)
                Next
            End If
            m_Text = sb.ToString()
            m_Box.Text = m_Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        End Sub
    End Class

    Public Class XRDesignPanelListener
        Public Property DesignControl As Object
    End Class

    Public Class XRDesignPanelListenerCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRDesignPanelListener)
        Private ReadOnly m_Owner As XRDesignMdiController

        Friend Sub New(owner As XRDesignMdiController)
            m_Owner = owner
        End Sub

        Public Sub AddRange(listeners As XRDesignPanelListener())
            For Each l In listeners
                Add(l)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As XRDesignPanelListener)
            MyBase.InsertItem(index, item)
            m_Owner.OnListenerAdded(item)
        End Sub
    End Class

    ' Turns the ribbon's file commands into calls on the MDI controller.
    Public Class XRDesignRibbonController
        Inherits Component
        Implements ISupportInitialize

        Private m_Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Private m_Controller As XRDesignMdiController

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property RibbonStatusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Public Property XRDesignDockManager As XRDesignDockManager

        Public Property RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
            Get
                Return m_Ribbon
            End Get
            Set(value As DevExpress.XtraBars.Ribbon.RibbonControl)
                If m_Ribbon IsNot Nothing Then RemoveHandler m_Ribbon.ItemClick, AddressOf OnRibbonItemClick
                m_Ribbon = value
                If m_Ribbon IsNot Nothing Then AddHandler m_Ribbon.ItemClick, AddressOf OnRibbonItemClick
            End Set
        End Property

        Public Property XRDesignMdiController As XRDesignMdiController
            Get
                Return m_Controller
            End Get
            Set(value As XRDesignMdiController)
                If m_Controller IsNot Nothing Then RemoveHandler m_Controller.ActiveReportChanged, AddressOf OnActiveReportChanged
                m_Controller = value
                If m_Controller IsNot Nothing Then AddHandler m_Controller.ActiveReportChanged, AddressOf OnActiveReportChanged
                UpdateCommands()
            End Set
        End Property

        Private Sub OnActiveReportChanged(sender As Object, e As EventArgs)
            UpdateCommands()
        End Sub

        Private Sub OnRibbonItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
            Dim item = TryCast(e.Item, CommandBarItem)
            If item Is Nothing OrElse m_Controller Is Nothing Then Return
            Select Case item.Command
                Case ReportCommand.NewReport : m_Controller.CreateNewReport()
                Case ReportCommand.NewReportWizard : m_Controller.CreateNewReportWizard()
                Case ReportCommand.OpenFile : m_Controller.OpenReport()
                ' SaveAll saves only the single open report, since the stub holds one at a time,
                ' where the real designer saves every open document.
                Case ReportCommand.SaveFile, ReportCommand.SaveAll : m_Controller.Save()
                Case ReportCommand.SaveFileAs : m_Controller.SaveAs()
                Case ReportCommand.Close : m_Controller.CloseReport()
                Case ReportCommand.Exit : If m_Controller.Form IsNot Nothing Then m_Controller.Form.Close()
            End Select
        End Sub

        ' Enables the commands the stand-in carries out; the others stay as the designer set them.
        Private Sub UpdateCommands()
            If m_Ribbon Is Nothing OrElse m_Controller Is Nothing Then Return
            Dim hasReport = m_Controller.ActiveReport IsNot Nothing
            For Each o As Object In m_Ribbon.Items
                Dim item = TryCast(o, CommandBarItem)
                If item Is Nothing Then Continue For
                Select Case item.Command
                    Case ReportCommand.NewReport, ReportCommand.NewReportWizard, ReportCommand.OpenFile, ReportCommand.Exit
                        item.Enabled = True
                    Case ReportCommand.SaveFile, ReportCommand.SaveAll, ReportCommand.SaveFileAs, ReportCommand.Close
                        item.Enabled = hasReport
                End Select
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            UpdateCommands()
        End Sub
    End Class

    ' The designer host handed to the wizard customization service; only its root report and services are used.
    Friend Class ReportDesignerHost
        Implements IDesignerHost

        Private ReadOnly m_Controller As XRDesignMdiController
        Private ReadOnly m_Root As XtraReport
        Private ReadOnly m_Components As New System.ComponentModel.Container()

        Public Sub New(controller As XRDesignMdiController, root As XtraReport)
            m_Controller = controller
            m_Root = root
        End Sub

        Public Event Activated As EventHandler Implements IDesignerHost.Activated
        Public Event Deactivated As EventHandler Implements IDesignerHost.Deactivated
        Public Event LoadComplete As EventHandler Implements IDesignerHost.LoadComplete
        Public Event TransactionClosed As DesignerTransactionCloseEventHandler Implements IDesignerHost.TransactionClosed
        Public Event TransactionClosing As DesignerTransactionCloseEventHandler Implements IDesignerHost.TransactionClosing
        Public Event TransactionOpened As EventHandler Implements IDesignerHost.TransactionOpened
        Public Event TransactionOpening As EventHandler Implements IDesignerHost.TransactionOpening

        Public ReadOnly Property RootComponent As IComponent Implements IDesignerHost.RootComponent
            Get
                Return m_Root
            End Get
        End Property

        Public ReadOnly Property RootComponentClassName As String Implements IDesignerHost.RootComponentClassName
            Get
                Return GetType(XtraReport).FullName
            End Get
        End Property

        Public ReadOnly Property Container As IContainer Implements IDesignerHost.Container
            Get
                Return m_Components
            End Get
        End Property

        Public ReadOnly Property InTransaction As Boolean Implements IDesignerHost.InTransaction
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property Loading As Boolean Implements IDesignerHost.Loading
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property TransactionDescription As String Implements IDesignerHost.TransactionDescription
            Get
                Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Services come only from the controller's AddService entries or its site; a full designer
        ''' host also offers its own designer services, such as IComponentChangeService, which here
        ''' give Nothing unless registered on the controller.
        ''' </summary>
        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            Return m_Controller.FindService(serviceType)
        End Function

        ''' <summary>
        ''' Every member from here to the end of the class throws NotSupportedException, so a wizard
        ''' service that creates or destroys components, opens a transaction, asks for a designer or
        ''' type, or adds or removes services through this host fails, where a full designer host
        ''' would carry these out.
        ''' </summary>
        Public Sub Activate() Implements IDesignerHost.Activate
            Throw New NotSupportedException()
        End Sub

        Public Function CreateComponent(componentClass As Type) As IComponent Implements IDesignerHost.CreateComponent
            Throw New NotSupportedException()
        End Function

        Public Function CreateComponent(componentClass As Type, name As String) As IComponent Implements IDesignerHost.CreateComponent
            Throw New NotSupportedException()
        End Function

        Public Function CreateTransaction() As DesignerTransaction Implements IDesignerHost.CreateTransaction
            Throw New NotSupportedException()
        End Function

        Public Function CreateTransaction(description As String) As DesignerTransaction Implements IDesignerHost.CreateTransaction
            Throw New NotSupportedException()
        End Function

        Public Sub DestroyComponent(component As IComponent) Implements IDesignerHost.DestroyComponent
            Throw New NotSupportedException()
        End Sub

        Public Function GetDesigner(component As IComponent) As IDesigner Implements IDesignerHost.GetDesigner
            Throw New NotSupportedException()
        End Function

        Public Overloads Function [GetType](typeName As String) As Type Implements IDesignerHost.GetType
            Throw New NotSupportedException()
        End Function

        Public Sub AddService(serviceType As Type, serviceInstance As Object) Implements IServiceContainer.AddService
            Throw New NotSupportedException()
        End Sub

        Public Sub AddService(serviceType As Type, serviceInstance As Object, promote As Boolean) Implements IServiceContainer.AddService
            Throw New NotSupportedException()
        End Sub

        Public Sub AddService(serviceType As Type, callback As ServiceCreatorCallback) Implements IServiceContainer.AddService
            Throw New NotSupportedException()
        End Sub

        Public Sub AddService(serviceType As Type, callback As ServiceCreatorCallback, promote As Boolean) Implements IServiceContainer.AddService
            Throw New NotSupportedException()
        End Sub

        Public Sub RemoveService(serviceType As Type) Implements IServiceContainer.RemoveService
            Throw New NotSupportedException()
        End Sub

        Public Sub RemoveService(serviceType As Type, promote As Boolean) Implements IServiceContainer.RemoveService
            Throw New NotSupportedException()
        End Sub
    End Class

End Namespace
