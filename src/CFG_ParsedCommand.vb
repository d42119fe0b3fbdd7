''' <summary>
''' Holds one parsed config line's text parts, with CFG_ParseLineFlag bits OR-combined in
''' OptionFlag.
''' </summary>
Public Class CFG_ParsedCommand
        Property Instruction As String
        Property OptionName As String
        Property ValueStr As String
        Property Comment As String
        Property OptionType As String

        Property OptionFlag As UShort
    End Class
