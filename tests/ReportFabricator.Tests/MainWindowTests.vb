Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraBars
Imports Xunit

Public Class MainWindowTests
    ''' <summary>
    ''' The one shared main window; reading TestEnvironment.MainForm starts the program only once
    ''' for all test classes.
    ''' </summary>
    Private ReadOnly m_Main As frmMain = TestEnvironment.MainForm

    ''' <summary>
    ''' Returns the first ribbon item whose caption or Tag text equals the given text; First throws
    ''' when none matches, failing the test.
    ''' </summary>
    Private Function Item(captionOrTag As String) As BarItem
        Return m_Main.RibbonControl1.Items.OfType(Of BarItem)().First(Function(i) i.Caption = captionOrTag OrElse CStr(i.Tag) = captionOrTag)
    End Function

    Private Sub Click(captionOrTag As String)
        ' The click goes through the ribbon on the UI thread, so the item's handler runs as it
        ' would for a user.
        OnUi(Sub() m_Main.RibbonControl1.PerformClick(Item(captionOrTag)))
    End Sub

    <Fact>
    Public Sub StartShowsTheMainWindowAfterActivation()
        ' Checks the state the start leaves: activation done, settings file and log written under
        ' the temporary home, exactly the Home and Help pages, the start and trial notices in the
        ' output window, and the skin set before the start.
        Assert.True(MyAppSettings.IsActivated)
        Assert.True(File.Exists(TestEnvironment.ConfigFile))
        Assert.True(File.Exists(Path.Combine(MyAppSettings.OtherOptions.LplAppDataFolder, "Logs", "Report Fabricator.log")))
        Assert.Equal({"Home", "Help"}, m_Main.RibbonControl1.Pages.Cast(Of Ribbon.RibbonPage)().Select(Function(p) p.Text))
        Assert.StartsWith("Copyright (C)", m_Main.lblStatusBarText.Caption)
        Dim output As String = OutputText()
        Assert.Contains("Application Report Fabricator Version 1.0.0 started on ", output)
        Assert.Contains("Free trial expires in 15 days.", output)
        Assert.Equal("Office 2013", TestEnvironment.StartSkin)
    End Sub

    <Fact>
    Public Sub LookAndFeelGalleryStoresTheSkinThatTheNextStartApplies()
        Try
            OnUi(Sub()
                     ' Finds the gallery item tagged Pumpkin across all groups; clicking it must
                     ' store that name as ApplicationStyleNew.
                     Dim pumpkin = m_Main.galMenuSkins.Gallery.Groups.Cast(Of Ribbon.GalleryItemGroup)().SelectMany(Function(g) g.Items.Cast(Of Ribbon.GalleryItem)()).First(Function(i) CStr(i.Tag) = "Pumpkin")
                     m_Main.galMenuSkins.PerformGalleryItemClick(pumpkin)
                 End Sub)
            Assert.Equal("Pumpkin", MyAppSettings.ApplicationStyleNew)

            ' The current skin is changed to another one, then the private SetApplicationStyle is
            ' invoked by reflection, as a start would, and it must bring back the stored skin.
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = "Black"
            GetType(frmMain).Assembly.GetType("AlreLor.ReportFabricator.Main").GetMethod("SetApplicationStyle", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
            Assert.Equal("Pumpkin", DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName)
        Finally
            ' Restoring the start skin keeps later tests on the same style whether or not the
            ' asserts passed.
            MyAppSettings.ApplicationStyleNew = "Office 2013"
        End Try
    End Sub

    <Fact>
    Public Sub QuickToolbarShowsTheOutputWindow()
        ' Hiding the panel first means the button's effect can be seen: it must make a hidden
        ' output window visible.
        OnUi(Sub() m_Main.pnlOutputWindow.Visibility = Docking.DockVisibility.Hidden)
        OnUi(Sub() m_Main.RibbonControl1.PerformClick(m_Main.btnShowHideOutputWindow))
        Assert.True(OnUi(Function() m_Main.pnlOutputWindow.Visible))
    End Sub

    <Fact>
    Public Sub WebLinkFailureIsReportedInTheOutputWindow()
        ' This Mono build opens no URL: the program's own error handling reports it.
        Dim before As Integer = ErrorLines()
        ' The failure must add exactly one line starting with "ERROR:" to the output window.
        Click("Tweet")
        Assert.Equal(before + 1, ErrorLines())
    End Sub

    <Fact>
    Public Sub CheckForUpdatesStartsTheUpdaterBesideTheProgram()
        ' The updater ships beside the program; beside this test host there is none to start.
        Assert.True(File.Exists(Path.Combine(Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath), "updater.exe")))
        ' One new ERROR line is expected only when Application.StartupPath has no updater.exe in
        ' it; when the file is there, the start succeeds and no line is added.
        Dim before As Integer = ErrorLines()
        Click("Check for Updates")
        Assert.Equal(before + If(File.Exists(Path.Combine(Application.StartupPath, "updater.exe")), 0, 1), ErrorLines())
    End Sub

    <Fact>
    Public Sub ExitAsksAndUnattendedRunsStay()
        ' Exit asks for confirmation; an unattended run answers No, as the last output line shows,
        ' so the window stays visible.
        Click("Exit")
        Assert.EndsWith("-> AUTO ANSWER: NO", OutputText().TrimEnd())
        Assert.True(OnUi(Function() m_Main.Visible))
    End Sub

    <Fact>
    Public Sub AboutShowsVersionAndEdition()
        Dim shown As String = ""
        ' WhileModal waits for the About form, gathers the text of all its nested controls, then
        ' closes it so the click returns.
        WhileModal(Of frmAbout)(Sub() m_Main.RibbonControl1.PerformClick(Item("About")),
                                Sub(frm) shown = String.Join(" ", AllControls(frm).Select(Function(c) c.Text)))
        Assert.Contains("1.0.0", shown)
        Assert.Contains("Free Trial", shown)
        Assert.Contains("TRIAL COPY", shown)
    End Sub

    <Fact>
    Public Sub IdleResetsTheStatusText()
        OnUi(Sub() m_Main.StatusBarText = "Loading form 'x'...")
        For i As Integer = 1 To 50
            If OnUi(Function() m_Main.lblStatusBarText.Caption) = "Copyright (C) 2016 AlreLor" Then Return
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("Copyright (C) 2016 AlreLor", OnUi(Function() m_Main.lblStatusBarText.Caption))
    End Sub

    <Fact>
    Public Sub ClosingWritesTheOutputLogAndKeepsTheWindowForAnUnattendedOffer()
        ' OnClosing is invoked by reflection with output logging on, so only the closing handler
        ' runs; Finally turns logging off again, the close must not be cancelled, and exactly one
        ' LplOutput.*.html file must hold the output text.
        Dim e As New CancelEventArgs()
        Try
            MyAppSettings.WriteOutputWindowToLogFile = True
            OnUi(Sub() GetType(Form).GetMethod("OnClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m_Main, {e}))
        Finally
            MyAppSettings.WriteOutputWindowToLogFile = False
        End Try
        Assert.False(e.Cancel)
        Dim log As String = Directory.GetFiles(MyAppSettings.OtherOptions.LplAppDataFolder, "LplOutput.*.html").Single()
        Assert.Contains("Free trial expires in 15 days.", File.ReadAllText(log))
    End Sub
End Class
