Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Extension methods shared by the forms: cross-thread calls to a control and word wrapping.
''' </summary>
Public Module ExtensionsModule

    ''' <summary>
    ''' Runs the action on the thread that owns the control; directly when no Invoke is needed or
    ''' the control has no handle yet.
    ''' </summary>
    <Extension>
    Public Sub UIThread(control As Control, action As Action)
        If control IsNot Nothing AndAlso control.IsHandleCreated AndAlso control.InvokeRequired Then
            control.Invoke(action)
        Else
            action()
        End If
    End Sub

    ''' <summary>
    ''' The same for code inside a control or form, where VB binds a plain UIThread(control, action)
    ''' call to Me: runs the action on the given control's thread.
    ''' </summary>
    <Extension>
    Public Sub UIThread(caller As Control, control As Control, action As Action)
        UIThread(control, action)
    End Sub

    ''' <summary>
    ''' Breaks lines longer than width at spaces; the text's own line breaks are kept.
    ''' </summary>
    <Extension>
    Public Function WordWrap(text As String, width As Integer) As String
        If String.IsNullOrEmpty(text) OrElse width <= 0 Then Return text

        Dim sb As New StringBuilder()
        ' The capture group keeps the line breaks: even items are lines, odd items their breaks.
        Dim parts As String() = Regex.Split(text, "(\r\n|\n|\r)")
        For i As Integer = 0 To parts.Length - 1
            Dim line As String = parts(i)
            If i Mod 2 = 0 Then
                Do While line.Length > width
                    Dim cut As Integer = line.LastIndexOf(" "c, width)
                    If cut <= 0 Then cut = line.IndexOf(" "c, width) ' a word longer than width
                    If cut <= 0 Then Exit Do
                    sb.Append(line.Substring(0, cut).TrimEnd()).Append(Environment.NewLine)
                    line = line.Substring(cut + 1).TrimStart()
                Loop
            End If
            sb.Append(line)
        Next
        Return sb.ToString()
    End Function

End Module
