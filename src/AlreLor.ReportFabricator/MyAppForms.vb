''' <summary>
''' Gives shared access to one lazily created main form. It also finds an MDI child by exact type,
''' optionally creating one (non-public constructors allowed) parented to the main form but not
''' shown.
''' </summary>
Public NotInheritable Class MyAppForms
    Private Shared m_MainForm As frmMain = Nothing

    Private Sub New()
    End Sub

    Public Shared Function GetMdiChild(ByVal formType As Type, ByVal createIfNull As Boolean) As Form
        For Each frm As Form In MainForm.MdiChildren
            If frm.GetType Is formType Then
                Return frm
            End If
        Next

        If createIfNull = False Then Return Nothing

        Dim result As Form = CType(Activator.CreateInstance(formType, True), Form)
        result.MdiParent = MainForm
        Return result
    End Function

    Public Shared ReadOnly Property MainForm() As frmMain
        Get
            If m_MainForm Is Nothing Then m_MainForm = New frmMain
            Return m_MainForm
        End Get
    End Property

End Class
