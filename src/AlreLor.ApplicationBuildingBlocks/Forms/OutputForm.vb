Namespace Forms
    ''' <summary>
    ''' A window for Debug builds that echoes everything written to Debug and Trace.
    ''' </summary>
    Public Class OutputForm
        Inherits Form

        ''' <summary>
        ''' Fills the whole form and shows the text read-only, scrollable both ways.
        ''' </summary>
        Private ReadOnly m_Text As New TextBox() With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}

        ''' <summary>
        ''' Private, so instances come only from CreateOutputForm, which also attaches the listener.
        ''' </summary>
        Private Sub New()
            Text = "Debug Output"
            Controls.Add(m_Text)
        End Sub

        Public Shared Function CreateOutputForm() As OutputForm
            Dim frm As New OutputForm()
            ' Debug and Trace share this listener collection. The listener is never removed, so
            ' after the form closes its writes reach Append, which returns early.
            Trace.Listeners.Add(New OutputListener(frm))
            frm.Show()
            Return frm
        End Function

        ''' <summary>
        ''' Writes can arrive on any thread. Off the UI thread, BeginInvoke queues this same method
        ''' to run again on the form's thread without waiting, and that second call appends the
        ''' text.
        ''' </summary>
        Private Sub Append(ByVal message As String)
            If IsDisposed Then Return
            If InvokeRequired Then
                BeginInvoke(New Action(Of String)(AddressOf Append), message)
            Else
                m_Text.AppendText(message)
            End If
        End Sub

        Private Class OutputListener
            Inherits TraceListener

            Private ReadOnly m_Form As OutputForm

            Public Sub New(ByVal form As OutputForm)
                m_Form = form
            End Sub

            Public Overrides Sub Write(message As String)
                m_Form.Append(message)
            End Sub

            ''' <summary>
            ''' Append adds text exactly as given, so WriteLine supplies the line break itself.
            ''' </summary>
            Public Overrides Sub WriteLine(message As String)
                m_Form.Append(message & Environment.NewLine)
            End Sub
        End Class
    End Class
End Namespace
