Imports Xunit

Public Class LicenseTests
    ''' <summary>
    ''' Reading MainForm starts the shared program run, which completes activation, so every test
    ''' here sees the same trial copy.
    ''' </summary>
    Public Sub New()
        Assert.NotNull(TestEnvironment.MainForm)
    End Sub

    <Fact>
    Public Sub TrialCopyIsNotRegistered()
        ' With no registration, edition and user name fall back to trial text and BuyNowURL equals
        ' the application code name.
        Assert.False(LicenseHelpers.IsRegisteredProduct)
        Assert.Equal("Free Trial", LicenseHelpers.EditionName)
        Assert.Equal("TRIAL COPY", LicenseHelpers.LicensedUserFullName)
        Assert.Equal(MyAppContext.ApplicationCodeName, LicenseHelpers.BuyNowURL)
    End Sub

    <Fact>
    Public Sub TrialEndsFifteenDaysAfterTheFirstRunOfTheMajorVersion()
        ' DFR_1 holds the major version's first-run time as "yyyy-MM-dd HH:mm:ss" text; a first
        ' run at 13:30 on the first of a month must end the trial at 13:30 on the sixteenth, so
        ' TrialPeriod gives 15 days. Finally puts the saved value back.
        Dim saved As String = MyAppSettings.GetAppConfig("DFR_1", True)
        Try
            MyAppSettings.SetAppConfig("DFR_1", "2026-01-01 13:30:00", True)
            Assert.Equal(New Date(2026, 1, 16, 13, 30, 0), LicenseHelpers.DateFirstRunLastMajorVersion.AddDays(MyAppContext.TrialPeriod()))
        Finally
            MyAppSettings.SetAppConfig("DFR_1", saved, True)
        End Try
    End Sub

    <Fact>
    Public Sub RegistrationCodeFormatIsCheckedBeforeTheCodeList()
        ' Each code breaks the expected shape: no prefix and groups, a two-digit middle group, or
        ' a four-digit last group; the format check throws "Invalid registration code" before any
        ' list lookup, while a well-formed code returns False instead.
        For Each code In {"abc", "RPFB10-12-456", "RPFB10-123-4567"}
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() LicenseHelpers.RegisterApplication("1001", code, "Jane", ""))
            Assert.StartsWith("Invalid registration code", ex.Message)
        Next
        ' Well-formed codes, with or without a time limit, are refused: the code list is empty.
        Assert.False(LicenseHelpers.RegisterApplication("1001", "RPFB10-123-456", "Jane", ""))
        Assert.False(LicenseHelpers.RegisterApplication("1001", "RPFB10-123-456030", "Jane", ""))
        ' Refused registrations leave the copy unregistered.
        Assert.False(LicenseHelpers.IsRegisteredProduct)
    End Sub

    <Fact>
    Public Sub SerialsFileIsHashedForTheCodeList()
        ' CreateSerialsFile writes the requested number of codes, one per line, each a prefix
        ' followed by two three-digit groups.
        Dim serials As String = TestEnvironment.TempFile("serials.txt")
        LicenseHelpers.CreateSerialsFile(serials, 3)
        Dim codes = IO.File.ReadAllLines(serials)
        Assert.Equal(3, codes.Length)
        Assert.All(codes, Sub(c) Assert.Matches("^RPFB10-\d{3}-\d{3}$", c))

        ' EncryptSerialsFile writes a ".enc" file beside the input holding the Base64 SHA-1 hashes
        ' of the codes, checked here for the first code.
        LicenseHelpers.EncryptSerialsFile(serials)
        Dim hashes = IO.File.ReadAllLines(serials & ".enc")
        Dim hash As New AlreLor.ApplicationBuildingBlocks.Cryptography.Hash(AlreLor.ApplicationBuildingBlocks.Cryptography.Hash.Provider.SHA1)
        Assert.Contains(hash.Calculate(New AlreLor.ApplicationBuildingBlocks.Cryptography.Data(codes(0))).Base64, hashes)
    End Sub

    <Fact>
    Public Sub MarketingUrlsEscapeEachValue()
        ' Spaces in the message become %20 and the hashtag's "#" becomes %23; the Facebook link
        ' carries its target address unescaped, and an enum value that matches no case yields an
        ' empty string instead of throwing.
        Assert.StartsWith("http://twitter.com/home?status=Check%20this%20Report%20Fabricator", MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.TweetAbout))
        Assert.EndsWith("%23dataviz", MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.TweetAbout))
        Assert.Equal("http://www.facebook.com/sharer/sharer.php?u=http://www.vendor.example/report_fabricator.aspx", MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.ShareOnFacebook))
        Assert.Contains("&title=Report%20Fabricator&summary=Check%20this", MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.ShareOnLinkedIn))
        Assert.EndsWith("%23dataviz", MarketingHelper.GetUrl(MarketingHelper.MarketingHelperType.ShareOnLinkedIn))
        Assert.Equal("", MarketingHelper.GetUrl(CType(99, MarketingHelper.MarketingHelperType)))
    End Sub

    <Fact>
    Public Sub EnumDescriptionUsesTheAttributeOrSplitsTheName()
        ' Members carrying a description attribute return it; the overload taking a type and an
        ' integer finds the member by its numeric value, here 2 of DiscountypeEnum.
        Assert.Equal("Open Output Window on Start", EnumDescriptionAttribute.GetEnumDescription(MyAppSettings.PreferencesEnum.OpenOutputWindowOnStart))
        Assert.Equal("Not Licensed", EnumDescriptionAttribute.GetEnumDescription(LicenseHelpers.LicenseTypeEnum.NotLicensed))
        Assert.Equal("Percent 10", EnumDescriptionAttribute.GetEnumDescription(GetType(LicenseHelpers.DiscountypeEnum), 2))
    End Sub
End Class
