' Collects license registration details, checks them, and passes them to LicenseHelpers for
' activation. On load, the form shows the machine name passed through Symmetric.QuickEncrypt as
' the computer ID, the application name and version, and a purchase hyperlink. OK runs
' ValidateData first. It then turns away codes that IsOlderCode flags, offering the purchase page
' instead. Only after that does it call RegisterApplication while the main form's wait form is
' shown. Success stores the user's name and closes with DialogResult.OK; failure marks the order
' ID and license code fields.
Imports AlreLor.ApplicationBuildingBlocks
Imports AlreLor.ApplicationBuildingBlocks.Cryptography
Imports DevExpress.Utils

Public Class frmRegisterProduct

#Region "Methods / Event Handlers"

    Private Sub frmRegisterProduct_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.lblComapnyName.Visible = True
            Me.txtCompanyName.Visible = True
            Me.txtCompanyName.Text = ""
            ' The user sees the encrypted machine name, not the plain one.
            Me.txtComputerID.Text = Cryptography.Symmetric.QuickEncrypt(System.Environment.MachineName)

            Me.lblVersion.Text = MyAppContext.ApplicationName & " v" & MyAppContext.ApplicationVersion
            ' The href inside this markup reaches LabelControl1_HyperlinkClick as e.Link, which
            ' opens it.
            Me.LabelControl1.Text = "<href=" & LicenseHelpers.BuyNowURL & ">Purchase License</href>"
        Catch ex As Exception
            MyAppContext.HandleWarningException(ex)
        End Try

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            If Me.ValidateData() = False Then Exit Sub

            ' The older-code check runs before registration, so such codes never reach
            ' RegisterApplication; the dialog stays open whether or not the user opens the
            ' purchase page.
            If LicenseHelpers.IsOlderCode(Me.txtLicenseCode.Text.Trim) Then
                If Helpers.ShowConfirm("Your code is for previous version of " & MyAppContext.ApplicationName & ". You have to buy a new license for the latest version of LPL. Also we are glad to inform you that we offer a big discount for upgrades to the latest version. Use this coupon code LIZ-R764-LPL when placing an order." & vbCrLf & vbCrLf & _
                                       "We are very sorry for any inconveniences. DO YOU WANT TO ORDER THE PRODUCT NOW?", _
                                       "Product registration") Then
                    Process.Start(LicenseHelpers.BuyNowURL)
                End If

                Exit Sub
            End If

            Dim strName As String = Me.txtName.Text
            ' ValidateData accepts a blank name when a company name is given, but this untrimmed
            ' check then returns without registering or showing any message.
            If strName = "" Then Exit Sub

            Dim success As Boolean = False
            Try
                MyAppForms.MainForm.ShowWaitForm("Please Wait", "Working...")

                ' If this call throws, success stays False, so after the handler reports the
                ' exception the failure branch below also runs.
                success = LicenseHelpers.RegisterApplication(Me.txtOrderId.Text.Trim, Me.txtLicenseCode.Text.Trim, Me.txtName.Text.Trim, txtCompanyName.Text.Trim)

            Catch ex As Exception
                MyAppContext.HandleAppException(ex)
            Finally
                ' The Finally block closes the wait form on both success and exception, so it
                ' never stays open over the dialog.
                MyAppForms.MainForm.CloseWaitForm()
            End Try


            If success = True Then
                LicenseHelpers.LicensedUserFullName = strName

                ' Casting to Enum and formatting with "G" prints the license type's member name
                ' rather than its number.
                Dim strSuccessMsg As String = "Paid license was activated successfully (License type: " & CType(LicenseHelpers.LicenseType, [Enum]).ToString("G") & "). Thank you for using and buying " & MyAppContext.ApplicationName
                If Not MyAppForms.MainForm Is Nothing Then MyAppForms.MainForm.Output.AppendHighlightLine(strSuccessMsg)
                Helpers.ShowInfo(strSuccessMsg, "")

                'DIALOGRESULT MUST BE SET BEFORE "CLOSE"
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.errorProvider.SetError(Me.txtOrderId, "Please enter correct value")
                Me.errorProvider.SetError(Me.txtLicenseCode, "Please enter correct value")

                Dim strError As String = "Error. Please enter valid license code and valid Order ID."
                If Not MyAppForms.MainForm Is Nothing Then MyAppForms.MainForm.Output.AppendErrorLine(strError)
                Helpers.ShowError(strError, "")
            End If
        Catch ex As Exception
            MyAppContext.HandleAppException(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        'DIALOGRESULT MUST BE SET BEFORE "CLOSE"
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function ValidateData() As Boolean
        ' Clearing first removes marks left by a previous failed attempt; each field is then
        ' checked independently, so all problems show at once.
        Me.errorProvider.ClearErrors()

        Dim Result As Boolean = True

        If Me.txtLicenseCode.Text.Trim = "" Then
            Me.errorProvider.SetError(Me.txtLicenseCode, "Please enter value")
            Result = False
        End If

        ' Only one of name or company is required; the field is flagged only when both are blank.
        If Me.txtName.Text.Trim = "" AndAlso Me.txtCompanyName.Text.Trim = "" Then
            Me.errorProvider.SetError(Me.txtName, "Please enter your name if you have single user license or enter company name for company license ")
            Me.errorProvider.SetError(Me.txtCompanyName, "Please enter your company name (leave it blank for personal license).")
            Result = False
        End If

        If Me.txtOrderId.Text.Trim = "" Then
            Me.errorProvider.SetError(Me.txtOrderId, "Please enter value")
            Result = False
        End If

        Return Result
    End Function

    Private Sub LabelControl1_HyperlinkClick(ByVal sender As System.Object, ByVal e As DevExpress.Utils.HyperlinkClickEventArgs) Handles LabelControl1.HyperlinkClick
        Try
            System.Diagnostics.Process.Start(e.Link)
        Catch ex As Exception
            MyAppContext.HandleAppException(ex)
        End Try
    End Sub
#End Region
End Class
