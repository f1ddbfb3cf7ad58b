''' <summary>
''' The main window's Output panel: a read-only rich text log; errors red, warnings orange,
''' highlights bold blue, debug text grey. Safe to call from worker threads.
''' </summary>
Public Class ucOutputWindow
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl

    Public Sub New()
        RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl With {
            .Name = "RichEditControl1",
            .Dock = DockStyle.Fill,
            .ReadOnly = True,
            .BackColor = SystemColors.Window,
            .Font = New Font(FontFamily.GenericMonospace, 9.0F)
        }
        Me.Name = "ucOutputWindow"
        Me.Controls.Add(RichEditControl1)
    End Sub

    Public Sub AppendLine(text As String)
        Append(text & Environment.NewLine, SystemColors.WindowText, False)
    End Sub

    Public Sub AppendHighlightLine(text As String)
        Append(text & Environment.NewLine, Color.Blue, True)
    End Sub

    Public Sub AppendErrorLine(text As String)
        Append(text & Environment.NewLine, Color.Red, False)
    End Sub

    Public Sub AppendWarningLine(text As String)
        Append(text & Environment.NewLine, Color.DarkOrange, False)
    End Sub

    ''' <summary>
    ''' This is the only method that adds no newline, so several calls build one grey line until a
    ''' ...Line call ends it.
    ''' </summary>
    Public Sub AppendDebug(text As String)
        Append(text, Color.Gray, False)
    End Sub

    Public Sub AppendDebugLine(text As String)
        Append(text & Environment.NewLine, Color.Gray, False)
    End Sub

    ''' <summary>
    ''' Each public Append* method funnels through here, and the edit runs inside the delegate
    ''' handed to UIThread. Each call styles only the text it adds, so earlier lines keep their own
    ''' colours.
    ''' </summary>
    Private Sub Append(text As String, color As Color, bold As Boolean)
        RichEditControl1.UIThread(
            Sub()
                With RichEditControl1
                    ' The empty selection is placed at the end before colour and font are set, so
                    ' the style applies to the text appended next rather than to any existing
                    ' text.
                    .SelectionStart = .TextLength
                    .SelectionLength = 0
                    .SelectionColor = color
                    ' Bold or regular is derived from the control's own font, so the family and
                    ' size stay the 9-point monospace set in New.
                    .SelectionFont = New Font(.Font, If(bold, FontStyle.Bold, FontStyle.Regular))
                    .AppendText(text)
                    ' The caret is moved to the new end before ScrollToCaret so that the latest
                    ' output stays in view.
                    .SelectionStart = .TextLength
                    .ScrollToCaret()
                End With
            End Sub)
    End Sub

End Class
