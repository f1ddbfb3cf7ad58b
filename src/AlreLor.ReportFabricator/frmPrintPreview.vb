''' <summary>
''' Shows a saved document (.prnx) or a report layout in a document viewer, as a tab of the main window.
''' </summary>
Public Class frmPrintPreview
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DocumentViewer1 As DevExpress.XtraPrinting.Preview.DocumentViewer

    Public Sub New()
        Me.Name = "frmPrintPreview"
        DocumentViewer1 = New DevExpress.XtraPrinting.Preview.DocumentViewer With {.Name = "DocumentViewer1", .Dock = DockStyle.Fill}
        Me.Controls.Add(DocumentViewer1)
        Me.ClientSize = New Size(800, 600)
        Me.Text = "Print Preview"
    End Sub

    Public Sub OpenReport(path As String)
        If String.Equals(IO.Path.GetExtension(path), ".prnx", StringComparison.OrdinalIgnoreCase) Then
            Dim ps As New DevExpress.XtraPrinting.PrintingSystem()
            ps.LoadDocument(path)
            DocumentViewer1.DocumentSource = ps
        Else
            Dim r As New DevExpress.XtraReports.UI.XtraReport()
            r.LoadLayout(path)
            DocumentViewer1.DocumentSource = r
        End If
        Me.Text = IO.Path.GetFileName(path)
    End Sub

End Class
