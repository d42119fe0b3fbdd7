Public Class GlobalVar
    ' APPLICATION Release Version
    Public Const PGM_Version As String = "1.04"
    Public Shared PGM_BMSProductVersion_Full As String

    ' ToolTips EN _ FR
    Public Shared TxtFR As String
    Public Shared TxtEN As String
    Public Shared MsgText As String
    Public Shared strLanguage As String


    ' REG VALUES
    Public Const REG_BMS_subkeyBenchmarkSims As String = "SOFTWARE\WOW6432Node\Benchmark Sims"
    ''' <summary>
    ''' Leading and trailing backslashes let a folder path and a file name join by plain
    ''' concatenation.
    ''' </summary>
    Public Const BMS_Subdir As String = "\Bin\x64\"

    ' FALCON BMS MAIN CONFIGURATION FILENAMES
    ' - When you configure Advanced Simulation parameters, Falcon BMS will update the appropriate config file for you.These are simple text files normally
    ' - saved to Falcon BMS's installation directory. For example: C:\StudioSim\Falcon BMS 4.35
    Public Const Cfg_BMS_Config_Fname As String = "Falcon BMS.cfg"
    Public Const Cfg_BMS_Config_USR_Fname As String = "Falcon BMS User.cfg"
    Public Const Cfg_BMS_Config_VR_Fname As String = "Falcon BMS VR.cfg"
    Public Const Cfg_BMS_Config_SRV_Fname As String = "Falcon BMS Server.cfg"

    ''' <summary>
    ''' These Shared paths stay Nothing until assigned.
    ''' </summary>
    Public Shared Cfg_BMS_Config_CFG_Filename As String
    Public Shared Cfg_BMS_Config_USR_Filename As String
    Public Shared Cfg_BMS_Config_VR_Filename As String
    Public Shared Cfg_BMS_Config_SRV_Filename As String
    ''' <summary>
    ''' The literal """"c is one double-quote character.
    ''' </summary>
    Public Shared DOUBLE_QUOTE As Char = """"c
    Public Shared CFG_SETUP_OVERRIDE_STR As String = "// SETUP OVERRIDE"
    Public Shared CFG_LAUNCHER_OVERRIDE_STR As String = "// LAUNCHER OVERRIDE"
    Public Shared ReadOnly FalconExecName As String = "Falcon BMS.exe"
    ''' <summary>
    ''' Shared flags start False; one value serves the whole process.
    ''' </summary>
    Public Shared CFG_SuppressEvents As Boolean = False
    Public Shared PGM_INIT_ProcessDone As Boolean = False
End Class
