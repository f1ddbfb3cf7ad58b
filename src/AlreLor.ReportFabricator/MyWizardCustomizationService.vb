' Hooks into the report wizard's creation steps. It builds no data source itself and, when
' creating a report, only stamps a watermark on unregistered copies.
Imports DevExpress.DataAccess.Wizard.Model
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Wizards3

Class MyWizardCustomizationService
    Implements IWizardCustomizationService
    ''' <summary>
    ''' Clears both out parameters and returns False, signalling that no data source was produced
    ''' here.
    ''' </summary>
    Public Function TryCreateDataSource(ByVal model As IDataSourceModel, <System.Runtime.InteropServices.Out()> ByRef dataSource As Object, <System.Runtime.InteropServices.Out()> ByRef dataMember As String) As Boolean Implements IWizardCustomizationService.TryCreateDataSource
        dataSource = Nothing
        dataMember = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Works on the report already rooted in the designer host, and returns False whether or not
    ''' the watermark was added.
    ''' </summary>
    Public Function TryCreateReport(ByVal designerHost As System.ComponentModel.Design.IDesignerHost, ByVal model As XtraReportModel, ByVal dataSource As Object, ByVal dataMember As String) As Boolean Implements IWizardCustomizationService.TryCreateReport
        Dim report As XtraReport = TryCast(designerHost.RootComponent, XtraReport)

        If Not LicenseHelpers.IsRegisteredProduct Then
            report.Watermark.Text = "YOU WILL NOT SEE THIS IN LICENSED VERSION :)"
            report.Watermark.TextDirection = DirectionMode.BackwardDiagonal
        End If
        Return False
    End Function
End Class
