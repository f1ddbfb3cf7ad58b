''' <summary>
''' Discount offer shown to unregistered copies: OK goes on, Cancel stays.
''' </summary>
Public Class frmDiscountOffer
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblDiscount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBuyNow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Starts as Unknown; the constructor later runs the property setter so the label text matches
    ''' this value.
    ''' </summary>
    Private m_DiscounType As LicenseHelpers.DiscountypeEnum = LicenseHelpers.DiscountypeEnum.Unknown

    Public Property DiscounType As LicenseHelpers.DiscountypeEnum
        Get
            Return m_DiscounType
        End Get
        Set(value As LicenseHelpers.DiscountypeEnum)
            ' The setter writes lblDiscount.Text, so it must not run before the constructor has
            ' created the label.
            m_DiscounType = value
            ' Percent10 -> "10%"; Unknown counts as no discount.
            Dim percent As String = If(value = LicenseHelpers.DiscountypeEnum.Unknown, "0", value.ToString().Replace("Percent", ""))
            lblDiscount.Text = "Buy " & ApplicationName & " now with a " & percent & "% discount!"
        End Set
    End Property

    Public Sub New()
        Me.Name = "frmDiscountOffer"
        Me.Text = "Special offer - " & ApplicationName
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(460, 150)

        lblDiscount = New DevExpress.XtraEditors.LabelControl With {.Name = "lblDiscount", .AutoSize = True, .Location = New Point(20, 25),
                                                                   .Font = New Font(Me.Font.FontFamily, 11.0F, FontStyle.Bold)}
        btnBuyNow = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnBuyNow", .Text = "Buy Now", .Size = New Size(110, 28), .Location = New Point(20, 70)}
        ' OK and Cancel carry a DialogResult, so either one ends a modal display with that result;
        ' Buy Now has none and leaves the form open.
        btnOK = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Size = New Size(90, 28), .Location = New Point(250, 110)}
        btnCancel = New DevExpress.XtraEditors.SimpleButton With {.Name = "btnCancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel, .Size = New Size(90, 28), .Location = New Point(350, 110)}
        Me.Controls.AddRange(New Control() {lblDiscount, btnBuyNow, btnOK, btnCancel})
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        ' This assignment goes through the setter, so the label reads with a 0% discount until a
        ' caller sets another value; it has to come after lblDiscount is created.
        DiscounType = LicenseHelpers.DiscountypeEnum.Unknown
    End Sub

    Private Sub btnBuyNow_Click(sender As Object, e As EventArgs) Handles btnBuyNow.Click
        Try
            ' If the purchase link cannot be started, HandleAppException receives the error and
            ' the offer stays open.
            Process.Start(LicenseHelpers.BuyNowURL)
        Catch ex As Exception
            HandleAppException(ex)
        End Try
    End Sub

End Class
