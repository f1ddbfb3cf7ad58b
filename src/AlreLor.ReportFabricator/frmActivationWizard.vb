Imports FenlaLio

''' <summary>
''' Activation wizard shown while MyAppSettings.IsActivated is False: tells about the free trial,
''' offers registering a licence, and on Finish stores the activation and returns OK.
''' It makes no licence key; the trial and licence checks stay as they are.
''' </summary>
Public Class frmActivationWizard
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IWizardViewModel

    ''' <summary>
    ''' The buttons are declared WithEvents so that the Handles clauses below bind to the instances
    ''' the constructor assigns.
    ''' </summary>
    Friend WithEvents btnBack, btnNext, btnFinish, btnCancel As DevExpress.XtraEditors.SimpleButton
    Private ReadOnly pnlPage As New Panel With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' The pages are held in display order, and m_Index is the position of the page on screen.
    ''' CurrentPage reads m_Pages(m_Index) without a range check, so the index must stay inside the
    ''' list.
    ''' </summary>
    Private ReadOnly m_Pages As New List(Of BaseWizardPage)
    Private m_Index As Integer

    Public Sub New()
        Me.Name = "frmActivationWizard"
        Me.Text = ApplicationName & " - Activation"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New Size(520, 260)

        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 44, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(6)}
        btnCancel = NewButton("btnCancel", "Cancel")
        btnFinish = NewButton("btnFinish", "Finish")
        btnNext = NewButton("btnNext", "Next >")
        btnBack = NewButton("btnBack", "< Back")
        ' In a right-to-left flow the first control added is rightmost, so from left to right the
        ' buttons read Back, Next, Finish, Cancel.
        pnlButtons.Controls.AddRange(New Control() {btnCancel, btnFinish, btnNext, btnBack})
        Me.Controls.Add(pnlPage)
        ' The button panel is added after the page panel, so it docks to the bottom first and the
        ' Fill page panel takes the remaining space.
        Me.Controls.Add(pnlButtons)
        Me.CancelButton = btnCancel

        ' Each page gets a reference back to the wizard so it can report completion. The list must
        ' be filled before ShowPage(0), which indexes into it.
        m_Pages.Add(New TrialPage With {.Wizard = Me})
        m_Pages.Add(New RegisterPage With {.Wizard = Me})
        ShowPage(0)
    End Sub

    Private Shared Function NewButton(name As String, text As String) As DevExpress.XtraEditors.SimpleButton
        Return New DevExpress.XtraEditors.SimpleButton With {.Name = name, .Text = text, .Size = New Size(90, 28)}
    End Function

    ''' <summary>
    ''' Swaps the single hosted page. Controls.Clear removes the old page without disposing it, so
    ''' going Back shows the same instance with its state kept.
    ''' </summary>
    Private Sub ShowPage(index As Integer)
        m_Index = index
        pnlPage.Controls.Clear()
        CurrentPage.Dock = DockStyle.Fill
        pnlPage.Controls.Add(CurrentPage)
        UpdateButtons()
    End Sub

    ''' <summary>
    ''' Recomputes all button states from the view-model checks after a page change or a completion
    ''' report. Enter triggers Finish when the wizard can close and Next otherwise.
    ''' </summary>
    Private Sub UpdateButtons()
        btnBack.Enabled = CanPrev()
        btnNext.Enabled = CanNext()
        btnFinish.Enabled = CanClose()
        Me.AcceptButton = If(CanClose(), btnFinish, btnNext)
    End Sub

