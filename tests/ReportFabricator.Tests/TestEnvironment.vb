Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One program run for all tests: a fresh temporary home (settings file, trial dates, log), and the
''' program's own Main on an STA thread whose message loop every UI test runs on.
''' </summary>
Friend Module TestEnvironment
    Public ReadOnly Home As String = CreateHome()
    Private m_UiThread As Thread

    ''' <summary>
    ''' The skin the start applied.
    ''' </summary>
    Public StartSkin As String
    Private ReadOnly m_Started As New ManualResetEventSlim()

    Private Function CreateHome() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "rpfb-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("HOME", dir)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(dir, ".config"))
        ' Mono keeps the home it started with for the documents folder, so the program's folders
        ' under it are pointed at the temporary home too.
        MyAppSettings.OtherOptions.LplAppDataFolder = Path.Combine(dir, "Report Fabricator", "AppData")
        MyAppSettings.OtherOptions.DefaultUserFilesFolder = Path.Combine(dir, "Report Fabricator")
        Directory.CreateDirectory(MyAppSettings.OtherOptions.DefaultUserFilesFolder)
        MyAppSettings.SaveApplicationDefaults()
        Return dir
    End Function

    Public ReadOnly Property ConfigFile As String
        Get
            Return Path.Combine(Home, ".config", "AlreLor", "ReportFabricator.config")
        End Get
    End Property

    ''' <summary>
    ''' Starts the program as Main does, with no arguments, completing the activation wizard that
    ''' the first start shows, and waits for the main window.
    ''' </summary>
    Public ReadOnly Property MainForm As frmMain
        Get
            SyncLock m_Started
                If m_UiThread Is Nothing Then
                    MyAppSettings.HolidaySkins = False
                    MyAppSettings.ApplicationStyleNew = "Office 2013"
                    m_UiThread = New Thread(AddressOf RunMain) With {.IsBackground = True}
                    m_UiThread.SetApartmentState(ApartmentState.STA)
                    m_UiThread.Start()
                    Assert.True(m_Started.Wait(TimeSpan.FromSeconds(60)), "The main window did not start.")
                End If
            End SyncLock
            Return MyAppForms.MainForm
        End Get
    End Property

    Private Sub RunMain()
        Dim watch As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                Dim wizard = Application.OpenForms.OfType(Of frmActivationWizard)().FirstOrDefault()
                If wizard IsNot Nothing Then
                    FinishWizard(wizard)
                ElseIf MyAppForms.MainForm.Visible AndAlso MyAppSettings.IsActivated Then
                    watch.Stop()
                    StartSkin = DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName
                    m_Started.Set()
                End If
            End Sub
        watch.Start()
        GetType(frmMain).Assembly.GetType("AlreLor.ReportFabricator.Main").GetMethod("Main").Invoke(Nothing, New Object() {New String() {}})
    End Sub

    ''' <summary>
    ''' Clicks Next until Finish can be clicked, then Finish.
    ''' </summary>
    Public Sub FinishWizard(wizard As frmActivationWizard)
        Dim vm As FenlaLio.IWizardViewModel = wizard
        While Not vm.CanClose()
            vm.Next()
        End While
        Button(wizard, "Finish").PerformClick()
    End Sub

    Public Function Button(form As Control, text As String) As Button
        Return AllControls(form).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "").StartsWith(text))
    End Function

    Public Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' Runs the action on the program's UI thread and waits for it.
    ''' </summary>
    Public Sub OnUi(action As Action)
        Dim failure As Exception = Nothing
        MainForm.Invoke(Sub()
                            Try
                                action()
                            Catch ex As Exception
                                failure = ex
                            End Try
                        End Sub)
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure)
    End Sub

    Public Function OnUi(Of T)(func As Func(Of T)) As T
        Dim result As T = Nothing
        OnUi(Sub() result = func())
        Return result
    End Function

    ''' <summary>
    ''' Runs trigger on the UI thread; when it opens a modal form of type TForm, inspect gets the
    ''' form and it is closed.
    ''' </summary>
    Public Sub WhileModal(Of TForm As Form)(trigger As Action, inspect As Action(Of TForm))
        OnUi(Sub()
                 Dim watch As New System.Windows.Forms.Timer() With {.Interval = 100}
                 AddHandler watch.Tick,
                     Sub()
                         Dim frm = Application.OpenForms.OfType(Of TForm)().FirstOrDefault()
                         If frm Is Nothing OrElse Not frm.Visible Then Return
                         watch.Stop()
                         Try
                             inspect(frm)
                         Finally
                             frm.Close()
                         End Try
                     End Sub
                 watch.Start()
                 trigger()
             End Sub)
    End Sub

    Public Function OutputText() As String
        Return OnUi(Function() MainForm.Output.RichEditControl1.Text)
    End Function

    Public Function ErrorLines() As Integer
        Return OutputText().Split({vbLf}, StringSplitOptions.None).Count(Function(l) l.StartsWith("ERROR:"))
    End Function

    ''' <summary>
    ''' Makes MyAppSettings read the configuration file again, as the next start does.
    ''' </summary>
    Public Sub ReloadSettings()
        For Each name In {"m_ConfigurationMenagerP", "m_Defaults", "m_ApplicationState"}
            GetType(MyAppSettings).GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Next
        GetType(MyAppSettings).GetField("_Preferences", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, -1L)
    End Sub

    Public Function TempFile(name As String) As String
        Return Path.Combine(Home, name)
    End Function
End Module
