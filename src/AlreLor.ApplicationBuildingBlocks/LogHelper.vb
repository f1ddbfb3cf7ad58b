Imports log4net

''' <summary>
''' The application's logger; the program configures log4net's appenders at start.
''' </summary>
Public NotInheritable Class LogHelper
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Log As ILog = LogManager.GetLogger("AlreLor")

    Public Shared Sub LogException(ByVal ex As Exception)
        Log.Error(ex.Message, ex)
    End Sub
End Class
