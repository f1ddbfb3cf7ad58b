Imports System.IO
Imports Xunit

''' <summary>
''' Runs the program itself, as the installer and the user start it, in a child process.
''' </summary>
Public Class InstallerTests
    ''' <summary>
    ''' Reading MainForm first starts the shared program run, so its temporary home and settings
    ''' file exist before any child process copies or uses them.
    ''' </summary>
    Public Sub New()
        Assert.NotNull(TestEnvironment.MainForm)
    End Sub

    ''' <summary>
    ''' Starts the built program under mono with the given arguments and home, and fails with the
    ''' child's error text if it does not end within 60 seconds or exits nonzero, so any value
    ''' returned is 0.
    ''' </summary>
    Private Shared Function RunProgram(home As String, ParamArray args() As String) As Integer
        Dim info As New ProcessStartInfo("mono", """" & New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath & """ " & String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardError = True}
        ' HOME and XDG_CONFIG_HOME both point at the chosen folder, so the child reads and writes
        ' its settings file and logs there instead of in the test host's home.
        info.EnvironmentVariables("HOME") = home
        info.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(home, ".config")
        Using p As Process = Process.Start(info)
            ' Standard error is read to its end before waiting, so a child that fills the pipe
            ' cannot stall while the test waits for it to exit.
            Dim errors As String = p.StandardError.ReadToEnd()
            Assert.True(p.WaitForExit(60000), "The program did not exit.")
            Assert.True(p.ExitCode = 0, errors)
            Return p.ExitCode
        End Using
    End Function

    ''' <summary>
    ''' A new empty folder under the shared temporary home, named by a GUID, so each child run
    ''' starts without a settings file of its own.
    ''' </summary>
    Private Shared Function NewHome() As String
        Dim dir As String = Path.Combine(TestEnvironment.Home, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    <Fact>
    Public Sub InstallRunExitsAndLogsTheFailedCounterReport()
        Dim home As String = NewHome()
        ' The install run must still exit with 0, leave exactly one log file anywhere under the
        ' new home, and that log must record a CryptographicException.
        Assert.Equal(0, RunProgram(home, "installapp"))
        Dim log As String = Directory.GetFiles(home, "*.log", SearchOption.AllDirectories).Single()
        Assert.Contains("CryptographicException", File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub UninstallRunStoresTheUninstalledFlag()
        ' The uninstall run shares the test host's home, so its flag is read only after
        ' ReloadSettings drops the cached settings, and Finally clears it again for later tests.
        Assert.False(LicenseHelpers.Uninstalled)
        Try
            Assert.Equal(0, RunProgram(TestEnvironment.Home, "uninstallapp"))
            ReloadSettings()
            Assert.True(LicenseHelpers.Uninstalled)
        Finally
            LicenseHelpers.Uninstalled = False
        End Try
    End Sub

    <Fact>
    Public Sub ExpiredTrialStopsBeforeTheMainWindow()
        Dim home As String = NewHome()
        ' The DFR_1 value is set one day past the trial period in the shared settings file, that
        ' file is copied into the new home, and the old value is restored at once, so only the
        ' child sees the expired date.
        Dim saved As String = MyAppSettings.GetAppConfig("DFR_1", True)
        Try
            MyAppSettings.SetAppConfig("DFR_1", Date.Now.AddDays(-MyAppContext.TrialPeriod() - 1).ToString("yyyy-MM-dd HH:mm:ss"), True)
            Directory.CreateDirectory(Path.Combine(home, ".config", "AlreLor"))
            File.Copy(TestEnvironment.ConfigFile, Path.Combine(home, ".config", "AlreLor", "ReportFabricator.config"))
        Finally
            MyAppSettings.SetAppConfig("DFR_1", saved, True)
        End Try
        ' Unattended, the licence question is answered No and no dialog opens, so the run ends.
        Assert.Equal(0, RunProgram(home))
    End Sub
End Class
