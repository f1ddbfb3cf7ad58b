Imports System.IO
Imports System.Reflection
Imports AlreLor.ApplicationBuildingBlocks
Imports AlreLor.ApplicationBuildingBlocks.Configuration
Imports AlreLor.ApplicationBuildingBlocks.Cryptography

Public NotInheritable Class MyAppSettings

#Region "Preferences"
    ''' <summary>
    ''' Values of this enum are bit masks that are combined with Or into the single Long kept by
    ''' Preferences, so each new member needs its own power of two.
    ''' </summary>
    <Flags>
    Public Enum PreferencesEnum As Long
        <EnumDescription("Open Output Window on Start")>
        OpenOutputWindowOnStart = 2
    End Enum
    ''' <summary>
    ''' Holds -1 until the first read. Any negative value counts as "not loaded yet", so a negative
    ''' number stored in the file is read again on every access.
    ''' </summary>
    Private Shared _Preferences As Long = -1
    Public Shared Property Preferences As Long
        Get
            If _Preferences < 0 Then
                ' Inside an accessor the method name is "get_Preferences" or "set_Preferences".
                ' Substring(3) drops "get" or "set" and keeps "_Preferences", so the getter and
                ' setter share one key. Every property below builds its key the same way.
                Dim i As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
                ' A missing key and an empty value both mean no preferences have been saved, which
                ' gives 0 with no flags set.
                If i = "" Or i Is Nothing Then
                    _Preferences = 0
                Else
                    Try
                        _Preferences = Long.Parse(i)
                    Catch ex As Exception
                        ' With a debugger attached, a corrupt value raises an error so it shows up
                        ' at once; otherwise the preferences fall back to 0.
                        If System.Diagnostics.Debugger.IsAttached Then Throw
                        _Preferences = 0
                    End Try
                End If
            End If
            Return _Preferences
        End Get
        Set(ByVal value As Long)
            ' The cache is updated before the value is written, so the next read skips the file.
            ' The Long is converted to text for storage.
            _Preferences = value
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Function CheckPreferencesFlags(flag As PreferencesEnum) As Boolean
        ' A flag is on only when all of its bits are set. Example: Preferences 6 And flag 2 gives
        ' 2, so the result is True; Preferences 4 And 2 gives 0, so the result is False.
        If (Preferences And flag) = flag Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Shared Sub SetPreferencesFlags(flag As PreferencesEnum, value As Boolean)
        If value Then
            ' Each call goes through the Preferences setter, so the change is saved to disk at
            ' once. Example: clearing flag 2 from 6 gives 6 And Not 2 = 4.
            Preferences = Preferences Or flag
        Else
            Preferences = Preferences And (Not flag)
        End If
    End Sub
    Private Sub New()
        ' This class cannot be instantiated.
    End Sub
#End Region

