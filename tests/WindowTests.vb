''' <summary>
''' Drives Form1 through its buttons and checks the labels they fill: the window title, a typed line
''' parsed by CFGbtn_Parse, the ten sample buttons and the reset button. Each test shows a new
''' window through ShowForm1 and disposes of it when its Using block ends.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub Window_LoadsWithItsTitle()
        Using window As Form1 = ShowForm1()
            Assert.Equal("BMSConfig - CFG Option Parser | Version 1.04", window.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Parse_ShowsTheTypedLine()
        Using window As Form1 = ShowForm1()
            ' The parser test sets the setup override flag with a lower-case comment, and this
            ' upper-case one gives the same 384, so the match works in either case.
            window.CFGtxt_InputLine.Text = "set g_nFoo 5 // SETUP OVERRIDE"
            window.CFGbtn_Parse.PerformClick()

            Assert.Equal("set", window.CFGlbl_Option_Instruction.Text)
            Assert.Equal("g_nFoo", window.CFGlbl_Option_ID.Text)
            Assert.Equal("5", window.CFGlbl_Option_Value.Text)
            Assert.Equal("Integer", window.CFGlbl_Option_Type.Text)
            Assert.Equal("// SETUP OVERRIDE", window.CFGlbl_Option_Comment.Text)
            ' 384 is 128 for the inline comment plus 256 for the setup override. The binary label
            ' shows it as 110000000, nine digits with no leading zeros.
            Assert.Equal("384", window.CFGlbl_Option_Flag_Decimal.Text)
            Assert.Equal("110000000", window.CFGlbl_Option_Flag_Binary.Text)
            Assert.Equal("X", window.CFGlbl_Flag_HasInlineComment.Text)
            Assert.Equal("X", window.CFGlbl_Flag_IsSetupOverride.Text)
            ' Flag_None stays blank because other flags are set.
            Assert.Equal("", window.CFGlbl_Flag_None.Text)
            Assert.Equal("", window.CFGlbl_Flag_IsLauncherOverride.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SampleButtons_EachGiveTheirKind()
        Using window As Form1 = ShowForm1()
            Dim samples = New Dictionary(Of Button, Label) From {
                {window.btnAssign_String1, window.CFGlbl_Flag_None},
                {window.btnAssign_String2, window.CFGlbl_Flag_HasInlineComment},
                {window.btnAssign_Boolean, window.CFGlbl_Flag_None},
                {window.btnAssign_Integer, window.CFGlbl_Flag_None},
                {window.btnAssign_Float, window.CFGlbl_Flag_None},
                {window.btnAssign_Comment, window.CFGlbl_Flag_IsCommentOnly},
                {window.btnAssign_Invalid, window.CFGlbl_Flag_InvalidValue},
                {window.btnAssign_EmptyLine, window.CFGlbl_Flag_IsEmptyLine},
                {window.btnAssign_SetupOverride, window.CFGlbl_Flag_IsSetupOverride},
                {window.btnAssign_LauncherOverride, window.CFGlbl_Flag_IsLauncherOverride}}
            ' The types follow the order of the dictionary entries. The comment and empty-line
            ' samples give no type, and the invalid sample parses as Boolean.
            Dim types = {"String", "String", "Boolean", "Integer", "Float", "", "Boolean", "", "Integer", "Float"}

            For i As Integer = 0 To samples.Count - 1
                ' Keys and Values are taken by position i, so they must come back in the order
                ' they were added for types(i) to match. Parse is clicked after each sample to
                ' show its result.
                samples.Keys(i).PerformClick()
                window.CFGbtn_Parse.PerformClick()
                Assert.Equal(types(i), window.CFGlbl_Option_Type.Text)
                Assert.Equal("X", samples.Values(i).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Reset_EmptiesTheResult()
        Using window As Form1 = ShowForm1()
            window.btnAssign_SetupOverride.PerformClick()
            window.CFGbtn_Parse.PerformClick()
            ' Reset comes after a full parse, so each label checked below held a value before it.
            window.BtnResetDisplay.PerformClick()

            ' After the reset, only these six labels and the input line are checked.
            For Each resultLabel In {window.CFGlbl_Option_ID, window.CFGlbl_Option_Value, window.CFGlbl_Option_Type, window.CFGlbl_Option_Flag_Decimal, window.CFGlbl_Option_Flag_Binary, window.CFGlbl_Flag_IsSetupOverride}
                Assert.Equal("", resultLabel.Text)
            Next
            Assert.Equal("", window.CFGtxt_InputLine.Text)
        End Using
    End Sub
End Class
