Imports System.ComponentModel.Design
Imports System.Globalization
Imports System.Web
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32

''' <summary>
''' Turns one configuration line into a CFG_ParsedCommand. Bad content is never thrown; each problem
''' is Or-ed into OptionFlag and no flag is ever cleared.
''' </summary>
Public Class CFG_LineParserClass

    Const CFG_OPTION_PREFIX As String = "set g_"
    Const CFG_INSTRUCTION_PREFIX As String = "set"

    ''' <summary>
    ''' input must not be Nothing, since it is trimmed first. Blank and full-line comment lines
    ''' return early with only IsEmptyLine or IsCommentOnly set.
    ''' </summary>
    Public Function CFG_Parse_Line(input As String) As CFG_ParsedCommand
        Dim return_CFG_ParsedCmd As New CFG_ParsedCommand
        Dim comment As String = Nothing
        Dim instruction As String = Nothing
        return_CFG_ParsedCmd.OptionFlag = 0
        Dim tokens As String()
        Dim optionTypeChar As Char
        Dim optionType As String
        Dim valueToParse As String
        Dim matchingText As String

        Dim cleanCmdLine As String = input.Trim()

        ' Blank line
        If (String.IsNullOrWhiteSpace(cleanCmdLine)) Then
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.IsEmptyLine
            Return (return_CFG_ParsedCmd)
        End If

        ' Check for full-line comment
        If (cleanCmdLine.StartsWith("//")) Then
            comment = cleanCmdLine
            return_CFG_ParsedCmd.Comment = comment
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.IsCommentOnly
            Return (return_CFG_ParsedCmd)
        End If

        ' We have an instruction
        ' Case-sensitive and found anywhere in the line; only a match at position 0 is stored as
        ' Instruction.
        Dim instructionPosition As Integer = cleanCmdLine.IndexOf(CFG_INSTRUCTION_PREFIX)
        If (instructionPosition = -1) Then
            ' The instruction is not set command
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidInstruction
        Else

            If (instructionPosition = 0) Then
                ' set is at the start of the line
                instruction = cleanCmdLine.Substring(instructionPosition, (CFG_INSTRUCTION_PREFIX.Length - instructionPosition))
                Return_CFG_ParsedCmd.Instruction = instruction
            End If
        End If

        ' Do we have comment ?
        Dim commentPos As Integer = cleanCmdLine.IndexOf("//")
        ' Position 0 cannot occur here because full-line comments already returned. Any "//" after
        ' that, even inside a quoted value, starts the comment.
        If (commentPos > 0) Then
            ' Line with comments    

            comment = cleanCmdLine.Substring(commentPos, (cleanCmdLine.Length - commentPos))
            ' The comment is cut off before the prefix and value checks, so its text never reaches
            ' the option name or value.
            cleanCmdLine = cleanCmdLine.Substring(0, commentPos).Trim()
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.HasInlineComment
        End If

        ' The comment is upper-cased before the search, so the marker constants match only if they
        ' hold no lower-case letters.
        If ((comment IsNot Nothing) AndAlso (comment.ToUpper().Contains(CFG_SETUP_OVERRIDE_STR))) Then
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.IsSetUpOverride
        End If

        If ((comment IsNot Nothing) AndAlso (comment.ToUpper().Contains(CFG_LAUNCHER_OVERRIDE_STR))) Then
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.IsLauncherOverride
        End If

        ' Unlike the search above, this prefix test ignores case.
        If (Not cleanCmdLine.StartsWith(CFG_OPTION_PREFIX, StringComparison.OrdinalIgnoreCase)) Then
            Return_CFG_ParsedCmd.Instruction = Nothing
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionName
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidInstruction
        End If

        optionType = Nothing

        ' A line that is exactly "set g_" passes this test but has no index 6; the Catch then
        ' marks it as an unknown type.
        If (cleanCmdLine.Length >= CFG_OPTION_PREFIX.Length) And (cleanCmdLine.StartsWith(CFG_OPTION_PREFIX, StringComparison.OrdinalIgnoreCase)) Then
            Try
                ' Six characters long, so index 6 of a matching line holds the type letter, e.g.
                ' "set g_nFoo 5" gives 'n'.
                optionTypeChar = cleanCmdLine(CFG_OPTION_PREFIX.Length)
                Return_CFG_ParsedCmd.OptionType = optionTypeChar
            Catch ex As Exception
                optionTypeChar = "?"
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionType
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
            End Try
        Else
            optionTypeChar = "?"
            If (return_CFG_ParsedCmd.OptionFlag And CFG_ParseLineFlag.IsCommentOnly) Then
                ' Try to access to something not set in the settings file
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionType
            Else
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionName
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
            End If
        End If

        matchingText = Nothing
        valueToParse = Nothing
        Dim optionText As String

        ' Separate option name and value in a Dim whenever possible.

        ' First case : string variable
        If (String.IsNullOrWhiteSpace(cleanCmdLine)) Then
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionName
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue

        ElseIf (cleanCmdLine.Length >= CFG_OPTION_PREFIX.Length) Then
            ' Drops the prefix but keeps the type letter, e.g. "set g_nFoo 5" leaves "nFoo 5", so
            ' the stored name becomes "g_nFoo".
            optionText = cleanCmdLine.Substring(CFG_OPTION_PREFIX.Length).Trim()
            If (optionText.Length <= 0) Then
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionName

            Else
                ' Case-sensitive; the Select on the type letter below also only knows lower-case
                ' b, n, f and s.
                If (optionTypeChar = "s") Then
                    ' there are two operations: separate the option name and then separate the option value
                    Dim stringTokens As String()
                    ' Only spaces separate tokens; a tab stays inside a token.
                    stringTokens = optionText.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

                    If (stringTokens.Count > 0) Then
                        matchingText = stringTokens(0)
                    End If

                    ' A quoted string value holding a space also gives more than two tokens, so it
                    ' is flagged here as well.
                    If (stringTokens.Count > 2) Then
                        return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                        return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
                    End If

                    tokens = optionText.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)

                    If (matchingText.Length > (optionText.Length + 1)) Then
                        valueToParse = optionText.Substring((matchingText.Length + 1))
                    Else
                        ' For strings the value is everything after the first token, so 'sName "a
                        ' b"' gives '"a b"' with its inner spaces kept.
                        valueToParse = optionText.Substring(matchingText.Length)
                    End If
                    valueToParse = valueToParse.Trim()
                Else
                    tokens = optionText.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                End If
                ' Now count the number of elements and count them
                Select Case tokens.Length
                    ' A single token means a name with no value.
                    Case 1
                        ' "g_" is put back because the prefix was stripped, e.g. "nFoo" becomes
                        ' "g_nFoo".
                        matchingText = "g_" + tokens(0)
                        If (return_CFG_ParsedCmd.OptionFlag And CFG_ParseLineFlag.IsCommentOnly) Then
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionName
                        Else
                            ' At least, we have a string
                            matchingText = "g_" + optionText ' Re-affect the option name
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
                        End If
                    Case 2
                        matchingText = "g_" + tokens(0) ' Re-affect the option name
                        If (optionTypeChar <> "s") Then
                            valueToParse = tokens(1)
                        End If

                    Case 3
                        matchingText = "g_" + tokens(0) ' Re-affect the option name
                        ' Is the option type string 
                        If (optionTypeChar <> "s") Then
                            ' Might for be a string cfg command
                            valueToParse = tokens(1)
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
                        Else
                            ' The option type string means double quote.
                            ' all occurence after the option name separated by blanks are part of the string
                            tokens(1) = valueToParse
                        End If
                        ' For strings this keeps the whole remainder taken above rather than only
                        ' the second token.
                        valueToParse = tokens(1)

                    ' Four or more tokens; a string value still keeps the full remainder taken
                    ' above.
                    Case Else
                        matchingText = "g_" + tokens(0) ' Re-affect the option name
                        If (optionTypeChar <> "s") Then
                            ' Here, we force the tokens(1) to be a simple string, The actual code must avoid to encapsulate string with double quote with space in-between
                            valueToParse = tokens(1)
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
                        End If

                End Select
            End If

        Else
            ' The line is shorter than the six-character prefix, e.g. "set x".
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionName
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionType
            return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
            Return_CFG_ParsedCmd.ValueStr = valueToParse
        End If


        Select Case (optionTypeChar)
            Case "b"c
                ' Boolean type
                optionType = "Boolean"
                ' Only the values 0 and 1 pass here; the Double parse below checks the text format.
                If (IsNumeric(valueToParse)) Then
                    ' If boolean then numeric must be 0 or 1
                    If (((valueToParse <> 0) And (valueToParse <> 1))) Then
                        return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                        return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
                    End If
                Else
                    ' if boolean, then parameter must be numeric
                    return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                    return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
                End If
            Case "n"c
                ' Integer type
                optionType = "Integer"
            Case "f"c
                ' Float Type
                optionType = "Float"
            Case "s"c
                ' String Type
                optionType = "String"
            Case Else
                optionType = "Unknown"
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionType
        End Select

        ' Numeric parsing to verify the value
        If ((optionTypeChar <> "s"c) And (optionTypeChar <> "?"c)) Then
            ' Only "b", "n" and "f" types

            ' Verify the value type
            Dim tempDouble As Double
            ' Invariant culture, so "1.5" parses and "1,5" does not. Integer and Float values are
            ' both only checked as Double here.
            If (Double.TryParse(valueToParse, NumberStyles.Float, CultureInfo.InvariantCulture, tempDouble)) Then

                Return_CFG_ParsedCmd.OptionName = matchingText
                Return_CFG_ParsedCmd.ValueStr = valueToParse
                Return_CFG_ParsedCmd.Comment = comment
                Return_CFG_ParsedCmd.OptionType = optionType
            Else
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
            End If

        ElseIf (optionTypeChar = "s"c) Then
            ' it's a string type
            Dim strCount As Integer = PGMCFG_CountStringOccurrences(valueToParse, DOUBLE_QUOTE) 'Double quote

            ' Exactly one pair of double quotes is required, e.g. '"abc"' counts 2 and '"a"b"'
            ' counts 3; a missing value counts 0.
            If (strCount <> 2) Then
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidOptionValue
                return_CFG_ParsedCmd.OptionFlag = return_CFG_ParsedCmd.OptionFlag Or CFG_ParseLineFlag.InvalidLine
            End If
        End If

        ' These run on every path past the early returns, so the fields are filled even when flags
        ' report errors.
        Return_CFG_ParsedCmd.OptionName = matchingText
        Return_CFG_ParsedCmd.ValueStr = valueToParse
        Return_CFG_ParsedCmd.Comment = comment
        Return_CFG_ParsedCmd.OptionType = optionType

        Return return_CFG_ParsedCmd

    End Function

    ''' <summary>
    ''' Counts non-overlapping occurrences; pattern must be non-empty because the search advances by
    ''' its length. A Nothing or empty value gives 0.
    ''' </summary>
    Private Function PGMCFG_CountStringOccurrences(value As String, pattern As String) As Integer
        Dim position As Integer = 0
        Dim counting As Integer = 0

        ' A Visual Basic string compare treats an empty string as equal to Nothing, so both skip
        ' the loop.
        If (value <> Nothing) Then

            Do While ((position <> -1))
                position = value.IndexOf(pattern, position)
                If ((position <> -1)) Then
                    position = (position + pattern.Length)
                    counting += 1
                End If
            Loop
        End If

        Return counting
    End Function

End Class
