Public Class ParserTests
    <Fact>
    Public Sub Smoke()
        Dim parsed = New CFG_LineParserClass().CFG_Parse_Line("set g_nFoo 5")
        Assert.Equal("g_nFoo", parsed.OptionName)
    End Sub
End Class
