Imports System.Reflection
Imports System.Linq
Imports System.IO
Imports System.Resources
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Runtime.Serialization.Formatters.Binary
Imports YAXLib
Imports System.ServiceModel.Description
Imports AlreLor.ReportFabricator.Utilities
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Runtime.InteropServices


Public Class Helpers

    ''' <summary>
    ''' Stored flag behind SuppressMessageBoxes. It matters only while the process runs
    ''' interactively.
    ''' </summary>
    Private Shared m_SuppressMessageBoxes As Boolean = False

    Public Shared Property SuppressMessageBoxes As Boolean
        Get
            ' A non-interactive process, such as a service, always reports True, so no dialog can
            ' block it and confirmations take their automatic answer.
            Return If(Not Environment.UserInteractive, True, m_SuppressMessageBoxes)
        End Get
        Set(value As Boolean)
            m_SuppressMessageBoxes = value
        End Set
    End Property

    ''' <summary>
    ''' Closes the main form's wait form and logs the text to its output pane as an error line.
    ''' Unless suppressed, it then shows a modal error box.
    ''' </summary>
    Public Shared Sub ShowError(ByVal ErrorMessage As String, Optional Header As String = "")

        Dim owner As Form = Nothing
        ' MainForm owns the dialog only while some form of the application is active; otherwise
        ' owner stays Nothing.
        If Form.ActiveForm IsNot Nothing Then owner = MainForm

        Dim strCaption As String = "An error has occurred (Log Parser Lizard)"
        ' A non-empty header sits above the message after a blank line: header "Load failed" with
        ' message "x" gives "Load failed", two newlines, then "x". An empty header gives just "x".
        Dim strMessage As String = If(Header <> "", (Header & vbNewLine & vbNewLine), "") & ErrorMessage
        MainForm.CloseWaitForm()

        If MainForm IsNot Nothing Then MainForm.Output.AppendErrorLine(strMessage)
        ' Only the displayed copy is wrapped at 90 characters by WordWrap; the logged text keeps
        ' its original lines.
        If Not SuppressMessageBoxes Then DevExpress.XtraEditors.XtraMessageBox.Show(owner, strMessage.WordWrap(90), strCaption, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Follows the same steps as ShowError, but logs a debug line and shows an information icon.
    ''' </summary>
    Public Shared Sub ShowInfo(ByVal Message As String, Optional Header As String = "")

        Dim owner As Form = Nothing
        If Form.ActiveForm IsNot Nothing Then owner = MainForm

        Dim strCaption As String = "Information - Log Parser Lizard"
        Dim strMessage As String = If(Header <> "", (Header & vbNewLine & vbNewLine), "") & Message

        MainForm.CloseWaitForm()

        If MainForm IsNot Nothing Then MainForm.Output.AppendDebugLine(strMessage)
        If Not SuppressMessageBoxes Then DevExpress.XtraEditors.XtraMessageBox.Show(owner, strMessage.WordWrap(90), strCaption, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Follows the same steps as ShowError, but logs a warning line and shows a warning icon.
    ''' </summary>
    Public Shared Sub ShowWarning(ByVal Message As String, Optional Header As String = "")

        Dim owner As Form = Nothing
        If Form.ActiveForm IsNot Nothing Then owner = MainForm

        Dim strCaption As String = "Warning - Log Parser Lizard"
        Dim strMessage As String = If(Header <> "", (Header & vbNewLine & vbNewLine), "") & Message

        MainForm.CloseWaitForm()

        If MainForm IsNot Nothing Then MainForm.Output.AppendWarningLine(strMessage)
        If Not SuppressMessageBoxes Then DevExpress.XtraEditors.XtraMessageBox.Show(owner, strMessage.WordWrap(90), strCaption, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Asks a Yes/No question and returns True only for Yes.
    ''' </summary>
    Public Shared Function ShowConfirm(ByVal Message As String, Optional Header As String = "") As Boolean

        Dim owner As Form = Nothing
        If Form.ActiveForm IsNot Nothing Then owner = MainForm

        Dim strCaption As String = "Confirm - Log Parser Lizard"
        Dim strMessage As String = If(Header <> "", (Header & vbNewLine & vbNewLine), "") & Message

        MainForm.CloseWaitForm()

        ' AppendDebug adds no line break, so the answer text appended below ends up on the same
        ' output line as the question.
        If MainForm IsNot Nothing Then MainForm.Output.AppendDebug(strMessage)
        If Not SuppressMessageBoxes Then

            If DevExpress.XtraEditors.XtraMessageBox.Show(owner, strMessage.WordWrap(90), strCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                MainForm.Output.AppendDebugLine(" -> Your answer: YES")
                Return True
            Else
                MainForm.Output.AppendDebugLine(" -> Your answer: NO")
                Return False
            End If


        Else

            ' With boxes suppressed, no prompt appears and the result is always False, logged as
            ' an automatic answer.
            MainForm.Output.AppendDebugLine(" -> AUTO ANSWER: NO")
            Return False
        End If

    End Function

    ''' <summary>
    ''' Three-way variant that returns the DialogResult the user chose.
    ''' </summary>
    Public Shared Function ShowConfirmYesNoCancel(ByVal Message As String, Optional Header As String = "") As DialogResult

        Dim owner As Form = Nothing
        If Form.ActiveForm IsNot Nothing Then owner = MainForm

        Dim strCaption As String = "Confirm - Log Parser Lizard"
        Dim strMessage As String = If(Header <> "", (Header & vbNewLine & vbNewLine), "") & Message

        MainForm.CloseWaitForm()

        If MainForm IsNot Nothing Then MainForm.Output.AppendDebug(strMessage)
        If Not SuppressMessageBoxes Then

            Dim res As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(owner, strMessage.WordWrap(90), strCaption, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' Format "G" writes the member name, for example "Yes" or "Cancel".
            MainForm.Output.AppendDebugLine(" -> Your answer: " & res.ToString("G"))
            Return res
        Else

            MainForm.Output.AppendDebugLine(" -> AUTO ANSWER: NO")
            ' Suppressed mode answers No, not Cancel, so callers continue down their "declined"
            ' path.
            Return System.Windows.Forms.DialogResult.No
        End If
    End Function

    ''' <summary>
    ''' The private constructor blocks instances; the class is used through its Shared members.
    ''' </summary>
    Private Sub New()
        'ext class
    End Sub

    ''' <summary>
    ''' Serializes the object to XML with YAXLib, based on its runtime type. Errors are ignored
    ''' rather than thrown, so a member that fails may simply be missing from the output.
    ''' </summary>
    Public Shared Function DumpObject(ByVal obj As Object) As String

        Dim ys As New YAXSerializer(obj.GetType(), YAXExceptionHandlingPolicies.DoNotThrow, YAXExceptionTypes.Ignore)

        Return ys.Serialize(obj)

    End Function

    ''' <summary>
    ''' Fills an existing instance from an XML dump. SetDeserializationBaseObject makes YAXLib
    ''' populate obj rather than build a new object. An empty dump leaves obj untouched. obj must
    ''' not be Nothing, because its runtime type selects the schema.
    ''' </summary>
    Public Shared Sub SetObject(ByRef obj As Object, ByVal obdump As String)

        If obdump <> "" Then

            Dim yd As New YAXSerializer(obj.GetType(), YAXExceptionHandlingPolicies.DoNotThrow)

            yd.SetDeserializationBaseObject(obj)

            yd.Deserialize(obdump)

        End If

    End Sub

    ''' <summary>
    ''' Counterpart of DumpObject that builds a fresh instance of tp from the dump. An empty dump
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function CreateObject(ByVal tp As Type, ByVal obdump As String) As Object

        If obdump = "" Then

            Return Nothing
        End If

        Dim yd As New YAXSerializer(tp, YAXExceptionHandlingPolicies.DoNotThrow)

        Return yd.Deserialize(obdump)

    End Function

    ''' <summary>
    ''' Copies command-line values onto the object's writable properties, looking each one up by
    ''' property name with cmlp(p.Name). Missing or empty values are skipped. Each property is
    ''' handled in its own Try, so a value that fails to convert is passed to HandleDebugException
    ''' and the remaining properties are still applied. With no arguments at all, nothing is read.
    ''' </summary>
    Public Shared Sub SetObject(ByRef obj As Object, ByVal cmlp As CommandLineArguments)

        If cmlp.Arguments.Count = 0 Then Exit Sub

        Dim ps() As PropertyInfo = obj.GetType().GetProperties

        For Each p As PropertyInfo In ps

            Try

                If p.CanWrite = False Then Continue For

                Dim sval As String

                sval = cmlp(p.Name)

                If sval Is Nothing Then Continue For
                If sval = "" Then Continue For

                ' Dispatch compares short type names. Int32, Double, Decimal and Date rely on VB's
                ' implicit string conversion, which throws on text it cannot parse; the Catch
                ' below handles that.
                Select Case p.PropertyType.Name

                    Case GetType(Int32).Name

                        Dim lval As Int32 = sval

                        ' The setter runs only when the value differs, so property-change logic
                        ' fires just for real changes.
                        If p.GetValue(obj, Nothing) <> lval Then
                            p.SetValue(obj, lval, Nothing)
                        End If

                    Case GetType(Double).Name

                        Dim lval As Double = sval

                        If p.GetValue(obj, Nothing) <> lval Then
                            p.SetValue(obj, lval, Nothing)
                        End If

                    Case GetType(Decimal).Name

                        Dim lval As Decimal = sval

                        If p.GetValue(obj, Nothing) <> lval Then
                            p.SetValue(obj, lval, Nothing)
                        End If

                    Case GetType(Date).Name

                        Dim lval As Date = sval

                        If p.GetValue(obj, Nothing) <> lval Then
                            p.SetValue(obj, lval, Nothing)
                        End If

                    Case GetType(Boolean).Name

                        ' Matching ignores case and accepts 1/ON/TRUE/T or 0/OFF/FALSE/F. Any
                        ' other text leaves the property as it was.
                        Select Case sval.ToUpper

                            Case "1", "ON", "TRUE", "T"

                                p.SetValue(obj, True, Nothing)

                            Case "0", "OFF", "FALSE", "F"

                                p.SetValue(obj, False, Nothing)

                        End Select


                    Case GetType(String).Name

                        Dim lval As String = sval

                        If p.GetValue(obj, Nothing) <> lval Then
                            p.SetValue(obj, lval, Nothing)
                        End If

                    Case GetType(Guid).Name

                        ' New Guid throws a FormatException on malformed text, which the Catch
                        ' below handles.
                        Dim lval As New Guid(sval)

                        If CType(p.GetValue(obj, Nothing), Guid) <> lval Then
                            p.SetValue(obj, lval, Nothing)
                        End If

                    Case Else

                        ' For any other type, only enums are assigned. The current value's text is
                        ' compared first, and Enum.Parse accepts a member name or a numeric
                        ' string.
                        If p.GetValue(obj, Nothing).ToString <> sval Then
                            ' Assume enum

                            If p.PropertyType.IsEnum Then

                                p.SetValue(obj, [Enum].Parse(p.PropertyType, sval), Nothing)

                            End If

                        End If

                End Select

            Catch ex As Exception
                HandleDebugException(ex)
            End Try


        Next

    End Sub

    ''' <summary>
    ''' Serializes obj with BinaryFormatter and encodes the bytes as Base64, so the result can be
    ''' stored as text. Nothing gives "". A type that cannot be serialized makes Serialize throw.
    ''' </summary>
    Public Shared Function Base64Serializer(ByVal obj As Object) As String

        If obj Is Nothing Then Return ""

        Dim bf As New BinaryFormatter()
        Dim ms As New MemoryStream()
        bf.Serialize(ms, obj)
        Dim serializedState As String = Convert.ToBase64String(ms.ToArray())
        ms.Close()

        Return serializedState
    End Function

    ''' <summary>
    ''' Inverse of Base64Serializer. Nothing or "" returns Nothing. Text that is not valid Base64
    ''' throws a FormatException from Convert.
    ''' </summary>
    Public Shared Function Base64Deserializer(ByVal str As String) As Object

        If str Is Nothing OrElse str = "" Then Return Nothing

        Dim bf As New BinaryFormatter()

        Dim bytes As Byte() = Convert.FromBase64String(str)

        Dim ms As New MemoryStream(bytes)

        Dim obj As Object = bf.Deserialize(ms)
        ms.Close()
        Return obj

    End Function

    ''' <summary>
    ''' Binds a ComboBox to a table with two columns: the enum description shown to the user and the
    ''' enum value. When bIsNulable is set, a blank first row holding DBNull lets the user pick
    ''' nothing, and that row starts out selected.
    ''' </summary>
    Public Shared Sub FillDropDownListWithEnums(ByRef dropDownList As ComboBox, ByVal typeEnum As Type, Optional bIsNulable As Boolean = False)
        Dim table As New DataTable
        table.Columns.Add("text")
        table.Columns.Add("value")

        If bIsNulable Then
            Dim firstRow As DataRow = table.NewRow
            firstRow("text") = ""
            firstRow("value") = DBNull.Value
            table.Rows.Add(firstRow)
        End If

        ' GetName turns each numeric value back into its member name, and Parse turns that into
        ' the enum value that GetEnumDescription expects.
        For Each value As Long In [Enum].GetValues(typeEnum)
            Dim strText As String = EnumDescriptionAttribute.GetEnumDescription([Enum].Parse(typeEnum, [Enum].GetName(typeEnum, value)))
            Dim row As DataRow = table.NewRow
            row("text") = strText
            row("value") = value

            table.Rows.Add(row)
        Next

        With dropDownList
            .DisplayMember = "text"
            .ValueMember = "value"
            .DataSource = table

            If bIsNulable Then
                .SelectedValue = DBNull.Value
            Else
                ' Without the blank row, the first value returned by GetValues is preselected.
                .SelectedValue = CInt([Enum].GetValues(typeEnum)(0))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Overload that leaves out every value listed in excludeValues; for example, {0} drops the
    ''' member whose value is 0. Values are read as Integer so that Array.IndexOf compares them
    ''' against the Integer array.
    ''' </summary>
    Public Shared Sub FillDropDownListWithEnums(ByRef dropDownList As ComboBox, ByVal typeEnum As Type, bIsNulable As Boolean, excludeValues() As Integer)
        Dim table As New DataTable
        table.Columns.Add("text")
        table.Columns.Add("value")

        If bIsNulable Then
            Dim firstRow As DataRow = table.NewRow
            firstRow("text") = ""
            firstRow("value") = DBNull.Value
            table.Rows.Add(firstRow)
        End If

        For Each value As Integer In [Enum].GetValues(typeEnum)

            If Array.IndexOf(excludeValues, value) >= 0 Then Continue For

            Dim strText As String = EnumDescriptionAttribute.GetEnumDescription([Enum].Parse(typeEnum, [Enum].GetName(typeEnum, value)))
            Dim row As DataRow = table.NewRow
            row("text") = strText
            row("value") = value

            table.Rows.Add(row)
        Next

        With dropDownList
            .DisplayMember = "text"
            .ValueMember = "value"
            .DataSource = table

            If bIsNulable Then
                .SelectedValue = DBNull.Value
            Else
                .SelectedValue = CInt([Enum].GetValues(typeEnum)(0))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Recursively sets an empty error text on ctrl and every descendant, which clears the
    ''' provider's error marks for them. A Nothing control ends the recursion.
    ''' </summary>
    Public Shared Sub ClearAllErrors(ByVal ctrl As Control, ByVal provider As ErrorProvider)
        If ctrl IsNot Nothing Then

            provider.SetError(ctrl, "")

            If ctrl.Controls IsNot Nothing Then
                For Each child As Control In ctrl.Controls
                    Helpers.ClearAllErrors(child, provider)
                Next
            End If
        End If
    End Sub

    Public Shared Sub CloseForm(form As Form)
        ' Closing happens only for a form that exists, is not being or already disposed, and is
        ' visible, so calling this on a closed form does nothing.
        If form IsNot Nothing AndAlso Not form.Disposing AndAlso Not form.IsDisposed AndAlso form.Visible Then form.Close()
    End Sub

    Public Shared Function ReplaceString(sourceString As String, oldValue As String, newValue As String, isCaseSensitive As Boolean) As String
        ' Performs a literal replacement. Escape makes regex metacharacters in oldValue match
        ' themselves, and "$" is doubled so newValue is never read as a group reference; for
        ' example, "a.b" replaced with "$1" inserts the text "$1". IgnoreCase applies when
        ' isCaseSensitive is False.
        Return Regex.Replace(sourceString, Regex.Escape(oldValue), newValue.Replace("$", "$$"), CType(IIf(Not isCaseSensitive, RegexOptions.IgnoreCase, RegexOptions.None), RegexOptions))
    End Function

    Public Shared Function ReplaceNonAlphaNumericChars(sourceString As String, replaceWith As String) As String
        ' Every character other than an ASCII letter, digit, space or hyphen is replaced; the
        ' hyphen is last in the class, so it is literal. Example: "a_b!" with "" gives "ab".
        Dim r As New System.Text.RegularExpressions.Regex("[^a-zA-Z0-9 -]")
        Return r.Replace(sourceString, replaceWith)
    End Function

    ''' <summary>
    ''' Splits on both slash kinds and rebuilds the path one segment at a time, creating each prefix
    ''' that does not exist. For "C:\a\b" it checks "C:\a" and then "C:\a\b". The first segment,
    ''' such as a drive, is never created.
    ''' </summary>
    Public Shared Sub CreateFolderRecursive(path As String)
        Dim arr = path.Split("\"c, "/"c)
        Dim tmp As New StringBuilder
        tmp.Append(arr(0))
        For i As Integer = 1 To arr.Length - 1
            tmp.Append(IO.Path.DirectorySeparatorChar)
            tmp.Append(arr(i))

            If Not Directory.Exists(tmp.ToString) Then
                Directory.CreateDirectory(tmp.ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Expects "TypeName.PropertyName". The text before the last dot is resolved with Type.GetType,
    ''' ignoring case and throwing if the type is not found. The part after the dot is matched
    ''' against public static properties, ignoring case. It returns the value's ToString, or "" when
    ''' nothing matches or anything fails, including input without a dot, where Substring(0, -1)
    ''' throws.
    ''' </summary>
    Public Shared Function GetSharedPropertyValue(prop As String) As String
        Try
            prop = prop.Trim
            Dim classname As String = prop.Substring(0, prop.LastIndexOf("."))
            Dim propertyname As String = prop.Substring(prop.LastIndexOf(".") + 1).ToUpper

            Dim t As Type = Type.GetType(classname, True, True)
            Dim props = t.GetProperties(BindingFlags.Static Or BindingFlags.Public)
            For Each p As PropertyInfo In props
                If p.Name.ToUpper = propertyname Then
                    Return p.GetValue(Nothing, Nothing).ToString
                End If
            Next
        Catch ex As Exception
            HandleDebugException(ex)
        End Try
        Return ""
    End Function

    Public Shared Function GetResourceStream(ByVal EmbededResourcefileName As String) As Stream

        ' Resource names are prefixed with the root namespace, so "x.sql" is looked up as
        ' "AlreLor.ReportFabricator.x.sql" in the calling assembly. The caller owns the returned
        ' stream and must dispose it.
        Dim s As System.IO.Stream = System.Reflection.Assembly.GetCallingAssembly().GetManifestResourceStream("AlreLor.ReportFabricator." & EmbededResourcefileName)
        If s Is Nothing Then Throw New MissingManifestResourceException("Missing resource file for AlreLor.ReportFabricator: " & EmbededResourcefileName)
        s.Seek(0, SeekOrigin.Begin)
        Return s
    End Function

    ''' <summary>
    ''' Comma-separated shortcut for the general writer below.
    ''' </summary>
    Public Shared Sub DataTable2CSV(table As Object, filename As String)
        DataTable2CSV(table, filename, ",")
    End Sub

    ''' <summary>
    ''' Tab-separated shortcut for the general writer below.
    ''' </summary>
    Public Shared Sub DataTable2TSV(table As Object, filename As String)
        DataTable2CSV(table, filename, vbTab)
    End Sub


    ''' <summary>
    ''' Writes a DataTable, or every table of a DataSet one after another, into a single file. Each
    ''' table gets a header line of column names followed by one line per row. Any other argument
    ''' type makes DirectCast throw InvalidCastException.
    ''' </summary>
    Public Shared Sub DataTable2CSV(tables As Object, filename As String, sepChar As String)

        Dim usingTable As DataTable() = Nothing

        If TypeOf tables Is DataSet Then

            usingTable = DirectCast(tables, DataSet).Tables.Cast(Of DataTable)().ToArray()
        Else

            usingTable = New DataTable() {DirectCast(tables, DataTable)}
        End If

        Dim tw As StreamWriter = Nothing
        ' Values holding the separator, a quote or a line break are quoted, with quotes doubled.
        Dim Quote = Function(value As String) If(value.IndexOfAny((sepChar & """" & vbCrLf).ToCharArray()) >= 0, """" & value.Replace("""", """""") & """", value)

        Try
            For Each table In usingTable

                ' The writer is created lazily on the first table, so a DataSet with no tables
                ' creates no file. When created, the file is overwritten.
                If tw Is Nothing Then tw = New StreamWriter(filename)


                Dim Header As String = ""
                Dim sb As StringBuilder = New StringBuilder()

                For Each column As DataColumn In table.Columns

                    ' Header is empty before the first column and becomes sepChar afterwards, so
                    ' separators appear only between fields: columns a and b give "a,b".
                    sb.Append(Header).Append(Quote(column.ColumnName))
                    Header = sepChar

                Next

                tw.WriteLine(sb.ToString())

                For Each row As DataRow In table.Rows


                    Dim Finalvalue As String = ""
                    sb = New StringBuilder()


                    For Each column As DataColumn In table.Columns

                        ' Values are written via ToString, so DBNull becomes an empty field. For
                        ' example, a value like x,y is written as "x,y" in quotes.
                        sb.Append(Finalvalue).Append(Quote(row(column.ColumnName).ToString()))
                        Finalvalue = sepChar

                    Next

                    tw.WriteLine(sb.ToString)
                Next
            Next
        Finally
            ' The writer is closed even if writing throws partway through.
            If tw IsNot Nothing Then tw.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Parses CSV text into a DataTable, taking column names from the first line and adding every
    ''' later line as a row of string fields. TextFieldParser handles quoted fields and trims
    ''' surrounding whitespace. A line with more fields than there are columns makes Rows.Add throw.
    ''' </summary>
    Private Function CsvToDataTable(csvString As String, Optional Delimiter As String = ",") As DataTable

        ' Obtains Reader for the CSV Information
        Dim sReader As New StringReader(csvString)
        ' Creates New Regular DataTable
        Dim dTable As New DataTable()
        ' Initializes the CSV reader with csv information
        Using csvReader As New FileIO.TextFieldParser(sReader)
            With csvReader
                .SetDelimiters(Delimiter)
                .HasFieldsEnclosedInQuotes = True
                .TextFieldType = FileIO.FieldType.Delimited
                .TrimWhiteSpace = True
                'File Contains Headers
                Dim headerFields = csvReader.ReadFields()
                For Each headerField In headerFields
                    Dim postfix As Integer = 0
                    Dim uniqueField As String = headerField
                    'Scans For Columns Till A Unique Column is Present
                    While dTable.Columns.IndexOf(uniqueField) >= 0
                        uniqueField = uniqueField + "i"
                        postfix = postfix + 1
                    End While
                    dTable.Columns.Add(uniqueField)
                Next
                'Start Writing Data
                While Not .EndOfData
                    dTable.Rows.Add(csvReader.ReadFields())
                End While
            End With
        End Using

        Return dTable

    End Function

    ''' <summary>
    ''' Puts an enhanced metafile on the Windows clipboard through Win32 calls.
    ''' </summary>
    Public Class ClipboardMetafileHelper
        Public Sub New()
        End Sub

        <DllImport("user32.dll")> _
        Private Shared Function OpenClipboard(hWndNewOwner As IntPtr) As Boolean
        End Function
        <DllImport("user32.dll")> _
        Private Shared Function EmptyClipboard() As Boolean
        End Function
        <DllImport("user32.dll")> _
        Private Shared Function SetClipboardData(uFormat As UInteger, hMem As IntPtr) As IntPtr
        End Function
        <DllImport("user32.dll")> _
        Private Shared Function CloseClipboard() As Boolean
        End Function
        <DllImport("gdi32.dll")> _
        Private Shared Function CopyEnhMetaFile(hemfSrc As IntPtr, hNULL As IntPtr) As IntPtr
        End Function
        <DllImport("gdi32.dll")> _
        Private Shared Function DeleteEnhMetaFile(hemf As IntPtr) As Boolean
        End Function

        ''' <summary>
        ''' Returns True only when the clipboard accepted the metafile. The handle from
        ''' GetHenhmetafile is copied with CopyEnhMetaFile, because the clipboard takes ownership of
        ''' whatever handle it receives, while the original is released below.
        ''' </summary>
        Public Shared Function PutEnhMetafileOnClipboard(hWnd As IntPtr, mf As Imaging.Metafile) As Boolean
            Dim bResult As Boolean = False
            Dim hEMF As IntPtr = mf.GetHenhmetafile()
            If Not hEMF.Equals(IntPtr.Zero) Then
                Dim hEMF2 As IntPtr = CopyEnhMetaFile(hEMF, IntPtr.Zero)
                If Not hEMF2.Equals(IntPtr.Zero) Then
                    If OpenClipboard(hWnd) Then
                        If EmptyClipboard() Then
                            ' Format 14 is CF_ENHMETAFILE. Success is judged by SetClipboardData
                            ' returning the same handle that was passed in.
                            Dim hRes As IntPtr = SetClipboardData(14, hEMF2)
                            bResult = hRes.Equals(hEMF2)
                        End If
                        ' The clipboard is closed whenever it was opened, even if emptying it
                        ' failed, so other applications are not locked out.
                        CloseClipboard()
                    End If
                    ' If the clipboard did not take the copy, it still belongs to this code and is
                    ' deleted here.
                    If Not bResult Then DeleteEnhMetaFile(hEMF2)
                End If
                DeleteEnhMetaFile(hEMF)
            End If
            Return bResult
        End Function
    End Class

End Class
