' Stand-in for DevExpress splash screen and wait form manager (not served by any registry): only what Report Fabricator uses.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraSplashScreen

    Public Enum ParentFormState
        Unlocked
        Locked
    End Enum

    Public Class SplashScreen
        Inherits Form
        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            TopMost = True
        End Sub
    End Class

    Public Class SplashScreenManagerProperties
        Public Property ClosingDelay As Integer
    End Class

    Public Class SplashScreenManager
        Private Shared ReadOnly s_Lock As New Object()
        Private Shared s_Default As SplashScreenManager
        Private ReadOnly m_Form As Form
        Private ReadOnly m_Parent As Form
        Private ReadOnly m_Locked As Boolean

        Private Sub New(form As Form, parent As Form, locked As Boolean)
            m_Form = form
            m_Parent = parent
            m_Locked = locked
        End Sub

        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return s_Default
            End Get
        End Property

        Public ReadOnly Property Properties As New SplashScreenManagerProperties()

        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return m_Form IsNot Nothing AndAlso Not m_Form.IsDisposed AndAlso m_Form.Visible
            End Get
        End Property

        Public Sub SetWaitFormCaption(caption As String)
            OnForm(Sub(f) f.SetCaption(caption))
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            OnForm(Sub(f) f.SetDescription(description))
        End Sub

        Private Sub OnForm(action As Action(Of DevExpress.XtraWaitForm.WaitForm))
            Dim wf = TryCast(m_Form, DevExpress.XtraWaitForm.WaitForm)
            If wf Is Nothing OrElse wf.IsDisposed Then Return
            If wf.InvokeRequired Then wf.Invoke(action, wf) Else action(wf)
        End Sub

        Public Shared Sub ShowForm(formType As Type)
            ShowForm(Nothing, formType, False, False, False, ParentFormState.Unlocked)
        End Sub

        ''' <summary>
        ''' DevExpress runs splash and wait forms on their own thread, with optional fading. Here
        ''' the form is created and shown on the calling thread and painted once by Refresh, so it
        ''' only repaints while that thread pumps messages. useFadeIn and useFadeOut are ignored.
        ''' </summary>
        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean, parentFormState As ParentFormState)
            Dim form = DirectCast(Activator.CreateInstance(formType, True), Form)
            Dim locked = parentForm IsNot Nothing AndAlso parentFormState = ParentFormState.Locked
            SyncLock s_Lock
                If s_Default IsNot Nothing AndAlso s_Default.IsSplashFormVisible Then
                    form.Dispose()
                    If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("A splash form is already shown.")
                    Return
                End If
                s_Default = New SplashScreenManager(form, parentForm, locked)
            End SyncLock
            form.ShowInTaskbar = False
            If parentForm IsNot Nothing AndAlso Not parentForm.IsDisposed AndAlso parentForm.Visible Then
                form.StartPosition = FormStartPosition.Manual
                form.Location = New Point(parentForm.Left + (parentForm.Width - form.Width) \ 2, parentForm.Top + (parentForm.Height - form.Height) \ 2)
                form.TopMost = True
            End If
            If locked Then parentForm.Enabled = False
            form.Show()
            form.Refresh()
        End Sub

        Public Shared Sub CloseForm()
            Dim current = s_Default
            CloseForm(False, If(current Is Nothing, 0, current.Properties.ClosingDelay), Nothing)
        End Sub

        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean, closingDelay As Integer, parentForm As Form)
            Dim current As SplashScreenManager
            SyncLock s_Lock
                current = s_Default
                s_Default = Nothing
            End SyncLock
            If current Is Nothing OrElse current.m_Form.IsDisposed Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("No splash form is shown.")
                Return
            End If
            current.Close(closingDelay)
        End Sub

        Private Sub Close(delay As Integer)
            Dim f = m_Form
            If Not f.IsHandleCreated Then
                Finish()
                Return
            End If
            Dim doClose As Action = Sub()
                                        If delay > 0 Then
                                            Dim t As New Timer() With {.Interval = delay}
                                            AddHandler t.Tick, Sub()
                                                                   t.Dispose()
                                                                   Finish()
                                                               End Sub
                                            t.Start()
                                        Else
                                            Finish()
                                        End If
                                    End Sub
            If f.InvokeRequired Then
                Try
                    f.BeginInvoke(doClose)
                Catch ex As InvalidOperationException
                End Try
            Else
                doClose()
            End If
        End Sub

        Private Sub Finish()
            If m_Locked AndAlso m_Parent IsNot Nothing AndAlso Not m_Parent.IsDisposed Then m_Parent.Enabled = True
            If Not m_Form.IsDisposed Then
                m_Form.Close()
                m_Form.Dispose()
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    Public Class WaitForm
        Inherits Form
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
        End Sub
        Public Overridable Sub SetCaption(caption As String)
        End Sub
        Public Overridable Sub SetDescription(description As String)
        End Sub
    End Class

    Public Class DemoWaitForm
        Inherits WaitForm

        Private ReadOnly m_Caption As New Label() With {.Name = "lblCaption", .AutoSize = True, .Location = New Point(16, 12), .Text = "Please Wait"}
        Private ReadOnly m_Description As New Label() With {.Name = "lblDescription", .AutoSize = True, .Location = New Point(16, 36), .Text = "Loading ..."}

        Public Sub New()
            ClientSize = New Size(260, 90)
            m_Caption.Font = New Font(Font, FontStyle.Bold)
            Controls.Add(m_Caption)
            Controls.Add(m_Description)
            Controls.Add(New ProgressBar() With {.Style = ProgressBarStyle.Marquee, .Location = New Point(16, 60), .Size = New Size(228, 14)})
        End Sub

        Public ReadOnly Property Caption As String
            Get
                Return m_Caption.Text
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                Return m_Description.Text
            End Get
        End Property

        Public Overrides Sub SetCaption(caption As String)
            m_Caption.Text = caption
        End Sub

        Public Overrides Sub SetDescription(description As String)
            m_Description.Text = description
        End Sub
    End Class

End Namespace
