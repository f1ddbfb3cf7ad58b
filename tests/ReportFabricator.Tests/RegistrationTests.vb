Imports AlreLor.ApplicationBuildingBlocks.Cryptography
Imports Xunit

''' <summary>
''' Register This Copy and the activation wizard, created and shown as the main window does.
''' </summary>
Public Class RegistrationTests
    ''' <summary>
    ''' The shared main window, used as owner of the forms created here.
    ''' </summary>
    Private ReadOnly m_Main As frmMain = TestEnvironment.MainForm

    ''' <summary>
    ''' Creates the register form owned by the main window and shows it modelessly, so a test can
    ''' fill and inspect it while it stays open.
    ''' </summary>
    Private Function ShowRegisterForm() As frmRegisterProduct
        Return OnUi(Function()
                        Dim frm As New frmRegisterProduct With {.Owner = m_Main}
                        frm.Show()
                        Return frm
                    End Function)
    End Function

    ''' <summary>
    ''' Fills order ID, license code and name and clicks OK in one UI-thread call; the company name
    ''' box is left as it was.
    ''' </summary>
    Private Sub Activate(frm As frmRegisterProduct, orderId As String, code As String, name As String)
        OnUi(Sub()
                 frm.txtOrderId.Text = orderId
                 frm.txtLicenseCode.Text = code
                 frm.txtName.Text = name
                 frm.btnOK.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub EmptyFieldsAreFlagged()
        ' With all fields empty, license code and order ID get the fixed "Please enter value"
        ' text, while name and company name only need some error text.
        Dim frm = ShowRegisterForm()
        Activate(frm, "", "", "")
        OnUi(Sub()
                 Assert.Equal("Please enter value", frm.errorProvider.GetError(frm.txtLicenseCode))
                 Assert.Equal("Please enter value", frm.errorProvider.GetError(frm.txtOrderId))
                 Assert.NotEqual("", frm.errorProvider.GetError(frm.txtName))
                 Assert.NotEqual("", frm.errorProvider.GetError(frm.txtCompanyName))
                 frm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub MalformedCodeIsInvalid()
        Dim frm = ShowRegisterForm()
        ' A code without the expected shape is reported in the output window as an ERROR line.
        Activate(frm, "1001", "abc", "Jane Doe")
        Assert.Contains("ERROR: Invalid registration code", OutputText())
        OnUi(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub WellFormedCodeIsRefusedAndBothFieldsFlagged()
        Dim frm = ShowRegisterForm()
        ' A well-formed code still fails against the empty code list: the output window reports
        ' it, both order ID and code boxes are flagged, and the copy stays unregistered.
        Activate(frm, "1001", "RPFB10-123-456", "Jane Doe")
        Assert.Contains("Error. Please enter valid license code and valid Order ID.", OutputText())
        OnUi(Sub()
                 Assert.Equal("Please enter correct value", frm.errorProvider.GetError(frm.txtOrderId))
                 Assert.Equal("Please enter correct value", frm.errorProvider.GetError(frm.txtLicenseCode))
                 frm.Close()
             End Sub)
        Assert.False(LicenseHelpers.IsRegisteredProduct)
    End Sub

    <Fact>
    Public Sub SignatureAndPurchaseLink()
        Dim frm = ShowRegisterForm()
        ' The computer ID box shows the machine name in QuickEncrypt form, so QuickDecrypt gives
        ' it back.
        Assert.Equal(Environment.MachineName, Symmetric.QuickDecrypt(OnUi(Function() frm.txtComputerID.Text)))
        Dim before As Integer = ErrorLines()
        ' The link hands BuyNowURL to Process.Start, which this machine cannot open.
        OnUi(Sub() frm.LabelControl1.PerformHyperlinkClick())
        Assert.Equal(before + 1, ErrorLines())
        OnUi(Sub() frm.Close())
    End Sub

    <Fact>
    Public Sub CancelledActivationWizardIsNotOk()
        ' The wizard is created, shown and cancelled in a single UI-thread call; Finish is
        ' disabled before any step is done, and Cancel leaves DialogResult at Cancel.
        Dim result = OnUi(Function()
                              Dim wizard As New frmActivationWizard()
                              wizard.Show()
                              Assert.False(Button(wizard, "Finish").Enabled)
                              Button(wizard, "Cancel").PerformClick()
                              Return wizard.DialogResult
                          End Function)
        Assert.Equal(DialogResult.Cancel, result)
    End Sub
End Class
