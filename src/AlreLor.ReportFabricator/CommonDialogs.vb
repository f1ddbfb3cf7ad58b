' Shows the file sharing wizard modally for a list of files. Before display it restores the
' wizard's persistent state from a serialized string in application settings, and it saves that
' state back only when the user confirms with OK. A failed restore falls back to a fresh state
' object and is reported to the debug exception handler. A failed save is reported the same way
' and leaves the previously stored string unchanged. The form is disposed before the dialog result
' is returned.
Imports AlreLor.ApplicationBuildingBlocks
Imports FenlaLio

''' <summary>
''' Wrapper for common dialogs
''' </summary>
Public Class CommonDialogs
    Public Shared Function ShowFileSharingWizard(ByVal files As List(Of String)) As DialogResult
        Dim fileSharingWizard As New frmFileSharingWizard
        fileSharingWizard.Files = files
        '
        ' Initialize state
        '
        Try
            ' An empty stored string means nothing was saved yet, so PersistentState is left as
            ' the wizard itself set it.
            If MyAppSettings.ApplicationState.FileSharingWizardPersistantState <> "" Then
                fileSharingWizard.PersistentState =
                    Helpers.CreateObject(GetType(frmFileSharingWizard.PerisstantStateClass), MyAppSettings.ApplicationState.FileSharingWizardPersistantState)
            End If
        Catch ex As Exception
            fileSharingWizard.PersistentState = New frmFileSharingWizard.PerisstantStateClass
            MyAppContext.HandleDebugException(ex)
        End Try

        Dim result As DialogResult = fileSharingWizard.ShowDialog()
        ' Cancelling or closing the wizard discards any state changes made during this session.
        If result = Windows.Forms.DialogResult.OK Then
            '
            ' Store values
            '
            Try
                MyAppSettings.ApplicationState.FileSharingWizardPersistantState =
                    Helpers.DumpObject(fileSharingWizard.PersistentState)
            Catch ex As Exception
                MyAppContext.HandleDebugException(ex)
            End Try
        End If
        fileSharingWizard.Dispose()
        Return result
    End Function
End Class
