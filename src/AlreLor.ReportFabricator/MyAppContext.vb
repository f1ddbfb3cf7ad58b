' Holds the application's fixed identity and its shared error reporting path. Name, code name,
' trial length and version parts are constants, and the version strings are built from the three
' parts. Every reporting method takes one shared lock and logs through LogHelper, and the error,
' warning and debug handlers also write to the main form's output pane. Errors and warnings also
' show a dialog, with the full exception when a debugger is attached or debug mode is on, and only
' its message otherwise.
Imports System.IO
Imports System.Diagnostics

Imports FenlaLio.Dialogs
Imports AlreLor.ApplicationBuildingBlocks
Imports log4net

Public NotInheritable Class MyAppContext
    Public Shared ReadOnly Property ApplicationVersionMajor As Integer
        Get
            Return 1
        End Get
    End Property

    Public Shared ReadOnly Property ApplicationVersionMinor As Integer
        Get
            Return 0
        End Get
    End Property

    Public Shared ReadOnly Property ApplicationVersionPatch As Integer
        Get
            Return 0
        End Get
    End Property

    Public Shared ReadOnly Property ApplicationName() As String
        Get
            Return "Report Fabricator"
        End Get
    End Property

    Public Shared ReadOnly Property ApplicationCodeName() As String
        Get
            Return "RPFB"
        End Get
    End Property

    ''' <summary>
    ''' Trial length in days. Main adds it to the first-run date of the last major version to decide
    ''' when registration is required, and quotes it in the prompt.
    ''' </summary>
    Friend Shared Function TrialPeriod() As Integer
        Return 15
    End Function

    Public Shared ReadOnly Property ApplicationNameAndVersion() As String
        Get
            Return ApplicationName & " " & ApplicationVersion
        End Get
    End Property

    ''' <summary>
    ''' Major 1, minor 0 and patch 0 give 1.0.0; ApplicationVersionShort gives 1.0.
    ''' </summary>
    Public Shared ReadOnly Property ApplicationVersion() As String
        Get
            Return String.Format("{0}.{1}.{2}", _
                ApplicationVersionMajor, _
                ApplicationVersionMinor, _
                ApplicationVersionPatch)
        End Get
    End Property

    Public Shared ReadOnly Property ApplicationVersionShort() As String
        Get
            Return String.Format("{0}.{1}", _
                ApplicationVersionMajor, _
                ApplicationVersionMinor)
        End Get
    End Property

    Public Shared Slogans() As String = {"An awesome report creating solution", _
                                         "The easy way to create a report", _
                                         "Cooking up report like never before", _
                                         "The Smarter reporting", _
                                         "Creating reports in minutes", _
                                         "Swift Report Creation ", _
                                         "Report creation without stress", _
                                         "Making report creation a piece of cake", _
                                         "The report fabricating machine", _
                                         "Peerless report creator", _
                                         "Your simple reporting GUI tool"}

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Set in Main from its args, which exclude the program path; Nothing until then.
    ''' </summary>
    Public Shared Property CommandLine As Utilities.CommandLineArguments

    ''' <summary>
    ''' Logs the exception, writes ERROR: and the detail to the output pane, then shows an error
    ''' dialog. exc is ByRef but never reassigned.
    ''' </summary>
    Public Shared Sub HandleAppException(ByRef exc As Exception)
        Try
            SyncLock _syncObject
                LogHelper.LogException(exc)

                Dim msg As String = ""

                If System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then

                    msg = exc.ToString()
                Else
                    msg = exc.Message
                End If

                ' Reading MainForm creates the main form if none exists, so a startup failure
                ' before Application.Run still builds it to report into.
                MyAppForms.MainForm.Output.AppendErrorLine("ERROR: " & msg)

                Helpers.ShowError(msg, "")
            End SyncLock
        Catch
            ' Fallback if logging, the pane or the dialog throws; it shows the full exception
            ' whatever the mode.
            MsgBox(exc.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Adds caller context: err is logged with the exception, gets its own pane line above the
    ''' detail, and heads the dialog text.
    ''' </summary>
    Public Shared Sub HandleAppException(ByVal err As String, ByRef exc As Exception)
        Try
            SyncLock _syncObject
                LogHelper.Log.Error(err, exc)

                Dim msg As String = ""

                If System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then

                    msg = exc.ToString()
                Else
                    msg = exc.Message
                End If

                MyAppForms.MainForm.Output.AppendErrorLine("ERROR: " & err)
                MyAppForms.MainForm.Output.AppendErrorLine(msg)

                Helpers.ShowError(err & ControlChars.NewLine & "Error: " & msg, "")
            End SyncLock
        Catch
            MsgBox(exc.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' One lock shared by every reporting method here, so reports from different threads do not
    ''' interleave. The lock is re-entrant, so a nested report on the same thread does not block.
    ''' </summary>
    Private Shared _syncObject As New Object()

    Private Shared _DisableWaringDialogBox As Boolean = False
    ''' <summary>
    ''' When True, warning dialogs are suppressed unless a debugger is attached or debug mode is on;
    ''' the log and the pane still get the warning.
    ''' </summary>
    Public Shared Property DisableWaringDialogBox As Boolean
        Get
            Return _DisableWaringDialogBox
        End Get
        Set(value As Boolean)
            _DisableWaringDialogBox = value
        End Set
    End Property

    ''' <summary>
    ''' Warning counterpart of the error handler: logs at Warn, writes the warning and the detail as
    ''' two pane lines, and shows a warning dialog subject to DisableWaringDialogBox.
    ''' </summary>
    Public Shared Sub HandleWarningException(ByVal warn As String, ByRef exc As Exception)
        Try
            SyncLock _syncObject
                LogHelper.Log.Warn(warn, exc)

                Dim msg As String = ""

                If System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then

                    msg = exc.ToString()
                Else
                    msg = exc.Message
                End If

                MyAppForms.MainForm.Output.AppendWarningLine("WARNING: " & warn)
                MyAppForms.MainForm.Output.AppendWarningLine(msg)

                'Do not show messsages (balloon tips) when the application is about to shutdown
                If DisableWaringDialogBox = False OrElse _
                   System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then
                    Helpers.ShowWarning(warn & ControlChars.NewLine & "Error: " & msg, "")
                End If
            End SyncLock
        Catch
            MsgBox(exc.ToString())
        End Try
    End Sub

    Public Shared Sub HandleWarningException(ByRef exc As Exception)
        Try
            SyncLock _syncObject
                LogHelper.Log.Warn(exc)

                Dim msg As String = ""

                If System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then

                    msg = exc.ToString()
                Else
                    msg = exc.Message
                End If

                MyAppForms.MainForm.Output.AppendWarningLine("WARNING: " & msg)

                'Do not show messsages (balloon tips) when the application is about to shutdown
                If DisableWaringDialogBox = False OrElse _
                   System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then
                    Helpers.ShowWarning(msg, "")
                End If

            End SyncLock
        Catch
            MsgBox(exc.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Logs at Debug level. Only under a debugger or in debug mode does it write the message and
    ''' the full exception to the pane, and it shows no dialog. The log call sits outside the Try,
    ''' so its failure reaches the caller.
    ''' </summary>
    Public Shared Sub HandleDebugException(ByVal msgDebug As String, ByRef exc As Exception)
        SyncLock _syncObject
            LogHelper.Log.Debug(exc)

            Try
                If System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then

                    MyAppForms.MainForm.Output.AppendDebug("DEBUG: " & msgDebug)
                    MyAppForms.MainForm.Output.AppendDebugLine(exc.ToString())

                End If

            Catch
                MsgBox(exc.ToString())
            End Try
        End SyncLock
    End Sub

    Public Shared Sub HandleDebugException(ByRef exc As Exception)
        SyncLock _syncObject
            LogHelper.Log.Debug(exc)

            Try
                If System.Diagnostics.Debugger.IsAttached OrElse _
                   MyAppSettings.DebugMode Then

                    MyAppForms.MainForm.Output.AppendDebug("DEBUG: ")
                    MyAppForms.MainForm.Output.AppendDebugLine(exc.ToString())
                End If
            Catch
                MsgBox(exc.ToString())
            End Try
        End SyncLock
    End Sub

    Public Shared Sub LogInfo(ByVal log As String)
        SyncLock _syncObject
            LogHelper.Log.Info(log)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Starts updater.exe from the application folder without waiting for it; under a debugger it
    ''' only shows the path.
    ''' </summary>
    Public Shared Sub CheckforUpdates()
        If System.Diagnostics.Debugger.IsAttached Then
            MsgBox(Path.Combine(Application.StartupPath, "updater.exe"))
        Else
            Process.Start(Path.Combine(Application.StartupPath, "updater.exe"))
        End If
    End Sub
End Class