#Region "App Config Files"

    ''' <summary>
    ''' Created on first use by the ConfigurationMenager property. Every read and write below goes
    ''' through it.
    ''' </summary>
    Private Shared m_ConfigurationMenagerP As ConfigurationMenager = Nothing
    Private Shared ReadOnly Property ConfigurationMenager As ConfigurationMenager
        Get
            If m_ConfigurationMenagerP Is Nothing Then
                ' The file sits in the user's roaming application data folder, under the AlreLor
                ' subfolder.
                Dim sfolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + System.IO.Path.DirectorySeparatorChar & "AlreLor"
                Dim sfile As String = Path.Combine(sfolder, "ReportFabricator.config")
                If Debugger.IsAttached Then
                    ' Under a debugger a separate ".dev" file is used, so settings from
                    ' development runs don't mix with normal ones.
                    sfile &= ".dev"
                End If
                Try
                    ' The manager is stored in the field before loading. Later calls to
                    ' ConfigurationMenager during this same setup, such as the one in
                    ' DoAppConfigDataEncription, then reuse it instead of creating it again.
                    m_ConfigurationMenagerP = New ConfigurationMenager(sfile)
                    If Not File.Exists(sfile) Then
                        If Not Directory.Exists(sfolder) Then Helpers.CreateFolderRecursive(sfolder)
                        ' A new file starts with encryption switched off, so values are stored as
                        ' plain text unless a caller asks for encryption.
                        File.WriteAllText(sfile, "<?xml version=""1.0""?><configuration><appSettings><add key=""DataEncription"" value=""false"" /></appSettings></configuration>")
                    End If
                    m_ConfigurationMenagerP.LoadAppSettings()
                Catch ex As Exception
                    LogHelper.LogException(ex)
                    Try
                        ' When loading fails, the file is overwritten with the default content,
                        ' which throws away all saved settings, and is then loaded again.
                        File.WriteAllText(sfile, "<?xml version=""1.0""?><configuration><appSettings><add key=""DataEncription"" value=""false"" /></appSettings></configuration>")
                        m_ConfigurationMenagerP.LoadAppSettings()
                    Catch exx As Exception
                        LogHelper.LogException(exx)
                        ' If the second load also fails, the user is told and the app carries on
                        ' with the default values that each property returns.
                        MsgBox("Error loading app configuration file. Only default settings will be used. You can report this error message to the developer." & vbNewLine & exx.ToString())
                    End Try
                End Try
                ' A DataEncription value of "do", in any case and with surrounding spaces, is a
                ' request to turn on global encryption. It is changed to "True" in memory only.
                ' Values already in the file are left as they are.
                If Not m_ConfigurationMenagerP.AppSettings Is Nothing AndAlso Not m_ConfigurationMenagerP.AppSettings.Get("DataEncription") Is Nothing AndAlso m_ConfigurationMenagerP.AppSettings.Get("DataEncription").ToLower().Trim() = "do" Then
                    DoAppConfigDataEncription()
                End If
            End If
            Return m_ConfigurationMenagerP
        End Get
    End Property
    Private Shared Sub DoAppConfigDataEncription()
        ConfigurationMenager.AppSettings.Set("DataEncription", "True")
    End Sub
    Public Shared Function GetAppConfig(ByVal key As String) As String
        ' The global flag is read on every call. Only the text "true", after trimming and in any
        ' case, selects decryption. Properties that pass the flag themselves skip this check.
        If ConfigurationMenager.AppSettings.Get("DataEncription").ToLower().Trim() = "true" Then
            Return GetAppConfig(key, True)
        Else
            Return GetAppConfig(key, False)
        End If
    End Function
    Public Shared Function GetAppConfig(ByVal key As String, ByVal encripted As Boolean) As String
        If encripted Then
            Dim data_hex As String = ConfigurationMenager.AppSettings.Get(key)
            ' A missing or empty encrypted value returns "" instead of being decrypted. The plain
            ' branch returns whatever the store gives, so callers check for both "" and Nothing.
            If data_hex Is Nothing OrElse data_hex = "" Then Return ""
            Dim data As New Cryptography.Data()
            data.Hex = data_hex
            ' A Rijndael cipher with a fixed key text, the same one SetAppConfig uses. Values
            ' written with one key can only be read back with the same key.
            Dim crypto As New Cryptography.Symmetric(Cryptography.Symmetric.Provider.Rijndael, True)
            crypto.Key.Text = "YOUR_CONFIG_ENCRYPTION_KEY"
            Return crypto.Decrypt(data).Text
        Else
            Return ConfigurationMenager.AppSettings.Get(key)
        End If
    End Function
    Public Shared Sub SetAppConfig(ByVal key As String, ByVal value As String)
        ' Picks the storage mode from the global flag. The overload it calls already saves the
        ' settings.
        If ConfigurationMenager.AppSettings.Get("DataEncription").ToLower().Trim() = "true" Then
            SetAppConfig(key, value, True)
        Else
            SetAppConfig(key, value, False)
        End If
        ConfigurationMenager.SaveAppSettings()
    End Sub
    ''' <summary>
    ''' Every write is saved to disk straight away, so each property setter costs one file write.
    ''' </summary>
    Public Shared Sub SetAppConfig(ByVal key As String, ByVal value As String, encript As Boolean)
        If encript Then
            Dim data As New Cryptography.Data()
            Dim crypto As New Cryptography.Symmetric(Cryptography.Symmetric.Provider.Rijndael, True)
            crypto.Key.Text = "YOUR_CONFIG_ENCRYPTION_KEY"
            data.Text = value
            ' The encrypted bytes are stored as hex text, which is what the decrypting branch of
            ' GetAppConfig expects to read.
            ConfigurationMenager.AppSettings.Set(key, crypto.Encrypt(data).Hex)
        Else
            ConfigurationMenager.AppSettings.Set(key, value)
        End If
        ConfigurationMenager.SaveAppSettings()
    End Sub
#End Region

#Region "My App Settings"
    Public Shared Property ApplicationStyleNew As String
        Get
            ' The value is returned as stored, with no check against known style names. "Seven
            ' Classic" is returned only when the key is missing or empty.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return "Seven Classic"
            Else
                Try
                    Return s
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return "Seven Classic"
                End Try
            End If
        End Get
        Set(ByVal value As String)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property EnableCodeCompletionInTextEditor As Boolean
        Get
            ' All the Boolean properties below follow this pattern: a missing or empty value gives
            ' the default, and text that Boolean.Parse rejects also gives the default, unless a
            ' debugger is attached. This one defaults to True.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return True
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return True
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            ' The Boolean is stored as "True" or "False", which Boolean.Parse accepts when it is
            ' read back.
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property TabletMode As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property RunQueryOnOpen As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property UseVbNetScript As Boolean
        Get
            ' Defaults to True.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return True
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return True
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property RunSelectedText As Boolean
        Get
            ' Defaults to True.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return True
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return True
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property FastStart As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property ExecuteInlineVBScriptSeparately As Boolean
        Get
            ' Defaults to True.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return True
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return True
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property DisableQueryEditor As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property HideQueryEditor As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property DebugMode As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared ReadOnly Property IsSettingsDialogPasswordProtected As Boolean
        Get
            ' The dialog counts as protected only when a stored hash exists and it differs from
            ' this constant. An empty or missing value means no protection.
            Dim pwd_hash As String = "DA39A3EE5E6B4B0D3255BFEF95601890AFD80709"
            ' Always read with decryption, whatever the global flag says, which matches how
            ' SetSettingsPassword writes it.
            Dim pwd_current As String = GetAppConfig("_PWDS", True)
            Return pwd_current <> "" AndAlso pwd_current <> pwd_hash
        End Get
    End Property
    Public Shared Property SpreadTheWord As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property DefaultQuerySet As String
        Get
            ' The default path is built from OtherOptions, so the first access here also loads the
            ' application defaults.
            Dim file_path As String = IO.Path.Combine(OtherOptions.DefaultUserFilesFolder, "Queries.xml")
            If System.Diagnostics.Debugger.IsAttached Then
                ' Under a debugger the stored path is ignored and the default Queries.xml is
                ' always used.
                Return file_path
            End If
            Try
                Dim fp As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
                If fp = "" Or fp Is Nothing Then Return file_path
                Return fp
            Catch ex As Exception
                If System.Diagnostics.Debugger.IsAttached Then Throw
                Return file_path
            End Try
        End Get
        Set(ByVal value As String)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    ''' <summary>
    ''' "(NULL)" means "not read yet". After the first read the cache holds the real value, even "",
    ''' so the file is read only once per run.
    ''' </summary>
    Private Shared m_SqlDbConnectionString As String = "(NULL)"
    Public Shared Property SqlDbConnectionString As String
        Get
            Dim default_value As String = ""
            If m_SqlDbConnectionString <> "(NULL)" Then Return m_SqlDbConnectionString
            ' Stored encrypted. Example: if the key is missing, GetAppConfig returns "", the cache
            ' becomes "", and later calls return "" without reading the file again.
            Dim val As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), True)
            If val = "" Or val Is Nothing Then val = default_value
            m_SqlDbConnectionString = val
            Return m_SqlDbConnectionString
        End Get
        Set(ByVal value As String)
            ' The setter updates the cache as well as the file, so reads after it return the new
            ' value directly.
            m_SqlDbConnectionString = value
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, True)
        End Set
    End Property
    Public Shared Property UseSqlRepositoryByDefault As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property DontCheckForLogParserInstallation As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property IsNotPowerUser As Boolean
        Get
            ' Defaults to True.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return True
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return True
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property HolidaySkins As Boolean
        Get
            ' Defaults to True.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return True
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return True
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property WriteOutputWindowToLogFile As Boolean
        Get
            ' Defaults to False.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property LastTimeFileBackupWasMade As DateTime
        Get
            ' A missing value, or text that DateTime.Parse rejects, gives today's date at
            ' midnight.
            Dim tod As DateTime = DateTime.Today
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then Return tod
            Try
                Return DateTime.Parse(s)
            Catch ex As Exception
                If System.Diagnostics.Debugger.IsAttached Then Throw
                Return tod
            End Try
        End Get
        Set(ByVal value As DateTime)
            ' The DateTime is converted to text when it is stored and parsed back when it is read.
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property AutoUpdateCheckedDayOfYear As Integer
        Get
            ' The default is today's day of the year, from 1 to 366. For example, 1 February gives
            ' 32.
            Dim tod As Integer = DateTime.Today.DayOfYear
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then Return tod
            Try
                Return Integer.Parse(s)
            Catch ex As Exception
                If System.Diagnostics.Debugger.IsAttached Then Throw
                Return tod
            End Try
        End Get
        Set(ByVal value As Integer)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    ''' <summary>
    ''' The layout names offered to the user. QueryWindowLayout does not check stored values against
    ''' this list.
    ''' </summary>
    Public Shared AvailibleQueryWindowLayouts As String() = {"Tabbed", "Vertical", "Vertical.2", "Horizontal"}
    Public Shared Property QueryWindowLayout As String
        Get
            ' Returns any stored text unchanged. "Tabbed" is returned only when the key is missing
            ' or empty.
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return "Tabbed"
            Else
                Try
                    Return s
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return "Tabbed"
                End Try
            End If
        End Get
        Set(ByVal value As String)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property
    Public Shared Property IsActivated As Boolean
        Get
            ' A registered product always counts as activated. The stored flag is read only
            ' otherwise, and the setter writes it either way.
            If LicenseHelpers.IsRegisteredProduct Then Return True
            Dim s As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), False)
            If s = "" Or s Is Nothing Then
                Return False
            Else
                Try
                    Return Boolean.Parse(s)
                Catch ex As Exception
                    If System.Diagnostics.Debugger.IsAttached Then Throw
                    Return False
                End Try
            End If
        End Get
        Set(ByVal value As Boolean)
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, False)
        End Set
    End Property

    ''' <summary>
    ''' Uses the same "(NULL)" not-read-yet marker and read-once caching as m_SqlDbConnectionString.
    ''' </summary>
    Private Shared m_ComInputPluginClassID As String = "(NULL)"
    Public Shared Property ComInputPluginClassID As String
        Get
            Dim default_value As String = "E17FE5B0-C2BC-4C97-8EBF-8EF2F763FCA8"
            If m_ComInputPluginClassID <> "(NULL)" Then Return m_ComInputPluginClassID
            ' Stored encrypted. A missing or empty value is replaced by the built-in default and
            ' cached.
            Dim val As String = GetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), True)
            If val = "" Or val Is Nothing Then val = default_value
            m_ComInputPluginClassID = val
            Return m_ComInputPluginClassID
        End Get
        Set(ByVal value As String)
            m_ComInputPluginClassID = value
            SetAppConfig(MethodBase.GetCurrentMethod().Name.Substring(3), value, True)
        End Set
    End Property


    ''' <summary>
    ''' Created on first access to OtherOptions. Changes made to it stay in memory until
    ''' SaveApplicationDefaults is called.
    ''' </summary>
    Private Shared m_Defaults As ApplicationOptions = Nothing
    Public Shared ReadOnly Property OtherOptions As ApplicationOptions
        Get
            If m_Defaults Is Nothing Then
                ' The object is created before loading, so if the saved text fails to apply,
                ' callers still get an instance that keeps its defaults.
                m_Defaults = New ApplicationOptions()
                'Load user settings from the configuration file
                Dim s As String = GetAppConfig("ApplicationDefaults", True)
                If Not (s = "" Or s Is Nothing) Then
                    Try
                        ' Applies the serialized text written by Helpers.DumpObject in
                        ' SaveApplicationDefaults. The key is read with decryption, so it must
                        ' also be written encrypted.
                        Helpers.SetObject(m_Defaults, s)
                    Catch ex As Exception
                        ' A load failure is reported as a warning and does not stop startup.
                        MyAppContext.HandleWarningException(ex)
                    End Try
                End If
            End If
            Return m_Defaults
        End Get
    End Property
    Private Shared m_ApplicationState As ApplicationState = Nothing
    Public Shared ReadOnly Property ApplicationState As ApplicationState
        Get
            If m_ApplicationState Is Nothing Then
                ' Works like OtherOptions, except that the "ApplicationState" key is stored as
                ' plain text.
                m_ApplicationState = New ApplicationState()
                'Load user settings from the configuration file
                Dim s As String = GetAppConfig("ApplicationState", False)
                If Not (s = "" Or s Is Nothing) Then
                    Try
                        Helpers.SetObject(m_ApplicationState, s)
                    Catch ex As Exception
                        MyAppContext.HandleWarningException(ex)
                    End Try
                End If
            End If
            Return m_ApplicationState
        End Get
    End Property
    Public Shared Sub SaveApplicationDefaults()
        ' If OtherOptions was never accessed there is nothing to save, so the stored value is left
        ' untouched.
        If m_Defaults Is Nothing Then Return
        Dim s As String = Helpers.DumpObject(m_Defaults)
        ' Written encrypted to match the read in OtherOptions. Changing either side alone would
        ' break loading.
        SetAppConfig("ApplicationDefaults", s, True)
    End Sub
    Public Shared Sub SaveApplicationState()
        ' If ApplicationState was never accessed there is nothing to save.
        If m_ApplicationState Is Nothing Then Return
        Dim s As String = Helpers.DumpObject(m_ApplicationState)
        ' Written as plain text to match the read in ApplicationState.
        SetAppConfig("ApplicationState", s, False)
    End Sub

    Public Shared Sub SetSettingsPassword(ByVal password As String)
        If password = "" Then
            SetAppConfig("_PWDS", "", True)
        End If
        Dim dat As New Cryptography.Data()
        Dim hash As New Cryptography.Hash(Cryptography.Hash.Provider.SHA1)
        dat.Text = password
        ' Only the SHA1 hash of the password, as hex, is stored, and it is encrypted as well.
        Dim val As String = hash.Calculate(dat).Hex
        SetAppConfig("_PWDS", val, True)
    End Sub
    Public Shared Function CheckSettingsPassword(ByVal password As String) As Boolean
        Dim dat As New Cryptography.Data()
        Dim hash As New Cryptography.Hash(Cryptography.Hash.Provider.SHA1)
        dat.Text = password
        ' The candidate is hashed the same way, and the two hex strings are compared exactly. Both
        ' come from the same Hex property, so their letter case matches.
        Dim val As String = hash.Calculate(dat).Hex
        Return GetAppConfig("_PWDS", True) = val
    End Function
#End Region

End Class
