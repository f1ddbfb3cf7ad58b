Imports System.IO
Imports System.Reflection
Imports AlreLor.ReportFabricator.Utilities
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.UI
Imports Xunit

''' <summary>
''' The report designer and viewer windows as the main window's ribbon, command line and file
''' drops open them.
''' </summary>
Public Class ReportTests
    Private ReadOnly m_Main As frmMain = TestEnvironment.MainForm

    Private Sub Click(tag As String)
        OnUi(Sub() m_Main.RibbonControl1.PerformClick(m_Main.RibbonControl1.Items.OfType(Of BarItem)().First(Function(i) CStr(i.Tag) = tag)))
    End Sub

    ''' <summary>
    ''' Waits for the designer window that the last action opened to hold a report.
    ''' </summary>
    Private Function OpenedReport() As XtraReport
        For i As Integer = 1 To 100
            Dim report = OnUi(Function() Application.OpenForms.OfType(Of frmReportDesign)().LastOrDefault()?.ReportDesigner1.ActiveReport)
            If report IsNot Nothing Then Return report
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("No report opened in the designer.")
    End Function

    Private Sub CloseDesigners()
        OnUi(Sub()
                 For Each frm In Application.OpenForms.OfType(Of frmReportDesign)().ToList()
                     frm.Close()
                 Next
             End Sub)
    End Sub

    Private Function SavedReport(name As String) As String
        Dim file As String = TempFile(name & ".reportfb")
        Dim report As New XtraReport() With {.Name = name}
        report.Labels.Add(New XRLabel() With {.Name = "lblTitle", .Text = "Sales of " & name})
        report.SaveLayout(file)
        Return file
    End Function

    <Fact>
    Public Sub NewReportOpensTheDesignerMaximized()
        CloseDesigners()
        Click("NewReport")
        Assert.NotNull(OpenedReport())
        Assert.Equal(FormWindowState.Maximized, OnUi(Function() Application.OpenForms.OfType(Of frmReportDesign)().Single().WindowState))
        CloseDesigners()
    End Sub

    <Fact>
    Public Sub WizardReportOfATrialCopyGetsTheWatermark()
        CloseDesigners()
        Click("NewReportWizard")
        Assert.Equal("YOU WILL NOT SEE THIS IN LICENSED VERSION :)", OpenedReport().Watermark.Text)
        Assert.Equal(DevExpress.XtraPrinting.Drawing.DirectionMode.BackwardDiagonal, OpenedReport().Watermark.TextDirection)
        CloseDesigners()
    End Sub

    <Fact>
    Public Sub OpenDesignerAndOpenReportFileShowTheDesigner()
        CloseDesigners()
        Click("OpenDesigner")
        Assert.True(OnUi(Function() Application.OpenForms.OfType(Of frmReportDesign)().Single().Visible))
        CloseDesigners()

        ' The file dialog uses the report extension; cancelling it leaves the designer empty.
        Dim filter As String = Nothing
        OnUi(Sub() m_Main.RibbonControl1.PerformClick(m_Main.RibbonControl1.Items.OfType(Of BarItem)().First(Function(i) CStr(i.Tag) = "OpenReportInDesigner")))
        For i As Integer = 1 To 50
            Dim dialog = OnUi(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name.Contains("FileDialog")))
            If dialog IsNot Nothing Then
                OnUi(Sub() dialog.Close())
                Exit For
            End If
            Threading.Thread.Sleep(100)
        Next
        Assert.Null(OnUi(Function() Application.OpenForms.OfType(Of frmReportDesign)().Single().ReportDesigner1.ActiveReport))
        CloseDesigners()
    End Sub

    <Fact>
    Public Sub CommandLineOpensTheViewerAndTheDesigner()
        Dim viewed As String = SavedReport("Viewed")
        Dim edited As String = SavedReport("Edited")
        CloseDesigners()
        Try
            MyAppContext.CommandLine = New CommandLineArguments({"-open", viewed, "-edit", edited})
            Assert.True(OnUi(Function() CBool(GetType(frmMain).GetMethod("ProcessCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m_Main, Nothing))))
        Finally
            MyAppContext.CommandLine = New CommandLineArguments({})
        End Try

        Dim preview = OnUi(Function() m_Main.MdiChildren.OfType(Of frmPrintPreview)().Last())
        Assert.Equal("Viewed.reportfb", preview.Text)
        Assert.Contains("Sales of Viewed", OnUi(Function() preview.DocumentViewer1.DocumentText))
        Assert.Equal("Sales of Edited", OpenedReport().Labels.Cast(Of XRLabel)().Single().Text)
        CloseDesigners()
    End Sub

    <Fact>
    Public Sub DroppedDocumentOpensInAViewerTab()
        Dim file As String = TempFile("dropped.prnx")
        Dim ps As New DevExpress.XtraPrinting.PrintingSystem() With {.DocumentText = "Printed quarterly figures"}
        ps.SaveDocument(file)

        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        OnUi(Sub() GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m_Main, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)}))

        Dim preview = OnUi(Function() m_Main.MdiChildren.OfType(Of frmPrintPreview)().Last())
        Assert.Equal("dropped.prnx", preview.Text)
        Assert.Contains("Printed quarterly figures", OnUi(Function() preview.DocumentViewer1.DocumentText))
        Assert.Contains(OnUi(Function() m_Main.TabbedView1.Documents.Count), {1, 2, 3})
    End Sub
End Class
