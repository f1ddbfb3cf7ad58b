Imports System
Imports System.Text
Imports System.Reflection
Imports AlreLor.ApplicationBuildingBlocks

''' <summary>
''' This attribute is used to represent a string value
''' for a value in an enum.
''' </summary>
Public Class EnumDescriptionAttribute
    Inherits Attribute

#Region "Constructors"

    Sub New(ByVal strDescription As String)
        Me.m_strDescription = strDescription
    End Sub

#End Region

#Region "Properties"

    Private m_strDescription As String = ""
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public ReadOnly Property Description() As String
        Get
            Return Me.m_strDescription
        End Get
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Retrieves the System.ComponentModel.DescriptionAttribute.Description 
    ''' for the indicated member. If no DescriptionAttribute
    ''' has been specified for the member then the function returns
    ''' the name of the enum member.
    ''' Returns the Description of the enum member.
    ''' </summary>
    ''' <example>Enum members are often declared similar to the
    ''' following code: 
    ''' Public Enum StatusCodes
    ''' 
    '''    OK=200
    '''	
    '''    <System.ComponentModel.Description("The record was not found in the database.")> 
    '''    NotFound=301
    '''	
    '''    <System.ComponentModel.Description("An error occurred.")> 
    '''    Problem=501
    ''' End Enum 
    '''
    ''' This function returns "The record was not found in
    ''' the database." if it is passed the value: StatusCodes.NotFound. 
    ''' This function will return "Problem"when passed the value: 
    ''' StatusCodes.Problem which has no Description attribute specified.
    ''' </example>
    ''' <param name="enumObj">A value in an enumerated type.</param> 
    Public Shared Function GetEnumDescription(ByVal enumObj As [Enum]) As String

        ' The value must match one declared member. An undefined value's ToString gives digits,
        ' which name no field.
        Dim Member As FieldInfo = enumObj.GetType.GetField(enumObj.ToString())
        Dim Attributes() As Object = Member.GetCustomAttributes(False)
        If Attributes.Length = 0 Then
            Return FormatEnumName(Member.Name)
        Else
            For Each Attribute As Object In Attributes
                ' Only this class's attribute supplies the text. Any other attribute on the member
                ' is passed over.
                If TypeOf Attribute Is EnumDescriptionAttribute Then
                    ' This call is late bound. The TypeOf test above ensures the object has a
                    ' Description property.
                    Return Attribute.Description
                End If
            Next
            Return FormatEnumName(Member.Name)
        End If

    End Function

    ''' <summary>
    ''' Parses an enum definition and returns 
    ''' the string for the enum value passed in as a parameter.
    ''' </summary>
    ''' <param name="enumType">Enum type.</param>
    ''' <param name="value">Enum value.</param>
    ''' <returns>Enum name or enum description if found.</returns>
    Public Shared Function GetEnumDescription(ByVal enumType As Type, ByVal value As Object) As String

        ' Attempt to find the member that uses the passed value.
        Dim Member As FieldInfo = enumType.GetField(System.Enum.GetName(enumType, value))

        ' Retrieve any description for that member.
        Dim Attributes() As Object = Member.GetCustomAttributes(False)
        If Attributes.Length = 0 Then
            Return FormatEnumName(Member.Name)
        Else
            For Each Attribute As Object In Attributes
                If TypeOf Attribute Is EnumDescriptionAttribute Then
                    Return Attribute.Description
                End If
            Next
            Return Member.Name
        End If

    End Function

    ''' <summary>
    ''' Format and returns enum name.
    ''' </summary>
    ''' <param name="name">Enum name.</param>
    ''' <returns>Formated enum name.</returns>
    Private Shared Function FormatEnumName(ByVal name As String) As String

        Dim resultName As New StringBuilder

        For index As Integer = 0 To name.Length - 1
            ' A space goes before an upper-case letter or digit only when the previous character
            ' is lower case, so acronyms and digit runs stay joined. For example, "PdfToHTML"
            ' gives "Pdf To HTML" and "Size10" gives "Size 10". An empty name gives an empty
            ' string.
            If index > 0 AndAlso (Char.IsUpper(name(index)) Or Char.IsNumber(name(index))) AndAlso Char.IsLower(name(index - 1)) = True Then
                resultName.Append(" ")
                resultName.Append(name(index))
            Else
                resultName.Append(name(index))
            End If
        Next

        Return resultName.ToString()

    End Function

#End Region

End Class
