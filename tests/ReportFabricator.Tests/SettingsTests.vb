Imports System.IO
Imports Xunit

Public Class SettingsTests
    ''' <summary>
    ''' Reading MainForm starts the shared run first, so the settings file exists under the
    ''' temporary home before values are stored.
    ''' </summary>
    Public Sub New()
        Assert.NotNull(TestEnvironment.MainForm)
    End Sub

    <Fact>
    Public Sub PlainAndEncryptedValuesRoundTripThroughTheFile()
        ' The plain value must appear readable in the settings file and the encrypted one must
        ' not; both read back after ReloadSettings drops the cached copy, so they come from the
        ' file.
        MyAppSettings.SetAppConfig("TestPlain", "plain value", False)
        MyAppSettings.SetAppConfig("TestSecret", "secret value", True)
        ReloadSettings()

        Dim file As String = IO.File.ReadAllText(TestEnvironment.ConfigFile)
        Assert.Contains("plain value", file)
        Assert.DoesNotContain("secret value", file)
        Assert.Equal("plain value", MyAppSettings.GetAppConfig("TestPlain", False))
        Assert.Equal("secret value", MyAppSettings.GetAppConfig("TestSecret", True))
    End Sub

    <Fact>
    Public Sub FirstRunDateIsStoredEncryptedAndReadBack()
        ' DateFirstRun is stored under DFR as upper-case hex text; after a reload it must read
        ' back the same to the second.
        Dim first As Date = LicenseHelpers.DateFirstRun
        ReloadSettings()

        Dim stored As String = MyAppSettings.GetAppConfig("DFR", False)
        Assert.Matches("^[0-9A-F]+$", stored)
        Assert.Equal(first.ToString("yyyy-MM-dd HH:mm:ss"), LicenseHelpers.DateFirstRun.ToString("yyyy-MM-dd HH:mm:ss"))
    End Sub

    <Fact>
    Public Sub PreferencesFlagsAreStored()
        ' The flag is set and then cleared with a reload after each step, so both values must
        ' survive a trip through the file.
        MyAppSettings.SetPreferencesFlags(MyAppSettings.PreferencesEnum.OpenOutputWindowOnStart, True)
        ReloadSettings()
        Assert.True(MyAppSettings.CheckPreferencesFlags(MyAppSettings.PreferencesEnum.OpenOutputWindowOnStart))

        MyAppSettings.SetPreferencesFlags(MyAppSettings.PreferencesEnum.OpenOutputWindowOnStart, False)
        ReloadSettings()
        Assert.False(MyAppSettings.CheckPreferencesFlags(MyAppSettings.PreferencesEnum.OpenOutputWindowOnStart))
    End Sub

    <Fact>
    Public Sub SettingsPasswordIsCheckedByItsHash()
        ' The check compares hashes: the password just set passes, any other fails, and a
        ' non-empty password marks the settings dialog as protected.
        MyAppSettings.SetSettingsPassword("p@ss")
        Assert.True(MyAppSettings.CheckSettingsPassword("p@ss"))
        Assert.False(MyAppSettings.CheckSettingsPassword("other"))
        Assert.True(MyAppSettings.IsSettingsDialogPasswordProtected)

        ' The empty password's hash is the constant that means "not protected".
        MyAppSettings.SetSettingsPassword("")
        Assert.False(MyAppSettings.IsSettingsDialogPasswordProtected)
    End Sub

    <Fact>
    Public Sub OptionsAndStateAreStoredAsXml()
        ' Options and application state are saved by separate calls and read back after a reload;
        ' the state is stored as XML text under the ApplicationState key.
        MyAppSettings.OtherOptions.SqlServetConnectionString = "Server=here"
        MyAppSettings.OtherOptions.SMTP.Port = 2525
        MyAppSettings.ApplicationState.FileSharingWizardPersistantState = "state"
        MyAppSettings.SaveApplicationDefaults()
        MyAppSettings.SaveApplicationState()
        ReloadSettings()

        Assert.Contains("<FileSharingWizardPersistantState>state<", MyAppSettings.GetAppConfig("ApplicationState", False))
        Assert.Equal("Server=here", MyAppSettings.OtherOptions.SqlServetConnectionString)
        Assert.Equal(2525, MyAppSettings.OtherOptions.SMTP.Port)
        Assert.Equal("state", MyAppSettings.ApplicationState.FileSharingWizardPersistantState)
    End Sub
End Class
