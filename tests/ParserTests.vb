''' <summary>
''' Checks CFG_Parse_Line against a table of input lines, one InlineData row per case. Each row
''' gives the line, the expected OptionFlag as an integer, and the expected instruction, option
''' name, value, type and comment. The flags add up. An inline comment alone gives 128. A setup
''' override comment adds 256, for 384. A launcher override comment adds 512, for 640.
''' </summary>
Public Class ParserTests
    ' Each case takes its own branch of CFG_Parse_Line: the flag, then the fields it fills.
    <Theory>
    <InlineData("", 64, Nothing, Nothing, Nothing, Nothing, Nothing)>
    <InlineData("   // full-line comment", 32, Nothing, Nothing, Nothing, Nothing, "// full-line comment")>
    <InlineData("set g_nFoo 5 // note", 128, "set", "g_nFoo", "5", "Integer", "// note")>
    <InlineData("set g_nFoo 5 // setup override", 384, "set", "g_nFoo", "5", "Integer", "// setup override")>
    <InlineData("set g_nFoo 5 // LAUNCHER OVERRIDE", 640, "set", "g_nFoo", "5", "Integer", "// LAUNCHER OVERRIDE")>
    <InlineData("set g_bFoo 1", 0, "set", "g_bFoo", "1", "Boolean", Nothing)>
    <InlineData("set g_bFoo 2", 9, "set", "g_bFoo", "2", "Boolean", Nothing)>
    <InlineData("set g_nFoo 5", 0, "set", "g_nFoo", "5", "Integer", Nothing)>
    <InlineData("set g_nFoo five", 9, "set", "g_nFoo", "five", "Integer", Nothing)>
    <InlineData("set g_fFoo 1.5", 0, "set", "g_fFoo", "1.5", "Float", Nothing)>
    <InlineData("set g_fFoo 1,5", 9, "set", "g_fFoo", "1,5", "Float", Nothing)>
    <InlineData("set g_sFoo ""bar""", 0, "set", "g_sFoo", """bar""", "String", Nothing)>
    <InlineData("set g_sFoo bar", 9, "set", "g_sFoo", "bar", "String", Nothing)>
    <InlineData("set g_sFoo ""bar", 9, "set", "g_sFoo", """bar", "String", Nothing)>
    <InlineData("set g_xFoo 1", 16, "set", "g_xFoo", "1", "Unknown", Nothing)>
    <InlineData("g_nFoo 5", 31, Nothing, "g_5", Nothing, "Unknown", Nothing)>
    <InlineData("set x", 31, Nothing, Nothing, Nothing, "Unknown", Nothing)>
    Public Sub ParseLine_FollowsTheRules(line As String, flag As Integer, instruction As String, name As String, value As String, type As String, comment As String)
        ' Each case parses with its own new CFG_LineParserClass, so no window has to be shown for
        ' these checks.
        Dim parsed As CFG_ParsedCommand = New CFG_LineParserClass().CFG_Parse_Line(line)

        ' OptionFlag goes through CInt so it can be compared with the plain Integer from
        ' InlineData.
        Assert.Equal(flag, CInt(parsed.OptionFlag))
        ' A Nothing expectation checks that the field is left Nothing, as it is for every field of
        ' the empty line and for the instruction, name and value of "set x".
        Assert.Equal(instruction, parsed.Instruction)
        Assert.Equal(name, parsed.OptionName)
        Assert.Equal(value, parsed.ValueStr)
        Assert.Equal(type, parsed.OptionType)
        Assert.Equal(comment, parsed.Comment)
    End Sub
End Class
