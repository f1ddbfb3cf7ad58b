''' <summary>
''' Exposes members of Settings at module level, so code such as the skin selection in Main and the
''' debug checks in MyAppContext can use them unqualified; each property reads or writes the
''' matching Settings member directly. IsAppShuttingDown is a plain flag stored here. At exit,
''' SaveApplicationState hands saving to the main form, falling back to Settings.Save(False) when
''' there is no main form.
''' </summary>
Public Module MyAppSettings

    Public IsAppShuttingDown As Boolean = False

    Public ReadOnly Property OtherOptions As OtherOptions
        Get
            Return Settings.OtherOptions
        End Get
    End Property

    Public ReadOnly Property DebugMode As Boolean
        Get
            Return Settings.DebugMode
        End Get
    End Property

    Public Property IsRegisteredProduct As Boolean
        Get
            Return Settings.IsRegisteredProduct
        End Get
        Set(value As Boolean)
            Settings.IsRegisteredProduct = value
        End Set
    End Property

    Public Property ApplicationStyleNew As String
        Get
            Return Settings.ApplicationStyleNew
        End Get
        Set(value As String)
            Settings.ApplicationStyleNew = value
        End Set
    End Property

    Public Property BackgroudImage As String
        Get
            Return Settings.BackgroudImage
        End Get
        Set(value As String)
            Settings.BackgroudImage = value
        End Set
    End Property

    Public Property HolidaySkins As Boolean
        Get
            Return Settings.HolidaySkins
        End Get
        Set(value As Boolean)
            Settings.HolidaySkins = value
        End Set
    End Property

    Public Sub SaveApplicationState()
        If MyAppForms.MainForm IsNot Nothing Then
            MyAppForms.MainForm.SaveApplicationState()
        Else
            Settings.Save(False)
        End If
    End Sub

End Module
