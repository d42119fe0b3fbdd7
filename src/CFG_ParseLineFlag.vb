''' <summary>
''' Values are powers of two, so one line can carry several flags. Test them with And.
''' </summary>
<Flags> _
Public Enum CFG_ParseLineFlag As UShort
	None = 0
	InvalidLine = 1
	InvalidInstruction = 2
	InvalidOptionName = 4
	InvalidOptionValue = 8
	InvalidOptionType = 16
	IsCommentOnly = 32
	IsEmptyLine = 64
    HasInlineComment = 128
    IsSetUpOverride = 256
    IsLauncherOverride = 512
End Enum

''' <summary>
''' Flag_Option_Disabled is the mask of the five Invalid... bits of CFG_ParseLineFlag: a line with
''' any of them is in error.
''' </summary>
Public Enum ParserFlag As UShort
    Flag_Option_Disabled = &H1F
End Enum
