Imports DevExpress.XtraPrinting

Public Class PrintingTextLink
    Inherits Link

    Property Text As String = ""

    Sub New(ps As PrintingSystem)
        MyBase.New(ps)
    End Sub
    ''' <summary>
    ''' Sets up the page graphics before the detail is drawn, after the base setup has run.
    ''' </summary>
    Protected Overrides Sub BeforeCreate()
        MyBase.BeforeCreate()

        ' Without a printing system, the graph settings are left as they are.
        If PrintingSystem IsNot Nothing Then
            ' Initialize the required BrickGraphics object. 
            Dim gr As BrickGraphics = PrintingSystem.Graph
            ' Set the script page background color. 
            gr.BackColor = Color.White
            ' Set the script border color. 
            gr.BorderColor = Color.Black
            ' Set the required font. 
            gr.Font = New Font("Arial", 12, FontStyle.Bold)
            ' Specify the text alignment. 
            gr.StringFormat = gr.StringFormat.ChangeLineAlignment(StringAlignment.Near)
        End If
    End Sub

    Protected Overrides Sub CreateDetail(graph As DevExpress.XtraPrinting.BrickGraphics)
        ' A fixed 500 by 50 area at the top-left. It does not grow with the length of Text.
        Dim r As New RectangleF(0, 0, 500, 50)
        graph.DrawString(Text, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

End Class