#Region "IWizardViewModel"
    Public ReadOnly Property CurrentPage As BaseWizardPage Implements IWizardViewModel.CurrentPage
        Get
            Return m_Pages(m_Index)
        End Get
    End Property

    Public Sub PageCompleted() Implements IWizardViewModel.PageCompleted
        UpdateButtons()
    End Sub

    Public Function CanPrev() As Boolean Implements IWizardViewModel.CanPrev
        ' With the two pages here, Back is disabled on index 0 and, on index 1, depends on that
        ' page's CanReturn.
        Return m_Index > 0 AndAlso CurrentPage.CanReturn
    End Function

    Public Sub Prev() Implements IWizardViewModel.Prev
        If CanPrev() Then ShowPage(m_Index - 1)
    End Sub

    Public Function CanNext() As Boolean Implements IWizardViewModel.CanNext
        ' Next needs a later page and a current page whose IsComplete is True, so on index 1 of 2
        ' it is always False.
        Return m_Index < m_Pages.Count - 1 AndAlso CurrentPage.IsComplete
    End Function

    Public Sub [Next]() Implements IWizardViewModel.Next
        If CanNext() Then ShowPage(m_Index + 1)
    End Sub

    ''' <summary>
    ''' Only the last, completed page may finish the wizard.
    ''' </summary>
    Public Function CanClose() As Boolean Implements IWizardViewModel.CanClose
        ' With two pages, only index 1 qualifies, and only while RegisterPage reports IsComplete.
        Return m_Index = m_Pages.Count - 1 AndAlso CurrentPage.IsComplete
    End Function

    ''' <summary>
    ''' Cancels the wizard; isClosing tells that the window is already closing.
    ''' </summary>
    Public Overloads Sub Close(isClosing As Boolean) Implements IWizardViewModel.Close
        ' Cancel is recorded before closing so the caller receives it; MyBase.Close reaches the
        ' form's own Close rather than this one-argument overload.
        Me.DialogResult = DialogResult.Cancel
        If Not isClosing Then MyBase.Close()
    End Sub
#End Region

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Prev()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        [Next]()
    End Sub

    Private Sub btnFinish_Click(sender As Object, e As EventArgs) Handles btnFinish.Click
        ' Guards against finishing unless the wizard is on the last page and that page is
        ' complete.
        If Not CanClose() Then Exit Sub
        Try
            ' If storing the flag throws, the error goes to HandleAppException and the method
            ' leaves before DialogResult is set, so the wizard stays open and the user can retry
            ' or cancel.
            MyAppSettings.IsActivated = True
        Catch ex As Exception
            HandleAppException(ex)
            Exit Sub
        End Try
        ' OK is reported only after the activation flag was stored without error.
        Me.DialogResult = DialogResult.OK
        MyBase.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' False is passed because the form is not closing yet, so Close(False) still has to close
        ' it.
        Close(False)
    End Sub

    Private Shared Function NewLabel(text As String) As Label
        ' Every call creates a new 10-point Font from the message-box family; the label fills its
        ' page with 20 pixels of padding.
        Return New Label With {.Text = text, .Dock = DockStyle.Fill, .Padding = New Padding(20), .Font = New Font(SystemFonts.MessageBoxFont.FontFamily, 10.0F)}
    End Function

    ''' <summary>
    ''' Page 1: the free trial, its days left, and that the product must be activated.
    ''' </summary>
    Private Class TrialPage
        Inherits BaseWizardPage

        Public Sub New()
            ' Days left are the first-run date plus TrialPeriod() days, minus today, in whole
            ' days. For example, a first run 10 days ago with a 30-day period gives 20. After
            ' expiry the value is zero or negative and is shown as it is.
            Dim nLeft As Integer = (LicenseHelpers.DateFirstRun.AddDays(TrialPeriod()) - Date.Today).Days
            Me.Controls.Add(NewLabel("Welcome to " & ApplicationName & " " & ApplicationVersion & "." & vbCrLf & vbCrLf &
                                     "You are using the free trial: it expires in " & nLeft & " days." & vbCrLf & vbCrLf &
                                     "The product must be activated before you can use it. Press Next to continue."))
        End Sub
    End Class

    ''' <summary>
    ''' Page 2: register a licence now, or finish and go on with the trial.
    ''' </summary>
    Private Class RegisterPage
        Inherits BaseWizardPage

        Private WithEvents btnRegister As New DevExpress.XtraEditors.SimpleButton With {.Name = "btnRegister", .Text = "Register This Copy...", .Size = New Size(170, 28), .Dock = DockStyle.Bottom}

        Public Sub New()
            Me.Controls.Add(NewLabel("If you have bought a licence, register it now with the button below." & vbCrLf & vbCrLf &
                                     "Otherwise press Finish to activate " & ApplicationName & " and continue with the free trial."))
            ' The button is added after the Fill label, so it docks first and keeps its strip at
            ' the bottom of the page.
            Me.Controls.Add(btnRegister)
        End Sub

        Private Sub btnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
            Using frm As New frmRegisterProduct
                ' Wizard is cast to Form to set the dialog's owner; if it is not a Form, the cast
                ' gives Nothing and the dialog has no owner.
                frm.Owner = TryCast(Wizard, Form)
                frm.ShowDialog()
            End Using
            ' After the register dialog closes, the wizard re-evaluates its buttons, so Finish
            ' follows this page's IsComplete; Wizard? skips the call when no wizard is set.
            Wizard?.PageCompleted()
        End Sub
    End Class

End Class
