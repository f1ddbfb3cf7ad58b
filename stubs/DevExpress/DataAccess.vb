' Stand-in for DevExpress DataAccess (wizard model contract) (not served by any registry): only what Report Fabricator uses.

Namespace DevExpress.DataAccess.Wizard.Model

    Public Interface IDataSourceModel
    End Interface

End Namespace
