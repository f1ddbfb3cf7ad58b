' Replaces the report wizard's data-source-type page so that choosing an XPO source jumps straight
' to the connection properties page. Any other choice follows the base page's usual next-page
' logic.
Imports DevExpress.DataAccess.Sql
Imports DevExpress.DataAccess.Wizard.Model
Imports DevExpress.DataAccess.Wizard.Presenters
Imports DevExpress.DataAccess.Wizard.Views
Imports DevExpress.DataAccess.Wizard
Imports DevExpress.Entity.ProjectModel
Imports DevExpress.XtraReports.Wizards3


Public Class MyChooseDataSourceTypePage(Of TModel As IDataSourceModel)
    Inherits ChooseDataSourceTypePage(Of XtraReportModel)
    Public Sub New(ByVal view As IChooseDataSourceTypePageView, ByVal context As IWizardRunnerContext, _
        ByVal dataConnections As IEnumerable(Of SqlDataConnection), _
        ByVal solutionTypesProvider As ISolutionTypesProvider, _
        ByVal options As SqlWizardOptions)
        MyBase.New(view, context, dataConnections, solutionTypesProvider, options)
    End Sub

    ''' <summary>
    ''' The Xpo check runs first, so the base routing is consulted only for non-Xpo types.
    ''' </summary>
    Public Overrides Function GetNextPageType() As System.Type
        If Me.View.DataSourceType = DataSourceType.Xpo Then
            Return GetType(ConnectionPropertiesPage(Of XtraReportModel))
        End If

        Return MyBase.GetNextPageType()
    End Function
End Class
