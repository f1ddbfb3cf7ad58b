' Records first-run timestamps in app settings and exposes the stored license details. It decides
' whether the product is registered and turns a typed registration code into persisted license
' settings. The three first-run flags are set only by SetDatesFirstRun, which runs lazily from the
' DateFirstRun* getters, so the flags read False until one of those getters has run in this
' process. Registration goes through CheckOrderOffline, then the embedded hash list plus
' CheckOrderOnline, and its result is cached in m_IsRegisteredProductCache. EncryptSerialsFile and
' CreateSerialsFile produce serial lists and the hashed form that CheckIfRegCodeExists reads back.
Imports AlreLor.ApplicationBuildingBlocks.Cryptography
Imports AlreLor.ApplicationBuildingBlocks
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Reflection
Imports System.Net

Public Class LicenseHelpers

  ''' <summary>
  ''' Set to True only inside SetDatesFirstRun, and only when the matching settings key was empty at
  ''' that moment; never reset within the process.
  ''' </summary>
  Private Shared m_IsFirstRunLastVersion As Boolean = False
  Private Shared m_IsFirstRunMajorVersion As Boolean = False
  Private Shared m_IsFirstRun As Boolean = False

  ''' <summary>
  ''' Each of the three keys is written only if it is empty, so the earliest timestamp survives. A
  ''' new short version under an unchanged major therefore raises only m_IsFirstRunLastVersion,
  ''' while a brand-new install raises all three flags.
  ''' </summary>
  Private Shared Sub SetDatesFirstRun()
    If MyAppSettings.GetAppConfig("DFR", True).Length = 0 Then
      m_IsFirstRun = True
      MyAppSettings.SetAppConfig("DFR", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), True)
    End If
    If MyAppSettings.GetAppConfig("DFR_" & MyAppContext.ApplicationVersionMajor, True).Length = 0 Then
      m_IsFirstRunMajorVersion = True
      MyAppSettings.SetAppConfig("DFR_" & MyAppContext.ApplicationVersionMajor, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), True)
    End If
    If MyAppSettings.GetAppConfig("DFR_" & MyAppContext.ApplicationVersionShort, True).Length = 0 Then
      m_IsFirstRunLastVersion = True
      MyAppSettings.SetAppConfig("DFR_" & MyAppContext.ApplicationVersionShort, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), True)
    End If
  End Sub

  ''' <summary>
  ''' Returns the stored first-run time. When the key is missing it records all three keys and
  ''' returns the current time, which is within moments of the value just written. Outside the
  ''' debugger, a parse failure also falls back to the current time.
  ''' </summary>
  Public Shared ReadOnly Property DateFirstRun As DateTime
    Get
      Try
        Dim x As String = MyAppSettings.GetAppConfig("DFR", True)
        If x.Length > 0 Then
          Return DateTime.Parse(x)
        Else
          ' No Return here: control falls through past the Try to the DateTime.Now return.
          SetDatesFirstRun()
        End If
      Catch
        If Debugger.IsAttached Then Throw
      End Try
      Return DateTime.Now
    End Get
  End Property

  ''' <summary>
  ''' Same pattern as DateFirstRun, keyed by the short version, so the date restarts for every short
  ''' version.
  ''' </summary>
  Public Shared ReadOnly Property DateFirstRunLastVersion As DateTime
    Get
      Try
        Dim x As String = MyAppSettings.GetAppConfig("DFR_" & MyAppContext.ApplicationVersionShort, True)
        If x.Length > 0 Then
          Return DateTime.Parse(x)
        Else
          SetDatesFirstRun()
        End If
      Catch
        If Debugger.IsAttached Then Throw
      End Try
      Return DateTime.Now
    End Get
  End Property

  ''' <summary>
  ''' Same pattern, keyed by the major version only.
  ''' </summary>
  Public Shared ReadOnly Property DateFirstRunLastMajorVersion As DateTime
    Get
      Try
        Dim x As String = MyAppSettings.GetAppConfig("DFR_" & MyAppContext.ApplicationVersionMajor, True)
        If x.Length > 0 Then
          Return DateTime.Parse(x)
        Else
          SetDatesFirstRun()
        End If
      Catch
        If Debugger.IsAttached Then Throw
      End Try
      Return DateTime.Now
    End Get
  End Property

  ''' <summary>
  ''' Meaningful only after a DateFirstRun* getter has triggered SetDatesFirstRun in this run.
  ''' </summary>
  Public Shared ReadOnly Property IsFirstRunLatestVersion As Boolean
    Get
      Return m_IsFirstRunLastVersion
    End Get
  End Property

  Public Shared ReadOnly Property IsFirstRunMajorVersion As Boolean
    Get
      Return m_IsFirstRunMajorVersion
    End Get
  End Property

  Public Shared ReadOnly Property IsFirstRun As Boolean
    Get
      Return m_IsFirstRun
    End Get
  End Property

  ''' <summary>
  ''' Appends the application code name to the QuickDecrypt result.
  ''' </summary>
  Public Shared ReadOnly Property BuyNowURL As String
    Get
      Return Symmetric.QuickDecrypt("") & MyAppContext.ApplicationCodeName
    End Get
  End Property

  ''' <summary>
  ''' Builds the SOAP client with a default BasicHttpBinding against the decrypted endpoint string;
  ''' the caller owns the returned client.
  ''' </summary>
  Public Shared Function GetRegistrationWebService() As AlreLorWS.ProductRegistrationSoapClient
    Dim StrURLRegistration As String = Symmetric.QuickDecrypt("hjUEsXe1bgwo1BbJLZO2KL6X+SLmJauXKNQmpKWeFIEKI8UT5SvaZGyvOlr8w9Oevi7eASKa8uIOh8uhD2731Q==")
    Dim Adapter As New ServiceModel.BasicHttpBinding()
    Dim EndPointAddress As New System.ServiceModel.EndpointAddress(StrURLRegistration)
    Dim Client As New AlreLorWS.ProductRegistrationSoapClient(Adapter, EndPointAddress)
    Return Client
  End Function

  ''' <summary>
  ''' Persisted under "UNST". An empty or unparsable value reads as False, and RegisterApplication
  ''' clears it on every successful registration.
  ''' </summary>
  Public Shared Property Uninstalled As Boolean
    Get
      Dim Unst As String = MyAppSettings.GetAppConfig("UNST", True)
      ' In VB, comparing Nothing with "" with = yields True, so a null value is caught by the
      ' first test as well.
      If Unst = "" Or Unst Is Nothing Then Return False
      Try
        Return Boolean.Parse(Unst)
      Catch
        If Debugger.IsAttached Then Throw
        Return False
      End Try
    End Get
    Set(value As Boolean)
      MyAppSettings.SetAppConfig("UNST", value, True)
    End Set
  End Property

  ''' <summary>
  ''' Returns False for every input.
  ''' </summary>
  Public Shared Function IsOlderCode(ByVal regCode As String)
    regCode = regCode.Trim()
    Return False
  End Function

  ''' <summary>
  ''' Under the debugger nothing is sent. IsFirstRun is only True if a DateFirstRun* getter already
  ''' ran in this process, so call order decides between "new_" and "update_".
  ''' </summary>
  Public Shared Sub IncreaseInstallCounter()
    Try
      If Not Debugger.IsAttached Then
        ' Example: version 3.2.1 on a first run gives "new_3-2-1"; the dots become dashes.
        Dim Paramerer = IIf(IsFirstRun, "new_", "update_") & MyAppContext.ApplicationVersion.Replace(".", "-")
        Dim UrlCalledTrial As String = String.Format(Symmetric.QuickDecrypt("ZGiXfJBXKtWn58DCOVYkw3EBH1O29b0pZci0dhvI9v3ryV7O+sK9f5AE7tZH+/q9m7F11KAsDy0hbUS6nXHC2QoN5Ghdaujk5iCEQ23Ewhw="), MyAppContext.ApplicationCodeName, Paramerer)
        Dim UrlCalledPro As String = String.Format(Symmetric.QuickDecrypt("ZGiXfJBXKtWn58DCOVYkwygPKow59i0PWhuJ7jv+X/n8fnsRdQjx5ZgcONrqI3PAXZYvVMaNcidRFGfbmK8AgLUIH0NRKzFPgK9rsesmT0yxVCyQXPB6HsZ18CjT6N9zYo5G09az5i59T69TeXY="), MyAppContext.ApplicationCodeName, Paramerer)
        ' Each request has its own Try, so a failure of the first still lets the second run;
        ' response bodies are discarded.
        Try
          Dim mClient As New WebClient()
          mClient.DownloadData(New Uri(UrlCalledTrial))
        Catch ex As Exception
          MyAppContext.HandleDebugException(ex)
        End Try
        Try
          Dim mClientPro As New WebClient()
          mClientPro.DownloadData(New Uri(UrlCalledPro))
        Catch ex As Exception
          MyAppContext.HandleDebugException(ex)
        End Try
      End If
    Catch ex As Exception
      MyAppContext.HandleDebugException(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Returns the parsed "RD" value when present, otherwise the current time; outside the debugger,
  ''' parse errors also yield the current time.
  ''' </summary>
  Public Shared ReadOnly Property RegistrationDate As DateTime
    Get
      Try
        Dim x As String = MyAppSettings.GetAppConfig("RD", True)
        If x.Length > 0 Then
          Return DateTime.Parse(x)
        End If
        MyAppSettings.SetAppConfig("DFR", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), True)
      Catch
        If Debugger.IsAttached Then Throw
      End Try
      Return DateTime.Now
    End Get
  End Property

  ''' <summary>
  ''' The key comes from the accessor's own name minus its first three characters:
  ''' get_LicensedUserFullName and set_LicensedUserFullName both give "LicensedUserFullName". This
  ''' is the only shown value stored with False as the last argument. Empty reads as "TRIAL COPY".
  ''' </summary>
  Public Shared Property LicensedUserFullName As String
    Get
      Dim x As String = MyAppSettings.GetAppConfig(MethodInfo.GetCurrentMethod.Name.Substring(3), False)
      If x = "" Or x Is Nothing Then Return "TRIAL COPY"
      Try
        Return x
      Catch
        If Debugger.IsAttached Then Throw
        Return "TRIAL COPY"
      End Try
    End Get
    Set(value As String)
      MyAppSettings.SetAppConfig(MethodInfo.GetCurrentMethod.Name.Substring(3), value, False)
    End Set
  End Property

  ''' <summary>
  ''' Written by RegisterApplication from the sanitized order ID; empty when not registered.
  ''' </summary>
  Public Shared ReadOnly Property OrderID As String
    Get
      Dim OId As String = MyAppSettings.GetAppConfig("RROI", True)
      If OId = "" Or OId Is Nothing Then Return ""
      Try
        Return OId
      Catch
        If Debugger.IsAttached Then Throw
        Return ""
      End Try
    End Get
  End Property

  ''' <summary>
  ''' Holds the code without its optional three-digit time-limit suffix, as saved by
  ''' RegisterApplication.
  ''' </summary>
  Public Shared ReadOnly Property RegistrationCode As String
    Get
      Dim x As String = MyAppSettings.GetAppConfig("RRLK", True)
      If x = "" Or x Is Nothing Then Return ""
      Try
        Return x
      Catch
        If Debugger.IsAttached Then Throw
        Return ""
      End Try
    End Get
  End Property

  ''' <summary>
  ''' Cache states as used below: 1000 means not yet evaluated, 0 means no valid hash, -1 means
  ''' expired, and LicenseTypeEnum.Standard (2) means registered. Any other positive value forces a
  ''' fresh evaluation.
  ''' </summary>
  Private Shared m_IsRegisteredProductCache As Integer = 1000


  ''' <summary>
  ''' Only the first call in a process does real work; every later call answers from the cache,
  ''' including the negative states set by RegisterApplication or by expiry.
  ''' </summary>
  Public Shared ReadOnly Property IsRegisteredProduct As Boolean
    Get
      If m_IsRegisteredProductCache <= 0 Then Return False
      If m_IsRegisteredProductCache = LicenseTypeEnum.Standard Then Return True

      Dim regCodeHash As String = MyAppSettings.GetAppConfig("RRLKH", True)
      ' The stored hash must still be present in the embedded list, so a hash saved by a build
      ' with a different list stops counting.
      If regCodeHash.Length > 0 AndAlso (CheckIfRegCodeExists(regCodeHash) <> LicenseTypeEnum.NotLicensed) Then
        ' The per-hash "FINISHED" marker makes expiry permanent for that code even if "RRLTL"
        ' later changes.
        If MyAppSettings.GetAppConfig("RRLTL" & regCodeHash, True) = "FINISHED" Then
          m_IsRegisteredProductCache = -1
          Return False
        End If
        Dim TimeLimit As String = MyAppSettings.GetAppConfig("RRLTL", True)
        If TimeLimit <> "" Then
          ' "RRLRD" is read with the exact "yyyy-MM-dd" layout that RegisterApplication writes.
          Dim RegDate As DateTime = DateTime.ParseExact(MyAppSettings.GetAppConfig("RRLRD", True), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
          ' A limit of "999" means no expiry. Example with "030": registered on day D, the license
          ' is valid through D+30, and from D+31 Today > D+30, so it expires.
          If TimeLimit <> "999" Then
            If Date.Today > RegDate.AddDays(Integer.Parse(TimeLimit)) Then
              MyAppSettings.SetAppConfig("RRLTL" & regCodeHash, "FINISHED", True)
              m_IsRegisteredProductCache = -1
              Return False
            End If
          End If
        End If
        m_IsRegisteredProductCache = LicenseTypeEnum.Standard
        Return True
      Else
        m_IsRegisteredProductCache = 0
        Return False
      End If
    End Get
  End Property

  ''' <summary>
  ''' After a True result the cache holds the value set by IsRegisteredProduct, which is Standard in
  ''' every shown path.
  ''' </summary>
  Public Shared ReadOnly Property LicenseType As LicenseTypeEnum
    Get
      If IsRegisteredProduct Then
        Return m_IsRegisteredProductCache
      Else
        Return LicenseTypeEnum.NotLicensed
      End If
    End Get
  End Property

  Public Shared ReadOnly Property EditionName As String
    Get
      ' Profesional has no case, so it would fall to the unknown branch, which throws under the
      ' debugger.
      Select Case LicenseType
        Case LicenseTypeEnum.NotLicensed
          Return "Free Trial"
        Case LicenseTypeEnum.Standard
          Return "Licensed"
        Case Else
          If Debugger.IsAttached() Then Throw New Exception("Can't get the name of the edition")
          Return "Unknown Edition Name"
      End Select
    End Get
  End Property

  Public Enum LicenseTypeEnum
    NotLicensed = 1
    Standard = 2
    Profesional = 3
  End Enum

  Public Enum DiscountypeEnum
    Unknown = 0
    Percent0 = 1
    Percent10 = 2
    Percent15 = 3
    Percent20 = 4
    Percent25 = 5
    Percent50 = 6
  End Enum

  ''' <summary>
  ''' Reads the embedded resource line by line and returns Standard on the first exact match after
  ''' trimming; anything else gives NotLicensed. Each line is expected in the format that
  ''' EncryptSerialsFile writes: one Base64 SHA1 hash.
  ''' </summary>
  Private Shared Function CheckIfRegCodeExists(ByVal regCodeHash As String) As LicenseTypeEnum
    Using fs = New StreamReader(Helpers.GetResourceStream("s.1.0.txt.enc"))
      Dim tempLicense As String
      While Not fs.EndOfStream
        tempLicense = fs.ReadLine().Trim()
        If tempLicense <> "" AndAlso tempLicense = regCodeHash Then Return LicenseTypeEnum.Standard
      End While
    End Using

    Return LicenseTypeEnum.NotLicensed
  End Function

  ''' <summary>
  ''' Order of checks: first the offline evaluation. Only if that gives NotLicensed, the hash list
  ''' is consulted, and a hit there must also pass CheckOrderOnline. On any license, the settings
  ''' are persisted and the cache is primed. An input that does not match the code pattern throws
  ''' instead of returning False.
  ''' </summary>
  Public Shared Function RegisterApplication(ByVal OrderID As String, ByVal regCode As String, ByVal UserName As String, ByVal CompanyName As String) As Boolean
    regCode = Helpers.ReplaceNonAlphaNumericChars(regCode, " ").Trim()
    OrderID = Helpers.ReplaceNonAlphaNumericChars(OrderID, " ").Trim()
    UserName = Helpers.ReplaceNonAlphaNumericChars(UserName, " ").Trim()
    CompanyName = Helpers.ReplaceNonAlphaNumericChars(CompanyName, " ").Trim()

    ' The code is alphanumerics followed by -ddd-ddd, plus an optional three-digit time limit.
    ' Example: "ABC12-345-678030" gives regCode "ABC12-345-678" and timeLimit "030", while
    ' "ABC12-345-678" alone leaves timeLimit empty.
    Dim regCodeRegex As New Text.RegularExpressions.Regex("^(?<regCode>[A-Za-z0-9]+-\d{3}-\d{3})(?<timeLimit>\d{3}){0,1}$", RegexOptions.Compiled Or RegexOptions.Singleline Or RegexOptions.CultureInvariant)
    If Not regCodeRegex.IsMatch(regCode) Then
      Throw New Exception("Invalid registration code. Please try again.")
    End If

    Dim CodeOnly As String = regCodeRegex.Match(regCode).Groups("regCode").Value
    Dim TimeLimit As String = regCodeRegex.Match(regCode).Groups("timeLimit").Value
    Dim hashProvider As New Hash(Hash.Provider.SHA1)
    Dim regCodeData As New Data(regCode)
    ' The hash covers the whole input including any time-limit suffix, so list entries must be
    ' hashes of the full code.
    Dim regCodeHash As String = hashProvider.Calculate(regCodeData).Base64
    Dim License As LicenseTypeEnum = CheckOrderOffline(OrderID, regCode, UserName, CompanyName)

    If License = LicenseTypeEnum.NotLicensed Then
      License = CheckIfRegCodeExists(regCodeHash)
      If License <> LicenseTypeEnum.NotLicensed Then
        ' The online check receives the code without the suffix.
        If Not CheckOrderOnline(OrderID, CodeOnly, UserName, CompanyName) Then
          License = LicenseTypeEnum.NotLicensed
        End If
      End If
    ElseIf License = LicenseTypeEnum.Standard Then
      LogHelper.Log.Info("Off-line activation Licensed Version")
    End If

    If License <> LicenseTypeEnum.NotLicensed Then
      MyAppSettings.SetAppConfig("RRLKH", regCodeHash, True)
      MyAppSettings.SetAppConfig("RRLK", CodeOnly, True)
      MyAppSettings.SetAppConfig("RROI", OrderID, True)
      MyAppSettings.SetAppConfig("RRLT", License.ToString("G"), True)
      MyAppSettings.SetAppConfig("RRLRD", DateTime.Today.ToString("yyyy-MM-dd"), True)
      MyAppSettings.SetAppConfig("RRVER", MyAppContext.ApplicationVersion, True)
      ' Written only when a suffix was given; otherwise any earlier "RRLTL" value is left as is.
      If TimeLimit <> "" Then MyAppSettings.SetAppConfig("RRLTL", TimeLimit, True)
      Uninstalled = False
      ' Primes the cache so IsRegisteredProduct returns True at once, without rereading settings.
      m_IsRegisteredProductCache = LicenseTypeEnum.Standard
      Return True
    End If
    Return False
  End Function

  ''' <summary>
  ''' Decrypts a source fragment, renames the namespace inside it, and appends a line calling f with
  ''' the four arguments as string literals. It then evaluates the whole text with VBEvalProvider
  ''' and treats the integer result as a LicenseTypeEnum. Any exception is reported and yields
  ''' NotLicensed.
  ''' </summary>
  Private Shared Function CheckOrderOffline(ByVal OId As String, ByVal RCode As String, ByVal UName As String, ByVal CompName As String) As LicenseTypeEnum
    Try
      Dim functionBaseCodeBase64 As String = "gPfxmyXue77ihLw5/+SrpJN148cZ4T8OtfC8c6RcCbq+61NzpHyfBzbJVp/uV8Md7cUuHsTP6cEF6rPpIIZBwd4I4Wh3r4R8Y8cMswCTxOiWJXLAKwa7ROpfMEl9BEsxDX1kw68J3x86ZwhDIbdD3tz1F+CSr6tZSztGW81UPxDfmg37QaIkILqVEnvbMArcyR9RGhVySPvbJOFHKpFSETwjfLZFkn3aaK/EjlWr820g2cY3+ctIFRdJ9f7w2XOjww44bESE6cLmSQToidQmcmwTuzq2CniVm7GEFXBoJcvKvcWi1Vm9thegL4xRaPYXxcUVy3AFCpwRMITMBjYIBBsZpCpj45/K6aDYrKYyT1qX/C9ir8X4vArv6gfDpsvoH45RR8R2knUbzOT042rjw8a91UONL6u6LPkq6LdKJoI7yIc8h/pqowxbKjcjmjhRjzAM3+oBsAidnR807LeS9wBBVzrhwjgK/2R/SF1AL4aFe3vZCQcvtyj/5CRFsrPFJgCWffQxiCDJWPmeIZW77t0GovfFqtjlJ7rxUJogChJVpKfPt/39AGMR+/xNgX7H7FHjTULtKHF7ACVKsBLFE2krZBZwRLO4cDxYy3dJosVECEusUAjh4TGZfZcvjkm5E/iN7Unxebyw+ZWTt+L265/JDmg7/Wm0cD1lpBwGGpWxFCmNJB7KbMSYd74zwyDrmyLmd+bJvTEepk1zISP84LQgGJja4nBhgRXdXcBendmVK3Bpm10xROcsZsBd3W7YFHlOBBeOyg1r2ZkG+hIZ3wAeaA26/t+R5eZIN2FNKNg="
      Dim fullCode As New Text.StringBuilder(Symmetric.QuickDecrypt(functionBaseCodeBase64).Replace("AlreLor.LogParserLizard", "AlreLor.ReportFabricator"))
      fullCode.Append(vbCrLf)
      fullCode.Append("Return f.Invoke(""")
      fullCode.Append(OId)
      fullCode.Append(""",""")
      fullCode.Append(RCode)
      fullCode.Append(""",""")
      fullCode.Append(UName)
      fullCode.Append(""",""")
      fullCode.Append(CompName)
      fullCode.Append(""")")
      Dim eval As New VBEvalProvider
      Dim Result As Integer = eval.Eval(fullCode.ToString())
      ' A result of 0 is mapped to NotLicensed (1). Under the debugger it raises the first
      ' compiler error instead.
      If Result = 0 Then
        Result = LicenseTypeEnum.NotLicensed
        If Debugger.IsAttached Then Throw New Exception("VBEVL Error: " & eval.CompilerErrors(0).ErrorText)
      End If
      Return Result
    Catch ex As Exception
      MyAppContext.HandleAppException("Check Order Offline", ex)
    End Try
    Return LicenseTypeEnum.NotLicensed
  End Function

  ''' <summary>
  ''' Built the same way as CheckOrderOffline, but any nonzero result counts as success. Any
  ''' exception shows a warning and returns True, so a failing online check never blocks a code
  ''' already matched in the hash list.
  ''' </summary>
  Private Shared Function CheckOrderOnline(ByVal OId As String, ByVal RCode As String, ByVal UName As String, ByVal CompName As String) As Boolean
    Try
      Dim functionBaseCodeBase64 As String = "gPfxmyXue77ihLw5/+SrpCKlszK71nreanBKYGma4PgPGXOMzDcC/c4sYWtjJu8H/GxsbMKoVHdire1FziTmj8+IgBP4Hp9nocNSKKRDITXMD5JRxvoy94fRS4c60xryiVCRE+Uygz6S5MFwSGwGusZMl0NF0Ou2ZSacbnrnkmQgi6RgzS/b8J7yybZLI2UvqvhhAv3ZsaSGyMRb290BhOoVzNUWrxJ2sn9Wjd/M7VSOaWCerpJAAZfG7F2eePH1933ebiLoCMMBB97K0K/0UdHmyHunzW2DG2Q6MnrcW3XGd5Yq9Vgpu28UvrKlQBHBV84Ua1RsPPX82AM9EdmzMnhsuEfTRXhfpyBcBrCFMylbJsqGaMQXsH4ybf6hLNAI52tEOWF8OX2gldwHMKkO62q7lFONCuzL5i5VVyy9PMJF/luUZTXAd1+cuTSTwd2IHCCbx8fFiMf9NNZMuida3lPbQrLmVznHZHUNOdILO9LWMSyuT5ueGQUDnJTBaWmCPc6zqqpGTP7hXd0qYA9/dVkCXW4c/SzPRkFzMjiHsdXibt9zfq/dKeqzWEMblAK8jIXDBb3CGijeL+tyscpDaWXCeLzzlnkpiraT8MjgDqJgOkjgPJUjGXZ9SOoOpYgk6y6KjTNePXzAE1jgA+mBU6R1mCAmx3Bl3ofE8fAYUG3v69bhGWNqpC3mnHWv3fg43rwmSkg81iLu6aqBT5tHDDX4jkfdiyczypEJAEmNr6QXEMs4b6ddlrous/MiqSfmv5hAFU8UjAJRrBMw/udXNk1tG+Jfx8BklN6ZweY8fEqJrylIwjU5414Rk0c51w6ihmSyEJWVDhdrFKwfNTHA4ETZgs2BXMy8/oS0SmOtqK40iMdGPouBamHvlqMDS6HZaKIjwhfoTzlS2lswY0It4/RZTMQjWnAqvqAtNb6gWC9FdBYcvnKr5TgJii3Ol7zDm7r+1JpIALNmg6eMLOJ9UPQgfi5RqcJroRETw4n5aXfNXXv4bRy0EAZ312vd16IAZRtjwlFm/7kc6RIHecgTfyu/N/wV6pZz2hL0ZxlrE0S5yP9c542wXa5X9IbR9plDHfNqFJa7+04G2xUvmeLGkTbvWs6w9XfemQkypDK61sua6Qw2QY6Ol2flGWFBcw9vsrVUkXEj1Ralr+B0GlaW1ryetSkZc2YPISqW8RhDHC35+qJwXIrDhE5T2NkoxCWI/FaeCV13/QKtpWgshXXKxFcoWkaPkvV0nRfXKSJQxKtp+oGWW++Ik+Uv+R99ecEKwpeTY+fNgn8bpN7UJCMb1o86QIem9dxwPgYGAxzxXL+jrzwaHvzWN1jmHH3jHqZefvoZY17IeUqVzLD2GfEubxDwWkCYa+tfBOjO/bw86k0cW/nrWOwh0TV1+zLCREiHpvRPfBdNO9q1loL8T7IQCqkj+66HY9QYrZiENRNaHlRnBV9vV3RNCqxiqCqbtvtTXL8KqzuKeaNxHy9tHOr1awbvwLhWK/xie5mp/jSr7iWTm7psAopuukVdGXMcPw3uT70QDU8omHI4V9Vvmyskt0UoqDKC/+nqhS8v8JRu/IUgpBQ26lWxtkkS3a4oD48H4+26w3+vKSIXMeYCQHiquPjSWgOBJ7LZaC4TVJr/NCo/5y0gajnzVcM2gYQTErNVOMlCAOw5wj0oO5Yz0O/VbeYM7ArXLA1UmCwo3/f/FkVj7SZez1IZ6E9V+Rboxibtoph5JJlOrOqhY0Z93VZ+EiPWiD9Sfh309hXox/8g0iv7z3bd8F/xq4WVdp+EtbSYu2sZ5XvEU0t4RuxDPpU06lJpA/F9923GNWGZY+bfdf+v2JzVoSggs6EHelqha3VviIpKDTIVQWfBa+xgf+cVjdz9FcZacCWhBVL6rvszpiuwmkeo7LoWKVx0Fd/twCCT/TIhw/X5MbPv4Q2d8BcfMgvxGDr36lnE0KTT93m8E3S2WW8hdqqYPqCxc6gic6jMWvIVRVgfvaKcttBN9KrFISeZfDGaY13+znD+dBSE5p3ok88sOQkhhLhpR0R2Ykc50wcOmX78a+4EQikf/GGjXfX/mwA8ZXlGT/ve+7/F134zaHGP4nqn7PbeBMMcmh7Z9khPcmjLbgMeDG3cAq7Dc64VQEFU7lfphEww8C6kyPPglFl7IdEEvhQknvKlvTb0FulXsaJw7jisorcwHJn8C8u6C9JlajFVf30GSSatQC5M+SCbfQxPBvdp8BwJaMoeqRNNtLuQoGPz3/uswkVamjrG8Z94xOWu96T6w9axSwFIYo6OgviDs1poSoJsDGFd3VjAH5Uz5FPihBQHaNqOJfflJQX5zO4vhEp6e7qBfCKUBzIu/sSdslFU/gjWPcLTTp0f31QEJH1E8nocnLcIARrRopr03wGvG1wSLHbhqaDAe53470uzcfhh2pVO/ipppIcAoCEl+dyC/LDwz8qsJylC6BCO8uAQnn6mokUOM+k722FDerOohhTUtHyV20HS1KbRStI3+5r4mTcm2S7AOc0FgfpNLm5okTD1XVu0rAvksZcUcvMqoCadO3sV0XA+FIQOh5WtNbqAbk3rBVBkag=="
      Dim fullCode As New Text.StringBuilder(Symmetric.QuickDecrypt(functionBaseCodeBase64).Replace("AlreLor.LogParserLizard", "AlreLor.ReportFabricator"))
      fullCode.Append(vbCrLf)
      fullCode.Append("Return f.Invoke(""")
      fullCode.Append(OId)
      fullCode.Append(""",""")
      fullCode.Append(RCode)
      fullCode.Append(""",""")
      fullCode.Append(UName)
      fullCode.Append(""",""")
      fullCode.Append(CompName)
      fullCode.Append(""")")
      Dim eval As New VBEvalProvider
      Dim Result As Integer = eval.Eval(fullCode.ToString())
      If Result = 0 AndAlso Debugger.IsAttached AndAlso eval.CompilerErrors.Count > 0 Then
        Throw New Exception("VBEVL Error: " & eval.CompilerErrors(0).ErrorText)
      End If
      Return Result <> 0
    Catch ex As Exception
      Helpers.ShowWarning("There was an error uploading your license information but your product will still be unlocked since you have valid registration key. The program will try again later. Please send your registration details (name, order id and license code) over email. We are sorry for any inconveniences.", "")
      MyAppContext.HandleWarningException("Check Order Online", ex)
      Return True
    End Try
  End Function

  ''' <summary>
  ''' Hashes each non-empty line of FileName with SHA1 and writes the sorted Base64 values, one per
  ''' line, to FileName plus ".enc". Lines are hashed exactly as read, without trimming.
  ''' </summary>
  Public Shared Sub EncryptSerialsFile(ByVal FileName As String)
    Dim hashProvider As New Hash(Hash.Provider.SHA1)
    Dim SerialsEnum = File.ReadLines(FileName)
    Dim SerialsList As New List(Of String)
    For Each Serial In SerialsEnum
      If Serial <> "" Then
        Dim serialData As New Data(Serial)
        SerialsList.Add(hashProvider.Calculate(serialData).Base64)
      End If
    Next
    SerialsList.Sort()
    Dim x As New StringBuilder()
    For Each Serial In SerialsList
      x.AppendLine(Serial)
    Next
    IO.File.WriteAllText(FileName & ".enc", x.ToString)
  End Sub

  ''' <summary>
  ''' Each code uses 8 random bytes split into two UInt32 values, each reduced mod 999 into 0–998
  ''' and padded to three digits. Example: code name N, major 2, minor 1, numbers 7 and 345 give
  ''' "N21-007-345". No time-limit suffix is produced, and duplicates are not removed.
  ''' </summary>
  Public Shared Sub CreateSerialsFile(ByVal FileName As String, ByVal NumberOfCodes As Integer)
    Dim SerialsList As New List(Of String)
    Dim NumRand As New System.Security.Cryptography.RNGCryptoServiceProvider()
    For c As Integer = 1 To NumberOfCodes
      Dim RandomBytes(7) As Byte
      NumRand.GetBytes(RandomBytes)
      Dim FirstNumber As Integer = CInt(BitConverter.ToUInt32(RandomBytes, 0) Mod 999UI)
      Dim SecondNumber As Integer = CInt(BitConverter.ToUInt32(RandomBytes, 4) Mod 999UI)
      SerialsList.Add(String.Format("{0}{3}{4}-{1:000}-{2:000}", MyAppContext.ApplicationCodeName, FirstNumber, SecondNumber, MyAppContext.ApplicationVersionMajor, MyAppContext.ApplicationVersionMinor))
    Next
    SerialsList.Sort()
    Dim x As New StringBuilder()
    For Each Serial In SerialsList
      x.AppendLine(Serial)
    Next
    IO.File.WriteAllText(FileName, x.ToString)
  End Sub

End Class
