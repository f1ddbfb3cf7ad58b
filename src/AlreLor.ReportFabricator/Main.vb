' Starts the report designer. Main sets up log4net file logging and hooks the idle, exit and UI
' thread-exception events. It then lets installer and uninstaller runs do their work and return
' before any skin, license prompt or message loop. An unregistered copy past its trial window gets
' a registration or about dialog, and the process ends unless registration then succeeds. After
' the DevExpress report defaults are set, the main form runs the message loop, and its exit saves
' state through SaveApplicationState.
Option Explicit On
Option Infer On
Option Strict On

Imports System.IO
Imports System.Threading
Imports AlreLor.ApplicationBuildingBlocks
Imports log4net
Imports log4net.Layout
Imports log4net.Appender
Imports log4net.Repository.Hierarchy

Imports FenlaLio.Dialogs

Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

Module Main

    Private Sub OnApplicationIdle(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Cursor.Current() Is Cursors.WaitCursor Then
                Cursor.Current = Cursors.Default
            End If

            If MyAppForms.MainForm.lblStatusBarText.Caption <> "Copyright (C) 2016 AlreLor" Then
                MyAppForms.MainForm.lblStatusBarText.Caption = "Copyright (C) 2016 AlreLor"
                MyAppForms.MainForm.lblStatusBarText.ImageIndex = 0 'imgIndexOK
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Raised once the message loop ends. It logs and saves state, and a failure is shown in a
    ''' message box only when a debugger is attached.
    ''' </summary>
    Private Sub OnApplicationExit(ByVal sender As Object, ByVal e As EventArgs)
        Try
            LogHelper.Log.Info("Application exit.")
            SaveApplicationState()
        Catch exc As Exception
            If Debugger.IsAttached Then
                MessageBox.Show("OnAppExit: " & exc.ToString(), _
                                            "RPFB - DEBUG", _
                                            MessageBoxButtons.OK, _
                                            MessageBoxIcon.Exclamation)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Passes exceptions that no code caught on the UI thread to the shared handler, which logs
    ''' them, writes them to the output pane and shows an error dialog.
    ''' </summary>
    Private Sub OnApplicationThreadExceptin(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        MyAppContext.HandleAppException(e.Exception)
    End Sub

    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        Try
#If DEBUG Then
            Forms.OutputForm.CreateOutputForm()
#End If

            SetupOnStart()

            ' Attached before any dialog or form is shown, so they already apply to the trial
            ' dialogs.
            AddHandler Application.Idle, AddressOf OnApplicationIdle
            AddHandler Application.ApplicationExit, AddressOf OnApplicationExit
            AddHandler Application.ThreadException, AddressOf OnApplicationThreadExceptin

            ' args excludes the program path, unlike Environment.GetCommandLineArgs, which the
            ' install checks scan.
            MyAppContext.CommandLine = New Utilities.CommandLineArguments(args)

            'We're doing it for loading the file from commandline
            Control.CheckForIllegalCrossThreadCalls = False
            Application.EnableVisualStyles()

            ' Read before the install and trial checks. It is reused below, where the discount
            ' offer needs a first run on an earlier day than today.
            Dim dtFirstRun As Date = LicenseHelpers.DateFirstRun 'Do not remove this line. It's needed to handle the first run of app

            ' Each check returns True only when its installapp or uninstallapp argument is
            ' present, and Main then ends without running the main form loop.
            If InstallCheck() Then Exit Sub
            If UninstallCheck() Then Exit Sub

            SetApplicationStyle()

            'Handle registration issues
            If LicenseHelpers.IsRegisteredProduct = False Then

                ' Example: with the 15-day trial and the major version first run on the 1st at
                ' 09:00, the prompt appears from just after 09:00 on the 16th.
                If Date.Now > LicenseHelpers.DateFirstRunLastMajorVersion.AddDays(MyAppContext.TrialPeriod) Then ' If app is opened after TP days, show trial period
                    ' Yes opens the registration form and no opens the about form; each is shown
                    ' only in an interactive session.
                    If Helpers.ShowConfirm("AlreLor offers " & MyAppContext.TrialPeriod & " days evaluation for the users to test and evaluate " & MyAppContext.ApplicationName & ". " & _
                                    "If you want to use it further you will have to buy the license from www.alrelor.com. " & _
                                     "Do you have a license code?", "") Then
                        Dim frm As New frmRegisterProduct
                        frm.Owner = MyAppForms.MainForm
                        If Environment.UserInteractive Then
                            frm.ShowDialog()
                        End If
                    Else
                        Dim frmAbt As New frmAbout
                        If Environment.UserInteractive Then
                            frmAbt.ShowDialog()
                        End If
                    End If
                    ' Checked again after the dialogs: unless registration succeeded there, Main
                    ' returns and the process ends.
                    If LicenseHelpers.IsRegisteredProduct = False Then
                        Exit Sub
                    End If
                End If

                ' Any unregistered copy, in or past the trial, sees the offer once its first run
                ' is at least a calendar day old.
                If dtFirstRun.Date < Date.Today Then
                    MyAppForms.MainForm.ShowDiscountOffer()
                End If
            End If


            ' Saved reports use the .reportfb extension under the user's default files folder, the
            ' chart wizard opens for new charts, and the designer shows friendly names.
            DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.Extension = ".reportfb"
            DevExpress.XtraReports.Configuration.DesignSettings.Default.ChartOptions.ShowWizard = True

            DevExpress.XtraReports.Configuration.Settings.Default.StorageOptions.RootDirectory = MyAppSettings.OtherOptions.DefaultUserFilesFolder
            DevExpress.XtraReports.Configuration.Settings.Default.ShowUserFriendlyNamesInUserDesigner = True

            Dim runOK As Boolean = False

            runOK = RunOtherFormsFromCmdLineParams()

            If runOK = False Then
                'Load and show mainform as last op
                Application.Run(MyAppForms.MainForm)
            End If

        Catch exc As Exception
            MyAppContext.HandleAppException(exc)
        End Try
    End Sub

    ''' <summary>
    ''' Registers the DevExpress bonus skins, turns on skinned form and MDI borders, then picks the
    ''' skin. With HolidaySkins on and no debugger attached, the first seasonal window that contains
    ''' now wins and the method returns; otherwise the saved ApplicationStyleNew skin applies.
    ''' Errors are logged and shown, not rethrown.
    ''' </summary>
    Private Sub SetApplicationStyle()
        Try
            BonusSkins.Register()
            SkinManager.EnableFormSkins()

            SkinManager.EnableMdiFormSkins()

            If HolidaySkins AndAlso _
                Not Debugger.IsAttached Then

                Dim dtNow As Date = Date.Now
                Dim dtBegin As Date = Date.Today
                Dim dtEnd As Date = Date.Today

                'Christmas offer - 23rd Dec to 7th Jan
                If dtNow.Month = 1 Then
                    ' In January the window began the previous December: on 5 January it runs from
                    ' 23 December of the previous year.
                    dtBegin = New Date(dtNow.Year - 1, 12, 23)
                    ' Each end is midnight at the start of that day, so the last full day inside
                    ' is the day before; every window below works the same way. The windows do not
                    ' overlap, so their order does not change the chosen skin.
                    dtEnd = New Date(dtNow.Year, 1, 8)
                Else
                    dtBegin = New Date(dtNow.Year, 12, 23)
                    dtEnd = New Date(dtNow.Year + 1, 1, 8)
                End If

                If dtNow >= dtBegin AndAlso _
                   dtNow <= dtEnd Then

                    UserLookAndFeel.Default.SkinName = "Xmas 2008 Blue"
                    Exit Sub
                End If

                'Halloween offer - 28-31 Oct
                dtBegin = New Date(dtNow.Year, 10, 28)
                dtEnd = New Date(dtNow.Year, 11, 1)

                If dtNow >= dtBegin AndAlso _
                   dtNow <= dtEnd Then

                    UserLookAndFeel.Default.SkinName = "Pumpkin"
                    Exit Sub
                End If

                'Valentine's Day offer - 13-14 Feb
                dtBegin = New Date(dtNow.Year, 2, 13)
                dtEnd = New Date(dtNow.Year, 2, 15)

                If dtNow >= dtBegin AndAlso _
                   dtNow <= dtEnd Then

                    UserLookAndFeel.Default.SkinName = "Valentine"
                    Exit Sub
                End If

                'yearly summer sale 21st Jun to 25th Jun
                dtBegin = New Date(dtNow.Year, 6, 21)
                dtEnd = New Date(dtNow.Year, 6, 26)

                If dtNow >= dtBegin AndAlso _
                   dtNow <= dtEnd Then

                    UserLookAndFeel.Default.SkinName = "Summer 2008"
                    Exit Sub
                End If

                'yearly spring offer 20th Mar to 25th Mar
                dtBegin = New Date(dtNow.Year, 3, 20)
                dtEnd = New Date(dtNow.Year, 3, 26)

                If dtNow >= dtBegin AndAlso _
                   dtNow <= dtEnd Then

                    UserLookAndFeel.Default.SkinName = "Springtime"
                    Exit Sub
                End If
            End If

            'Set current skin name
            UserLookAndFeel.Default.SkinName = ApplicationStyleNew

        Catch ex As Exception
            LogHelper.LogException(ex)
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Configures log4net in code. It makes sure the Logs folder exists under the app data folder,
    ''' builds a size-rolling file appender and attaches it to the root logger at level All, so
    ''' every logger's messages reach the file. Failures are swallowed unless a debugger is
    ''' attached.
    ''' </summary>
    Private Sub SetupOnStart()
        Dim hier As Hierarchy = Nothing
        Dim layout As PatternLayout = Nothing
        Dim appender As RollingFileAppender = Nothing

        Try
            If Directory.Exists(Path.Combine(MyAppSettings.OtherOptions.LplAppDataFolder, "Logs")) = False Then
                Helpers.CreateFolderRecursive(Path.Combine(MyAppSettings.OtherOptions.LplAppDataFolder, "Logs"))
            End If

            hier = CType(LogManager.GetRepository(), Hierarchy)
            layout = New PatternLayout()

            ' Each line holds the date, milliseconds since start padded to 4, [thread], level
            ' padded to 5, logger, nested context, message and newline.
            layout.ConversionPattern = "%d %-4r [%t] %-5p %c %x - %m%n"

            layout.ActivateOptions()

            appender = New RollingFileAppender()
            appender.AppendToFile = True
            appender.File = Path.Combine(MyAppSettings.OtherOptions.LplAppDataFolder, "Logs\Report Fabricator.log")
            appender.Layout = layout
            ' At 10 MB the file is renamed with a numeric suffix and up to 5 old files are kept,
            ' about 60 MB at most; StaticLogFileName keeps the same active name.
            appender.MaxSizeRollBackups = 5
            appender.MaximumFileSize = "10MB"
            appender.RollingStyle = RollingFileAppender.RollingMode.Size
            appender.StaticLogFileName = True
            appender.ActivateOptions()

            hier.Root.AddAppender(appender)
            hier.Root.Level = log4net.Core.Level.All
            hier.Configured = True

        Catch ex As Exception
            If Debugger.IsAttached Then
                MyAppContext.HandleAppException(ex)
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Runs other forms not based on RegForm. They should be run first because all registered forms can call these
    ''' </summary>
    Private Function RunOtherFormsFromCmdLineParams() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only when the application is run by the installer with the parameter installapp the installation counter is increased.
    ''' </summary>
    ''' <returns>True if the application was run by the installer (the caller should exit), otherwise False.</returns>
    Private Function InstallCheck() As Boolean
        Dim bShow As Boolean = False

        Try
            'Get the command line parameters
            Dim varClArgs() As String = Environment.GetCommandLineArgs()

            ' Matches the whole command line, program path included, after trimming and
            ' lowercasing each argument.
            For Each arg As String In varClArgs
                If arg.Trim.ToLower = "installapp" Then
                    bShow = True
                    Exit For
                End If
            Next

            If bShow = False Then Return False
            MyAppForms.MainForm.ShowWaitForm("Please Wait.", "Updating the installation details...")

            'If we're here we should also check the InstallationCounter. Increase it with 1 as the installation is just happened.
            LicenseHelpers.IncreaseInstallCounter()
        Catch ex As Exception
            LogHelper.Log.Error("Error while updating the installation details. The installer will continue with installation of the application (don't worry you should be able to use it normally).", ex)
        End Try

        ' Reached after a logged failure too, so an installer run always ends Main.
        Return True
    End Function

    ''' <summary>
    ''' Only when the application is run by the installer with the parameter uninstallapp the uninstall details are sent
    ''' to the registration service and a backup of the important data is created.
    ''' </summary>
    ''' <returns>True if the application was run by the uninstaller (the caller should exit), otherwise False.</returns>
    Private Function UninstallCheck() As Boolean
        Dim bShow As Boolean = False

        Try
            'Get the command line parameters
            Dim varClArgs() As String = Environment.GetCommandLineArgs()

            For Each arg As String In varClArgs
                If arg.Trim.ToLower = "uninstallapp" Then
                    bShow = True
                    Exit For
                End If
            Next

            If bShow = False Then Return False
            MyAppForms.MainForm.ShowWaitForm("Please Wait", "Removing the app. from the system...")

            'If we're here we should also upload the statistics to the online web database.
            Try
                ' Only registered copies report the uninstall to the registration web service; the
                ' backup follows either way.
                If LicenseHelpers.IsRegisteredProduct Then
                    LicenseHelpers.GetRegistrationWebService().Uninstall(MyAppContext.ApplicationCodeName, MyAppContext.ApplicationVersion, LicenseHelpers.OrderID, LicenseHelpers.RegistrationCode)
                End If

                MyAppForms.MainForm.ShowWaitForm("Please Wait", "Create backup...")
                MyAppForms.MainForm.BackupImportantData(False)

            Catch ex As Exception
                ' A service failure skips the backup. Either failure is only logged, so
                ' Uninstalled is still set.
                LogHelper.Log.Error("Error while uploading the uninstall details. The installer will continue with removing the application from the system.", ex)
            End Try

            LicenseHelpers.Uninstalled = True
        Catch ex As Exception
            Helpers.ShowWarning("Error while removing the application. The installer will continue with removing the application from the system. ERROR: " & ex.Message, "")
        End Try

        ' True whenever uninstallapp was present, even after an error.
        Return True
    End Function
End Module
