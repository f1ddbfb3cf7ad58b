''' <summary>
''' Start-up splash: product name, version and a random slogan.
''' </summary>
Public Class frmSplashScreen
    Inherits DevExpress.XtraSplashScreen.SplashScreen

    ''' <summary>
    ''' The splash is built entirely in code at fixed pixel positions inside a 450 by 160 client
    ''' area, with the three labels stacked at y 24, 70 and 110.
    ''' </summary>
    Public Sub New()
        Me.Name = "frmSplashScreen"
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ShowInTaskbar = False
        Me.BackColor = Color.White
        Me.ClientSize = New Size(450, 160)

        ' The name label keeps the form's own font family and enlarges it to 18 point bold.
        Dim lblName As New DevExpress.XtraEditors.LabelControl With {.Name = "lblName", .Text = ApplicationName, .AutoSize = True,
                                                                    .Location = New Point(24, 24), .Font = New Font(Me.Font.FontFamily, 18.0F, FontStyle.Bold)}
        Dim lblVersion As New DevExpress.XtraEditors.LabelControl With {.Name = "lblVersion", .Text = "Version " & ApplicationVersion, .AutoSize = True,
                                                                       .Location = New Point(26, 70)}
        ' One slogan is picked per showing: Next(Length) gives an index from 0 to Length - 1, so
        ' with four slogans it is 0 to 3. An empty array would give Next(0) = 0, and the lookup
        ' would throw.
        Dim lblSlogan As New DevExpress.XtraEditors.LabelControl With {.Name = "lblSlogan", .Text = Slogans(New Random().Next(Slogans.Length)).Trim(), .AutoSize = True,
                                                                      .Location = New Point(26, 110), .Font = New Font(Me.Font.FontFamily, 10.0F, FontStyle.Italic)}
        Me.Controls.AddRange(New Control() {lblName, lblVersion, lblSlogan})
    End Sub

End Class
