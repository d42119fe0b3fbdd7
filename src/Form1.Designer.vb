Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CFGtxt_InputLine As TextBox
    Friend WithEvents CFGeti_InputLine As Label
    Friend WithEvents CFGeti_Option_ID As Label
    Friend WithEvents CFGlbl_Option_ID As Label
    Friend WithEvents CFGlbl_Option_Value As Label
    Friend WithEvents CFGeti_Option_Value As Label
    Friend WithEvents CFGlbl_Option_Comment As Label
    Friend WithEvents CFGeti_Option_Comment As Label
    Friend WithEvents CFGbtn_Parse As Button
    Friend WithEvents CFGBtn_Exit As Button
    Friend WithEvents CFGlbl_Option_Type As Label
    Friend WithEvents CFGeti_Option_Type As Label
    Friend WithEvents BtnResetDisplay As Button
    Friend WithEvents btnAssign_String1 As Button
    Friend WithEvents btnAssign_Boolean As Button
    Friend WithEvents btnAssign_Integer As Button
    Friend WithEvents btnAssign_Float As Button
    Friend WithEvents btnAssign_Comment As Button
    Friend WithEvents btnAssign_Invalid As Button
    Friend WithEvents eti_Auteur As Label
    Friend WithEvents eti_WebSite As Label
    Friend WithEvents btnAssign_EmptyLine As Button
    Friend WithEvents CFGlbl_Option_Flag_Decimal As Label
    Friend WithEvents CFGeti_Option_Flag As Label
    Friend WithEvents CFGlbl_Flag_None As Label
    Friend WithEvents CFGeti_Flag_None As Label
    Friend WithEvents CFGeti_Flag_InvalidLine As Label
    Friend WithEvents CFGlbl_Flag_InvalidLine As Label
    Friend WithEvents CFGeti_Flag_InvalidName As Label
    Friend WithEvents CFGlbl_Flag_InvalidName As Label
    Friend WithEvents CFGeti_Flag_InvalidValue As Label
    Friend WithEvents CFGlbl_Flag_InvalidValue As Label
    Friend WithEvents CFGeti_Flag_InvalidOptionType As Label
    Friend WithEvents CFGlbl_Flag_InvalidOptionType As Label
    Friend WithEvents CFGeti_Flag_IsCommentOnly As Label
    Friend WithEvents CFGlbl_Flag_IsCommentOnly As Label
    Friend WithEvents CFGeti_Flag_IsEmptyLine As Label
    Friend WithEvents CFGlbl_Flag_IsEmptyLine As Label
    Friend WithEvents CFGeti_Flag_HasInlineComment As Label
    Friend WithEvents CFGlbl_Flag_HasInlineComment As Label
    Friend WithEvents CFGeti_Flag_IsSetupOverride As Label
    Friend WithEvents CFGlbl_Flag_IsSetupOverride As Label
    Friend WithEvents Grp_OptionFlag As GroupBox
    Friend WithEvents btnAssign_SetupOverride As Button
    Friend WithEvents CFGeti_Option_Flag_Binary As Label
    Friend WithEvents CFGeti_Option_Flag_Dec As Label
    Friend WithEvents CFGlbl_Option_Flag_Binary As Label
    Friend WithEvents btnAssign_String2 As Button
    Friend WithEvents PGMlbl_Callsign As Label
    Friend WithEvents PGMeti_Callsign As Label
    Friend WithEvents PGMREGlbl_FileInfo_Description As Label

    Friend WithEvents PGMREGeti_FileInfo_Description As Label
    Friend WithEvents PGMREGeti_FileInfo_BuildNo As Label
    Friend WithEvents PGMREGlbl_FileInfo_BuildNo As Label

    Friend WithEvents REGBMSlbl_FileInfo_Copyright As Label
    Friend WithEvents REGBMSeti_FileInfo_Copyright As Label
    Friend WithEvents REGBMSlbl_FileInfo_VersionProduit As Label
    Friend WithEvents REGBMSeti_FileInfo_VersionProduit As Label
    Friend WithEvents REGBMSlbl_FileInfo_OrigFileName As Label
End Class
