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
    ''' <summary>
    ''' The shared main window whose ribbon, command line handling and drop handling open the report
    ''' windows.
    ''' </summary>
    Private ReadOnly m_Main As frmMain = TestEnvironment.MainForm

    ''' <summary>
    ''' Lists the open designer windows on the UI thread; comparing lists taken before and after an
    ''' action finds the one it opened.
    ''' </summary>
    Private Function Designers() As List(Of frmReportDesign)
        Return OnUi(Function() Application.OpenForms.OfType(Of frmReportDesign)().ToList())
    End Function

    ''' <summary>
    ''' Runs the action and returns the designer window it opened, once that holds a report when
    ''' withReport is set.
    ''' </summary>
    Private Function OpenedDesigner(action As Action, Optional withReport As Boolean = True) As frmReportDesign
        ' Snapshots the designers, runs the action, then polls every 100 ms for up to ten seconds
        ' for one new designer; SingleOrDefault throws if two new ones appear, and with withReport
        ' False the window alone is enough.
        Dim before = Designers()
        OnUi(action)
        For i As Integer = 1 To 100
            Dim frm = Designers().Except(before).SingleOrDefault()
            If frm IsNot Nothing AndAlso (Not withReport OrElse OnUi(Function() frm.ReportDesigner1.ActiveReport) IsNot Nothing) Then Return frm
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("No designer window opened.")
    End Function

    ''' <summary>
    ''' Clicks the ribbon item whose Tag matches, then waits for the designer it opens; First throws
    ''' when no item has that Tag.
    ''' </summary>
    Private Function Click(tag As String, Optional withReport As Boolean = True) As frmReportDesign
        Return OpenedDesigner(Sub() m_Main.RibbonControl1.PerformClick(m_Main.RibbonControl1.Items.OfType(Of BarItem)().First(Function(i) CStr(i.Tag) = tag)), withReport)
    End Function

    Private Sub CloseForm(frm As Form)
        OnUi(Sub() frm.Close())
    End Sub

    ''' <summary>
    ''' Builds a report with one label naming it and saves its layout as a .reportfb file in the
    ''' temporary home, for the command line to open.
    ''' </summary>
    Private Function SavedReport(name As String) As String
        Dim file As String = TempFile(name & ".reportfb")
        Dim report As New XtraReport() With {.Name = name}
        report.Labels.Add("lblTitle", "Sales of " & name)
        report.SaveLayout(file)
        Return file
    End Function

    <Fact>
    Public Sub EachNewReportOpensItsOwnDesigner()
        ' Each click must open a distinct designer, and the first one's new report must start with
        ' no labels.
        Dim frm = Click("NewReport")
        Assert.True(OnUi(Function() frm.Visible))
        Dim second = Click("NewReport")
        Assert.NotSame(frm, second)
        CloseForm(second)
        Assert.Empty(OnUi(Function() frm.ReportDesigner1.ActiveReport.Labels))
        CloseForm(frm)
    End Sub

    <Fact>
    Public Sub WizardReportOfATrialCopyGetsTheWatermark()
        ' In a trial copy the report the wizard produces carries a watermark text drawn
        ' backward-diagonal.
        Dim frm = Click("NewReportWizard")
        Dim report = OnUi(Function() frm.ReportDesigner1.ActiveReport)
        Assert.Equal("YOU WILL NOT SEE THIS IN LICENSED VERSION :)", report.Watermark.Text)
        Assert.Equal(DevExpress.XtraPrinting.Drawing.DirectionMode.BackwardDiagonal, report.Watermark.TextDirection)
        CloseForm(frm)
    End Sub

    <Fact>
    Public Sub OpenDesignerShowsAnEmptyDesigner()
        ' This command opens a designer without a report, so waiting for an active report is
        ' turned off.
        Dim frm = Click("OpenDesigner", False)
        Assert.True(OnUi(Function() frm.Visible))
        Assert.Null(OnUi(Function() frm.ReportDesigner1.ActiveReport))
        CloseForm(frm)
    End Sub

    <Fact>
    Public Sub OpenReportInDesignerAsksForAReportFile()
        ' The designer opens empty and shows a file dialog titled Open, found by polling for up to
        ' five seconds; closing the dialog without a choice must leave the designer with no
        ' report.
        Dim frm = Click("OpenReportInDesigner", False)
        Dim dialog As Form = Nothing
        For i As Integer = 1 To 50
            dialog = OnUi(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Text = "Open"))
            If dialog IsNot Nothing Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dialog)
        CloseForm(dialog)
        Assert.Null(OnUi(Function() frm.ReportDesigner1.ActiveReport))
        CloseForm(frm)
    End Sub

    <Fact>
    Public Sub CommandLineOpensTheViewerAndTheDesigner()
        Dim viewed As String = SavedReport("Viewed")
        Dim edited As String = SavedReport("Edited")
        Dim frm As frmReportDesign
        Try
            ' The private ProcessCommandLine reads MyAppContext.CommandLine and must return True:
            ' -open shows the first file in a preview child and -edit loads the second into a new
            ' designer. Finally resets the arguments so later tests see none.
            MyAppContext.CommandLine = New CommandLineArguments({"-open", viewed, "-edit", edited})
            frm = OpenedDesigner(Sub() Assert.True(CBool(GetType(frmMain).GetMethod("ProcessCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m_Main, Nothing))))
        Finally
            MyAppContext.CommandLine = New CommandLineArguments({})
        End Try

        ' The newest preview child is the one just opened; its title is the file name and its
        ' document holds the saved label text.
        Dim preview = OnUi(Function() m_Main.MdiChildren.OfType(Of frmPrintPreview)().Last())
        Assert.Equal("Viewed.reportfb", preview.Text)
        Assert.Contains("Sales of Viewed", OnUi(Function() preview.DocumentViewer1.DocumentText))
        Assert.Equal("Sales of Edited", OnUi(Function() frm.ReportDesigner1.ActiveReport.Labels.Single().Text))
        CloseForm(frm)
    End Sub

    <Fact>
    Public Sub DroppedDocumentOpensInAViewerTab()
        ' A printing-system document is saved as .prnx, then handed to the main window as a
        ' dropped file list by invoking OnDragDrop directly, without a real drag.
        Dim file As String = TempFile("dropped.prnx")
        Dim ps As New DevExpress.XtraPrinting.PrintingSystem() With {.DocumentText = "Printed quarterly figures"}
        ps.SaveDocument(file)

        Dim data As New DataObject(DataFormats.FileDrop, New String() {file})
        OnUi(Sub() GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m_Main, {New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)}))

        ' The dropped file must open as a preview child titled with its file name and listed among
        ' the tabbed view's documents.
        Dim preview = OnUi(Function() m_Main.MdiChildren.OfType(Of frmPrintPreview)().Last())
        Assert.Equal("dropped.prnx", preview.Text)
        Assert.Contains("Printed quarterly figures", OnUi(Function() preview.DocumentViewer1.DocumentText))
        Assert.Contains(preview, OnUi(Function() m_Main.TabbedView1.Documents.Select(Function(d) d.Form).ToList()))
    End Sub
End Class
