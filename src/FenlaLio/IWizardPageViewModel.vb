''' <summary>
''' Page contract exposing two read-only flags: whether the page is complete and whether returning
''' is allowed.
''' </summary>
Public Interface IWizardPageViewModel
    ReadOnly Property IsComplete As Boolean
    ReadOnly Property CanReturn As Boolean
End Interface
