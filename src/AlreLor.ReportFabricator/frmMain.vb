' Main window of a report application: on load it shows a splash screen, logs start-up and licence
' details to the output window, sets panel visibility and ribbon style, and either handles
' command-line arguments or offers a periodic update check. Ribbon clicks, dropped files and
' command-line keys all end in the same helpers, which open reports in tabbed preview children or
' in separate maximized designer windows. During closing it can write the output log, show a
' discount offer that may cancel the close, and check the backup interval. The m_EnableWaitForm
' flag keeps wait forms off until loading has finished.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen
Imports AlreLor.ApplicationBuildingBlocks
Imports AlreLor.ReportFabricator.Helpers
Imports AlreLor.ReportFabricator.Utilities
Imports AlreLor.ReportFabricator.Xml

Public Class frmMain

    Public ReadOnly Property Output As ucOutputWindow
        Get
            Return m_Output
        End Get
    End Property

    ''' <summary>
    ''' The setter can be called from a worker thread, because the label update is passed to
    ''' UIThread.
    ''' </summary>
    Public WriteOnly Property StatusBarText As String ' Worker Thread sets the StatusBar
        Set(ByVal value As String)
            UIThread(MainForm.StatusBar, Sub() ' Indirect access to the Toolstrip is called on the User interface thread
                                             ' It's the same as "Me.Invoke...delegate { ToolStripMain.Text = value ...", only shorter and more general
                                             ' See the "ExtensionsModule Class" module for declaration
                                             lblStatusBarText.Caption = value

                                             ' Besides the caption, the setter changes the label
                                             ' image and sets the wait cursor, so callers should
                                             ' use it only when starting work.
                                             lblStatusBarText.ImageIndex = 1

                                             System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                                         End Sub)

            ' DoEvents lets the updated label paint before the calling code goes on with its work.
            Application.DoEvents()

        End Set
    End Property


    ''' <summary>
    ''' ShowWaitForm and CloseWaitForm return at once while this is False; Load clears it and sets
    ''' it again when loading is done.
    ''' </summary>
    Private m_EnableWaitForm As Boolean = True


    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Me.AllowDrop = True
        m_EnableWaitForm = False ' at this point the MainForm has not been created 


        Try
            MainForm.lblStatusBarText.Caption = "Copyright (C) 2017 AlreLor"

            If Environment.UserInteractive Then

                Try


                    SplashScreenManager.ShowForm(GetType(frmSplashScreen))
                    SplashScreenManager.Default.Properties.ClosingDelay = 2000
                Catch ex As Exception
                    HandleDebugException(ex)
                End Try


            End If

            SetTabletMode()

            Output.AppendHighlightLine(String.Format("Application {1} Version {2} started on {0:d} {0:t}. Licensed to {3} . Edition type: {4:G}. First run on {5:d} (this version on {6:d}).", DateTime.Now, ApplicationName, ApplicationVersion, LicenseHelpers.LicensedUserFullName, LicenseHelpers.EditionName, LicenseHelpers.DateFirstRun, LicenseHelpers.DateFirstRunLastVersion))
            If Not LicenseHelpers.IsRegisteredProduct Then


                ' Days of trial left are the first-run date plus TrialPeriod() minus today, so a
                ' 30-day trial first run 10 days ago gives 20, and an expired trial gives a
                ' negative number.
                Dim nLeft As Integer = (LicenseHelpers.DateFirstRun.AddDays(TrialPeriod()) - Date.Today).Days
                Output.AppendLine(String.Format("Free trial expires in {0} days.", nLeft))
            End If

            ' Without a debugger, the block below keeps the panel hidden.
            If MyAppSettings.HideQueryEditor Then
                MainForm.pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                MainForm.btnShowHideOutputWindow.Enabled = False

            End If

            If LicenseHelpers.IsRegisteredProduct Then ' In This product the Registration panel makes no sense for Pro users
                Me.grpRegistration.Visible = False
            End If


            ' With a debugger attached, the test button is shown and the output panel is forced
            ' visible, whatever the settings say.
            If Debugger.IsAttached Then
                btnTest.Visibility = BarItemVisibility.Always
                pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible

            Else
                btnTest.Visibility = BarItemVisibility.Never

                ' Without a debugger, the panel is hidden, opened or set to auto-hide, in that
                ' order of priority.
                If MyAppSettings.HideQueryEditor Then
                    pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
                ElseIf MyAppSettings.CheckPreferencesFlags(MyAppSettings.PreferencesEnum.OpenOutputWindowOnStart) Then
                    pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
                Else
                    pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.AutoHide
                End If


            End If

            SkinHelper.InitSkinGallery(galMenuSkins, False, True)


            ' When ProcessCommandLine returns True, meaning any arguments were given, the update
            ' prompt is skipped.
            If ProcessCommandLine() Then

            Else

                ' Math.Abs of the day-of-year difference decides when to prompt: a check on day 10
                ' prompts again from day 41 on. Across a new year, a check on day 360 gives a
                ' difference of 355 on day 5, so it prompts then too.
                If Math.Abs(MyAppSettings.AutoUpdateCheckedDayOfYear - Date.Today.DayOfYear) > 30 Then
                    ' The check day is saved before the user answers, so saying No still delays
                    ' the next prompt.
                    MyAppSettings.AutoUpdateCheckedDayOfYear = Date.Today.DayOfYear

                    If ShowConfirm("It's been a while since you've checked for updates? Do you want to check for updates now?", "") Then
                        CheckforUpdates()
                    End If

                End If

            End If
        Catch ex As Exception
            HandleAppException(ex)
        End Try

        ' This is outside the Try, so wait forms are enabled again even if loading failed, but
        ' only in an interactive session.
        m_EnableWaitForm = Environment.UserInteractive


    End Sub

    Private Sub RibbonControl1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles RibbonControl1.ItemClick
        Try

            ' The Tag is the key when set; otherwise the trimmed caption is used. A key with no
            ' matching Case, or a Case with no body, does nothing.
            Dim barButtonTag As String = ""
            If e.Item.Tag IsNot Nothing Then

                barButtonTag = e.Item.Tag.ToString()
            Else
                barButtonTag = e.Item.Caption.Trim()
            End If

            Select Case barButtonTag
                Case "Register This Copy"
                    Dim frm As Form = New frmRegisterProduct
                    frm.Owner = Me
                    frm.ShowDialog()


                Case "About"
                    Dim frm As Form = New frmAbout
                    frm.Owner = Me
                    frm.ShowDialog()

                Case "AlreLor Web Site"
                    Process.Start("http://www.alrelor.example/default.aspx?src=inappclick_" & ApplicationCodeName)

                Case "Support Portal"
                    Process.Start("http://support.alrelor.example/")

                Case "Other Web Resources"

                Case "Buy Now"
                    Process.Start(LicenseHelpers.BuyNowURL)

                Case "Facebook Share"
                    Process.Start(MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.ShareOnFacebook))

                Case "Linkedin Share"
                    Process.Start(MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.ShareOnLinkedIn))

                Case "Tweet"
                    Process.Start(MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.TweetAbout))


                Case "Please like our Facebook page"
                    Process.Start("https://www.facebook.com/pages/AlreLor/100000000000000")

                Case "Options"

                Case "Exit"
                    ' Application.Exit still raises the Closing handler, so the log, discount and
                    ' backup steps there still run.
                    If ShowConfirm("Are you really sure that you want to exit this application?", "") Then
                        Application.Exit()
                    End If

                Case "User Interface Help"

                Case "Check for Updates"

                    CheckforUpdates()

                Case "ShowOutputWindow"

                    Me.pnlOutputWindow.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible

                Case "Open Data Folder"
                    Process.Start(MyAppSettings.OtherOptions.DefaultUserFilesFolder)


                Case "OpenDesigner"
                    OpenDesigner()

                Case "NewReport"
                    NewReport()

                Case "NewReportWizard"
                    NewReportWizard()

                Case "OpenReportInDesigner"
                    OpenReportInDesigner()

                Case "View Report"
                    ViewReport()

            End Select


        Catch ex As Exception
            HandleAppException(ex)
        End Try


    End Sub

    Private Sub frmMain_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Try

            If MyAppSettings.WriteOutputWindowToLogFile Then
                ' Colons and slashes from the current date-time text are replaced because they are
                ' not allowed in file names, which gives one HTML log per close.
                File.WriteAllText(Path.Combine(MyAppSettings.OtherOptions.LplAppDataFolder, "LplOutput." & DateTime.Now.ToString.Replace(":", "-").Replace("/", "-") & ".html"), Output.RichEditControl1.HtmlText)
            End If

            ' With command-line arguments the handler returns here, so neither the discount offer
            ' nor the backup check runs.
            If CommandLine.Arguments.Count > 0 Then
                ' Performs silent closes when there is command line arguments
                Exit Sub
            End If

            If Not LicenseHelpers.IsRegisteredProduct Then

                Dim res = ShowDiscountOffer()

                ' Cancel from the discount dialog sets e.Cancel, which keeps the main window open.
                If res = DialogResult.Cancel Then
                    e.Cancel = True
                End If

            End If

            ' MaxValue works as a "never" marker; calling AddDays on it would throw
            ' ArgumentOutOfRangeException, so this test has to come first.
            If MyAppSettings.LastTimeFileBackupWasMade <> DateTime.MaxValue Then
                ' A backup is requested once the last one is 10 or more days old.
                If MyAppSettings.LastTimeFileBackupWasMade.AddDays(10) <= System.DateTime.Today Then
                    BackupImportantData(True)
                End If
            End If


        Catch ex As Exception
            HandleAppException(ex)
        End Try
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)

        Try

            ' The splash form is closed 1.5 seconds later on a background task, so the main window
            ' is not blocked while it waits.
            Dim act As Action =
                    Sub()
                        Threading.Thread.Sleep(1500)
                        SplashScreenManager.CloseForm()
                    End Sub


            Call New Threading.Tasks.Task(act).Start()
        Catch ex As Exception
            HandleDebugException(ex)
        End Try

        Try

            ' If the product is not activated, the wizard must return OK; any other result shows a
            ' warning and closes the application.
            If MyAppSettings.IsActivated = False Then

                Dim frm = New frmActivationWizard
                If frm.ShowDialog() <> DialogResult.OK Then
                    ShowWarning("Failed to activate the license. Please activate the product to continue using it.", "")
                    Me.Close()
                    Application.Exit()
                End If
            End If

        Catch ex As Exception
            HandleDebugException(ex)
        End Try
    End Sub

    Private Sub galMenuSkins_GalleryItemClick(sender As Object, e As GalleryItemClickEventArgs) Handles galMenuSkins.GalleryItemClick
        Try

            ' The clicked item's Tag is saved as the new style name.
            MyAppSettings.ApplicationStyleNew = CStr(e.Item.Tag)

        Catch ex As Exception
            HandleWarningException(ex)
        End Try

    End Sub


    Private Sub frmMain_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop

        Dim objFileNames() As String
        ' The FileDrop format gives an array of full paths, and each path opens in its own preview
        ' tab.
        objFileNames = CType(e.Data.GetData(DataFormats.FileDrop, True), String())
        For Each objFileName In objFileNames
            OpenFile(objFileName)
        Next objFileName
    End Sub

    Private Sub frmMain_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops get the Copy effect; other data keeps the default None, so DragDrop is
        ' not raised for it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy
    End Sub

    Private Function ProcessCommandLine() As Boolean


        ' Recognised keys are "open" (preview) and "edit" (designer). Both may be given, and they
        ' are handled in that order.
        Dim cl As CommandLineArguments = CommandLine

        If cl.Arguments Is Nothing OrElse cl.Arguments.Count = 0 Then
            Return False
        End If

        Dim file As String

        file = cl.Item("open")
        If file IsNot Nothing Then
            OpenFile(file)
        End If

        file = cl.Item("edit")
        If file IsNot Nothing Then
            OpenFileInDesigner(file)
        End If

        ' True is returned whenever any argument exists, even if neither key matched.
        Return True

    End Function

    Public Sub OpenFile(path As String)
        Dim frm As New frmPrintPreview
        frm.OpenReport(path)
        OpenMdiForm(frm)
    End Sub

    Public Sub OpenFileInDesigner(path As String)
        Dim frm As frmReportDesign = CreateReportDesignerForm()
        OpenSdiForm(frm)
        ' BeginInvoke needs the window handle that Show in OpenSdiForm creates, so the form must
        ' be shown first. The deferred call also lets the designer finish showing before it loads
        ' the file.
        frm.BeginInvoke(Sub() frm.ReportDesigner1.OpenReport(path))
        frm.Focus()

    End Sub

    Public Sub OpenMdiForm(frm As Form)

        ' A form that is already visible only gets focus, so it is not parented or added to the
        ' tabs twice.
        If frm.Visible = False Then

            MainForm.StatusBarText = "Loading form '" + frm.Text + "'..."
            ' MdiParent must be set before TabbedView1.AddDocument, because the tabbed view hosts
            ' MDI children.
            frm.MdiParent = Me

            Dim t = TabbedView1.AddDocument(frm)
            t.Image = imgList.Images(4)

            frm.Show()
        End If
        frm.Focus()
    End Sub

    ''' <summary>
    ''' Designer windows are top-level forms, not MDI children, and they get no tab.
    ''' </summary>
    Public Sub OpenSdiForm(frm As Form)
        If frm.Visible = False Then

            MainForm.StatusBarText = "Loading form '" + frm.Text + "'..."

            frm.Show()
        End If
        frm.Focus()
    End Sub

    Private Sub ViewReport()
        ' The configured storage extension replaces ".repx" in both the filter text and its
        ' pattern, so the first filter follows the setting.
        Dim openFileDialog As New OpenFileDialog With {
            .DefaultExt = "*" + DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.Extension,
            .AddExtension = True,
            .Filter = "Report Fabricator Report File (*.repx)|*.repx".Replace(".repx", DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.Extension) + "|Preview Document Format (*.prnx)|*.prnx|All files (*.*)|*.*"
        }

        ' Cancelling the dialog opens nothing.
        If openFileDialog.ShowDialog() = DialogResult.OK Then OpenFile(openFileDialog.FileName)

    End Sub


    Public Function CreateReportDesignerForm() As frmReportDesign
        Dim frm As New frmReportDesign()
        ' Every designer window starts maximized, whichever ribbon command opened it.
        frm.WindowState = FormWindowState.Maximized
        Return frm
    End Function

    Private Sub OpenDesigner()
        Dim frm As frmReportDesign = CreateReportDesignerForm()
        OpenSdiForm(frm)
    End Sub

    Private Sub NewReport()
        Dim frm As frmReportDesign = CreateReportDesignerForm()
        OpenSdiForm(frm)
        ' The new-report, wizard and open commands each go through BeginInvoke for the same reason
        ' as OpenFileInDesigner.
        frm.BeginInvoke(Sub() frm.ReportDesigner1.CreateNewReport())
    End Sub

    Private Sub NewReportWizard()
        Dim frm As frmReportDesign = CreateReportDesignerForm()
        OpenSdiForm(frm)
        frm.BeginInvoke(Sub() frm.ReportDesigner1.CreateNewReportWizard())
    End Sub


    Private Sub OpenReportInDesigner()
        Dim frm As frmReportDesign = CreateReportDesignerForm()
        OpenSdiForm(frm)
        frm.BeginInvoke(Sub() frm.ReportDesigner1.OpenReport())
    End Sub

#Region "WaitForm"
    Public Sub ShowWaitForm(Optional caption As String = "Please Wait", Optional description As String = "Working...")

        Try


            If m_EnableWaitForm = False Then Exit Sub

            ' A new wait form is shown only when none is visible, and it locks the active form.
            ' Caption and description are still updated on every call, so a second call only
            ' changes the text.
            If SplashScreenManager.Default Is Nothing OrElse (Not SplashScreenManager.Default.IsSplashFormVisible) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Form.ActiveForm, GetType(DevExpress.XtraWaitForm.DemoWaitForm), True, False, False, DevExpress.XtraSplashScreen.ParentFormState.Locked)
            End If

            If SplashScreenManager.Default IsNot Nothing Then
                SplashScreenManager.Default.SetWaitFormCaption(caption)
                SplashScreenManager.Default.SetWaitFormDescription(description)
            End If

        Catch ex1 As Exception
            MsgBox(ex1.ToString)
        End Try


    End Sub

    Public Sub CloseWaitForm()
        If m_EnableWaitForm = False Then Exit Sub


        Try
            If SplashScreenManager.Default IsNot Nothing Then
                ' This closes the wait form that belongs to the active form; if that throws, the
                ' plain CloseForm overload is tried instead.
                SplashScreenManager.CloseForm(False, 0, Form.ActiveForm)
            End If
        Catch ex As Exception
            SplashScreenManager.CloseForm()
        End Try


    End Sub


#End Region

    Public Sub SetTabletMode()

        If MyAppSettings.TabletMode Then
            ' Called from Load; being public, it can be called again to apply a changed TabletMode
            ' setting at once.
            RibbonControl1.RibbonStyle = RibbonControlStyle.TabletOffice
        Else
            RibbonControl1.RibbonStyle = RibbonControlStyle.Office2013
        End If

    End Sub

    ''' <summary>
    ''' Caches the chosen discount for the session, so a closing that was cancelled and then tried
    ''' again shows the same offer.
    ''' </summary>
    Private m_DiscounType As LicenseHelpers.DiscountypeEnum = LicenseHelpers.DiscountypeEnum.Unknown

    ''' <summary>
    ''' Shows a discount or not
    ''' </summary>
    ''' <returns>Returns OK for success; Cancel if the user pressed the Cancel button to close the window.</returns>
    Public Function ShowDiscountOffer() As DialogResult

        ' Returning OK under a debugger or in a non-interactive session means the Closing handler
        ' never cancels there.
        If Debugger.IsAttached Then Return DialogResult.OK

        If Environment.UserInteractive = False Then Return DialogResult.OK

        Dim dateFirstVersion = LicenseHelpers.DateFirstRunLastVersion

        ' Ticks Mod Integer.MaxValue keeps the seed within Integer range before CInt converts it.
        Dim rnd1 As New Random(CInt(DateTime.Now.Ticks Mod Integer.MaxValue))

        Dim frm As New frmDiscountOffer() With {
            .Owner = Me,
            .StartPosition = FormStartPosition.CenterScreen
        }

        If m_DiscounType = LicenseHelpers.DiscountypeEnum.Unknown Then

            m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent0

            ' Comparing yyyy-MM-dd strings tests for the same calendar day as the first run of
            ' this version, which gives 20 percent.
            If dateFirstVersion.ToString("yyyy-MM-dd") = DateTime.Now.ToString("yyyy-MM-dd") Then
                m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent20
            ElseIf DateTime.Now > dateFirstVersion.AddDays(40) Then
                m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent10
            Else

                ' Each ElseIf draws a new random number, so a discount is picked only if every
                ' larger one failed. The chances are about 1/29 for 50%, then 1/23, 1/17, 1/11 and
                ' 1/5 of what is left.
                If rnd1.Next() Mod 29 = 1 Then
                    m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent50

                ElseIf rnd1.Next() Mod 23 = 1 Then
                    m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent25
                ElseIf rnd1.Next() Mod 17 = 1 Then
                    m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent20
                ElseIf rnd1.Next() Mod 11 = 1 Then
                    m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent15
                ElseIf rnd1.Next() Mod 5 = 1 Then
                    m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent10
                Else

                    m_DiscounType = LicenseHelpers.DiscountypeEnum.Percent0
                End If

            End If
        End If

        ' The chosen type is passed to the dialog, which shows the matching offer.
        frm.DiscounType = m_DiscounType

        Return frm.ShowDialog()

    End Function


    Public Sub BackupImportantData(bCheckFileChanges As Boolean)

    End Sub

End Class
