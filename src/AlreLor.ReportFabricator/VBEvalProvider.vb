Imports System
Imports System.CodeDom.Compiler
Imports System.Text
Imports Microsoft.VisualBasic
''' <summary>
''' Compiles a VB snippet in memory and runs it; errors from the latest Eval call are kept in
''' CompilerErrors.
''' </summary>
Public Class VBEvalProvider
    ''' <summary>
    ''' Collection of any compilation errors.
    ''' </summary>
    ''' <value>A <c>CompilerErrorCollection</c> object.</value>
    ''' <remarks>
    ''' Line numbers of the errors are relative to the code passed to <c>Eval</c>.
    ''' </remarks>
    Public Property CompilerErrors() As System.CodeDom.Compiler.CompilerErrorCollection
        Get
            Return m_oCompilerErrors
        End Get
        Set(ByVal value As System.CodeDom.Compiler.CompilerErrorCollection)
            m_oCompilerErrors = value
        End Set
    End Property
    Private m_oCompilerErrors As New System.CodeDom.Compiler.CompilerErrorCollection
    ''' <summary>
    ''' By default the snippet is wrapped in a namespace, class and function before compiling.
    ''' </summary>
    Public Sub New()
        m_oCompilerErrors = New CompilerErrorCollection
    End Sub
    Public Sub New(ByVal ProvideFullCode As Boolean)
        m_ProvideFullCode = ProvideFullCode
        m_oCompilerErrors = New CompilerErrorCollection
    End Sub
    ''' <summary>
    ''' Determines whether the eval provider expects full "fixed" code or automatically fixes
    ''' code with namespace and holding class.
    ''' </summary>
    ''' <value>A boolean value.</value>
    ''' <remarks>
    ''' If this value is True, the provide doesn't fix code for compilation. If False,
    ''' it automatically wraps the code into a namespace and class and provides a runtime
    ''' ready object for the method or property code you are passing.
    ''' </remarks>
    Private m_ProvideFullCode As Boolean = False
    ''' <summary>
    ''' Compiles and executes the passed-in code and returns its result.
    ''' </summary>
    ''' <param name="vbCode">VB code to execute.</param>
    ''' <returns>object</returns>
    ''' <remarks>
    ''' Unless full code is provided, the code is placed into the body of a function
    ''' returning <c>Object</c>, so it has to return its result:
    '''
    ''' <code>
    ''' Return Now.Year
    ''' </code>
    ''' </remarks>
    Public Function Eval(ByVal vbCode As String) As Object
        ' Cleared first so errors from an earlier call are not reported for this one.
        m_oCompilerErrors.Clear()

        Dim loVBProvider As New Microsoft.VisualBasic.VBCodeProvider
        Dim loParameters As New CompilerParameters
        Dim loResults As CompilerResults

        Dim loInstance As Object = Nothing, loResult As Object = Nothing
        '
        ' Standard Assembly References
        '
        loParameters.ReferencedAssemblies.Add("system.dll")
        loParameters.ReferencedAssemblies.Add("system.xml.dll")
        loParameters.ReferencedAssemblies.Add("system.data.dll")
        loParameters.ReferencedAssemblies.Add("System.ServiceModel.dll")
        ' Referencing the running executable lets snippets use this program's types, which the
        ' wrapper imports.
        loParameters.ReferencedAssemblies.Add(Application.ExecutablePath)

        loParameters.CompilerOptions = "/t:library"
        ' The compiled assembly is loaded into the current application domain; no file is
        ' kept.
        loParameters.GenerateInMemory = True

        Dim sb As New StringBuilder("")
        Dim liOffset As Integer = 0

        ' The snippet becomes the body of EvaluateIt, so it must use Return; without one the
        ' result is Nothing.
        If Not m_ProvideFullCode Then
            ' *** Build up the body of the class
            sb.Append("Imports System" + vbCrLf)
            sb.Append("Imports System.Xml" + vbCrLf)
            sb.Append("Imports System.Data" + vbCrLf)
            sb.Append("Imports Microsoft.VisualBasic" + vbCrLf)
            sb.Append("Imports Microsoft.VisualBasic.Interaction" + vbCrLf)
            sb.Append("Imports AlreLor.ReportFabricator" + vbCrLf)
            sb.Append("Namespace SYRALOR" + vbCrLf)
            sb.Append("Class EvalRunTime " + vbCrLf)
            sb.Append("Public Function EvaluateIt() As Object " + vbCrLf)

            ' *** Calculate the Linenumber Offset so the Errors can be mapped to the sourcecode
            liOffset = sb.ToString.Split(vbCrLf).Length - 1

            sb.Append(vbCode + vbCrLf)

            sb.Append("End Function " + vbCrLf)
            sb.Append("End Class " + vbCrLf)
            sb.Append("End Namespace" + vbCrLf)
        Else
            sb.Append(vbCode)
        End If

        loResults = loVBProvider.CompileAssemblyFromSource(loParameters, sb.ToString())

        ' *** Return any errors that may have occured
        If loResults.Errors.Count <> 0 Then
            ' ** Map the error line numbers to the passed-in code.
            CompilerErrors = loResults.Errors

            For Each oErr As CompilerError In CompilerErrors
                ' liOffset stays zero when full code is passed, so those errors keep the
                ' compiler's own numbering.
                oErr.Line -= liOffset
            Next

        Else
            ' *** Load the assembly and retrieve the class instance
            loInstance = loResults.CompiledAssembly.CreateInstance("SYRALOR.EvalRunTime")
            ' An exception thrown by the snippet reaches the caller wrapped in a
            ' TargetInvocationException.
            loResult = loInstance.GetType().GetMethod("EvaluateIt").Invoke(loInstance, Nothing)
            Return loResult
        End If

        ' Reached only after compile errors, returning Nothing; callers check CompilerErrors
        ' to tell this from a snippet that returned Nothing.
        Return loResult
    End Function
End Class
