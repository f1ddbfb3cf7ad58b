''' <summary>
''' Base of the pages a wizard shows; the wizard reads IsComplete and CanReturn before moving.
''' </summary>
Public Class BaseWizardPage
    Inherits UserControl
    Implements IWizardPageViewModel

    ''' <summary>
    ''' The wizard that shows this page; a page calls its PageCompleted when its work is done.
    ''' </summary>
    Public Property Wizard As IWizardViewModel

    Public Overridable ReadOnly Property IsComplete As Boolean Implements IWizardPageViewModel.IsComplete
        Get
            Return True
        End Get
    End Property

    Public Overridable ReadOnly Property CanReturn As Boolean Implements IWizardPageViewModel.CanReturn
        Get
            Return True
        End Get
    End Property
End Class
