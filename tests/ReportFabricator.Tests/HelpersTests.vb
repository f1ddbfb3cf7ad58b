Imports System.Data
Imports Xunit

Public Class HelpersTests
    <Fact>
    Public Sub DataSetExportsEveryTableWithItsHeader()
        ' Two tables with the same columns go to one file: each table writes its own header row
        ' before its rows, so the header appears twice, and cells are joined by tabs without
        ' quotes.
        Dim ds As New DataSet()
        For Each name In {"First", "Second"}
            Dim table = ds.Tables.Add(name)
            table.Columns.Add("Name")
            table.Columns.Add("Total")
            table.Rows.Add(name, 7)
        Next
        Dim file As String = TestEnvironment.TempFile("export.tsv")
        Helpers.DataTable2TSV(ds, file)
        Assert.Equal({"Name" & vbTab & "Total", "First" & vbTab & "7", "Name" & vbTab & "Total", "Second" & vbTab & "7"}, IO.File.ReadAllLines(file))

        ' For CSV, a header or cell holding a comma and quotes comes back wrapped in quotes with
        ' each inner quote doubled, so Smith, "Jr" is written as "Smith, ""Jr""".
        Dim quoted As New DataTable()
        quoted.Columns.Add("Name, Title")
        quoted.Rows.Add("Smith, ""Jr""")
        Helpers.DataTable2CSV(quoted, file)
        Assert.Equal({"""Name, Title""", """Smith, """"Jr"""""""}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub EnumDropDownListsDescriptionsAndAnEmptyChoice()
        ' The combo box is hosted on a created form before it is filled; its items are DataRowView
        ' rows whose "text" column holds each enum value's description, led by an empty choice
        ' because the last argument is True.
        Dim combo As New ComboBox()
        Using frm As New Form()
            frm.Controls.Add(combo)
            frm.CreateControl()
            Helpers.FillDropDownListWithEnums(combo, GetType(LicenseHelpers.LicenseTypeEnum), True)
            Dim texts = combo.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("text"))).ToArray()
            Assert.Equal({"", "Not Licensed", "Standard", "Profesional"}, texts)
        End Using
    End Sub

    <Fact>
    Public Sub ReplaceTakesTextLiterallyAndCaseAsAsked()
        ' The search text contains "+", so it must be matched literally; with the last argument
        ' False the match ignores case and replaces "A+B", with True it does not match and the
        ' text is unchanged.
        Assert.Equal("a+b = 2", Helpers.ReplaceString("A+B = 2", "a+b", "a+b", False))
        Assert.Equal("A+B = 2", Helpers.ReplaceString("A+B = 2", "a+b", "x", True))
        ' Only the semicolon is replaced by the space; letters, digits and the dashes are kept.
        Assert.Equal("RPFB10-123-456 x", Helpers.ReplaceNonAlphaNumericChars("RPFB10-123-456;x", " "))
    End Sub
End Class
