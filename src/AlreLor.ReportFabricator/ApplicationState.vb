''' <summary>
''' Holds one string of file sharing wizard state, empty by default.
''' </summary>
Public Class ApplicationState
    Public Property FileSharingWizardPersistantState As String = ""
End Class
