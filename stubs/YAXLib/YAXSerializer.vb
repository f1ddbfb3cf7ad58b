' Stand-in for YAXLib (not served by any registry): only what Report Fabricator uses.
' It hands on to the framework's XmlSerializer.
Imports System.IO
Imports System.Reflection
Imports System.Xml.Serialization

Namespace YAXLib
    Public Enum YAXExceptionHandlingPolicies
        ThrowWarningsAndErrors
        ThrowErrorsOnly
        DoNotThrow
    End Enum

    Public Enum YAXExceptionTypes
        Ignore
        Warning
        [Error]
    End Enum

    Public Class YAXSerializer
        Private ReadOnly m_Type As Type
        Private ReadOnly m_Policy As YAXExceptionHandlingPolicies
        Private m_BaseObject As Object

        Public Sub New(ByVal type As Type, ByVal exceptionPolicy As YAXExceptionHandlingPolicies)
            Me.New(type, exceptionPolicy, YAXExceptionTypes.Error)
        End Sub

        Public Sub New(ByVal type As Type, ByVal exceptionPolicy As YAXExceptionHandlingPolicies, ByVal defaultExceptionType As YAXExceptionTypes)
            ' defaultExceptionType is ignored here; both throwing policies let every error
            ' through.
            m_Type = type
            m_Policy = exceptionPolicy
        End Sub

        Public Function Serialize(ByVal obj As Object) As String
            Try
                Using writer As New StringWriter()
                    ' XmlSerializer ignores YAXLib attributes, so the XML layout follows
                    ' XmlSerializer rules rather than YAXLib's.
                    Dim serializer As New XmlSerializer(m_Type)
                    serializer.Serialize(writer, obj)
                    Return writer.ToString()
                End Using
            Catch When m_Policy = YAXExceptionHandlingPolicies.DoNotThrow
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Reads the object from XML; after SetDeserializationBaseObject the values are filled
        ''' into that object, which is returned.
        ''' </summary>
        Public Function Deserialize(ByVal input As String) As Object
            Try
                Dim result As Object
                Using reader As New StringReader(input)
                    result = New XmlSerializer(m_Type).Deserialize(reader)
                End Using
                If m_BaseObject Is Nothing Then Return result
                For Each p As PropertyInfo In m_Type.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                    If p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 Then p.SetValue(m_BaseObject, p.GetValue(result, Nothing), Nothing)
                Next
                For Each f As FieldInfo In m_Type.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                    f.SetValue(m_BaseObject, f.GetValue(result))
                Next
                Return m_BaseObject
            Catch When m_Policy = YAXExceptionHandlingPolicies.DoNotThrow
                Return Nothing
            End Try
        End Function

        Public Sub SetDeserializationBaseObject(ByVal obj As Object)
            m_BaseObject = obj
        End Sub
    End Class
End Namespace
