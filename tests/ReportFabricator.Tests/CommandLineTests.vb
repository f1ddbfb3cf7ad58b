Imports AlreLor.ReportFabricator.Utilities
Imports Xunit

Public Class CommandLineTests
    <Fact>
    Public Sub NamedArgumentsTakeBothFormsAndIgnoreCase()
        ' Mixes the "-name value" and "-name=value" forms in different cases; "installapp" carries
        ' no leading dash, so it is not a named argument and only two are counted.
        Dim cl As New CommandLineArguments({"installapp", "-OPEN", "a.reportfb", "-edit=b.reportfb"})
        Assert.Equal(2, cl.Arguments.Count)
        Assert.Equal("a.reportfb", cl("open"))
        Assert.Equal("b.reportfb", cl.Item("Edit"))
        Assert.Null(cl("installapp"))
    End Sub
End Class
