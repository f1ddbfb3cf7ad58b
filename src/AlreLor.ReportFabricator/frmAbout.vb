''' <summary>
''' About box: product name, version, licensee and edition.
''' </summary>
Public Class frmAbout
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton

    Public Sub New()
        Me.Name = "frmAbout"
        Me.Text = "About " & ApplicationName
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(380, 190)

        ' There are four lines, each placed 28 pixels below the one before, starting at y=20; for
        ' example, index 3 lands at 20 + 3 * 28 = 104.
        Dim lines As String() = {ApplicationName,
                                 "Version " & ApplicationVersion,
                                 "Licensed to: " & LicenseHelpers.LicensedUserFullName,
                                 "Edition: " & LicenseHelpers.EditionName}
        For i As Integer = 0 To lines.Length - 1
            Dim lbl As New DevExpress.XtraEditors.LabelControl With {
                .Name = "lblLine" & i, .Text = lines(i), .AutoSize = True, .Location = New Point(20, 20 + i * 28)}
            ' Only the first line, the product name, gets the larger 12-point bold font.
            If i = 0 Then lbl.Font = New Font(Me.Font.FontFamily, 12.0F, FontStyle.Bold)
            Me.Controls.Add(lbl)
        Next

        btnOK = New DevExpress.XtraEditors.SimpleButton With {
            .Name = "btnOK", .Text = "OK", .DialogResult = DialogResult.OK, .Size = New Size(90, 28), .Location = New Point(270, 145)}
        Me.Controls.Add(btnOK)
        Me.AcceptButton = btnOK
        ' The one button serves as both accept and cancel button, so Enter and Esc both close the
        ' box with DialogResult.OK.
        Me.CancelButton = btnOK
    End Sub

End Class
