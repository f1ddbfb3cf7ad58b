''' <summary>
''' Wizard contract in which Prev, Next and Close each pair with a Can query, alongside the current
''' page and a page-completed notification.
''' </summary>
Public Interface IWizardViewModel
    Sub PageCompleted()

    Function CanPrev() As Boolean
    Sub Prev()

    Function CanNext() As Boolean
    Sub [Next]()

    ReadOnly Property CurrentPage As BaseWizardPage

    Function CanClose() As Boolean
    Sub Close(isClosing As Boolean)
End Interface
