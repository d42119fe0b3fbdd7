' Lets the user check Falcon BMS configuration lines, either one typed or sample line shown field
' by field with its flag bits, or a whole config file shown in a grid with one parsed row per
' line. On load, the form sets up the grid columns and reads the installed simulators from the
' local machine registry. It then picks the preferred simulator and builds the four config file
' paths. The file buttons read those shared path fields, so they find their files only after
' PGM_RegBMS_Init has filled them. One parser instance and one DataTable serve every parse and
' every file load, and user messages go through PGM_Return_Str_Lang to come out in French or
' English.
Imports System.IO
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One parser instance serves both the single-line test button and each file load.
    ''' </summary>
    Dim CFG_LineParser As New CFG_LineParserClass 'Creates the CFG_LineParser class object
    ''' <summary>
    ''' Kept for the form's lifetime: columns are added once in Form1_Load and only the rows are
    ''' replaced when another file is loaded.
    ''' </summary>
    Dim dt As New DataTable 'Datagridview datatable
    ''' <summary>
    ''' Count of lines in error for the file shown last, reset to 0 at each load.
    ''' </summary>
    Dim File_Config_Error As Integer
    Dim Bkgn_Color As Color = Color.FromArgb(65, 126, 154)

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first, because every control the handlers touch is created
    ''' there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Application.EnableVisualStyles() 'Allow visual styles flicker minimising
        Me.Text = "BMSConfig - CFG Option Parser | Version " + PGM_Version
        ' The cursor is built from an embedded resource byte array wrapped in a memory stream.
        Dim ms As New IO.MemoryStream(My.Resources.F_16_Cursor)
        Me.Cursor = New Cursor(ms)
        Cursor.Show()
        PGM_ToolTip.SetToolTip(CFGbtn_FolderOpen_BMS_CFG, "Open [Falcon BMS\User\Config\] folder in Windows File Explorer.")
        CFG_ResetDisplay(True)  'Set display messages
        PGMREGlbl_FileInfo_BuildNo.Text = ""

        PGMlbl_Dgv_LinesCount.Text = "Please click a button to open the corresponding BMS configuration file"


        ' Column order must match the argument order of dt.Rows.Add in the file loader, because
        ' rows are added by position.
        dt.Columns.Add("Line#")
        dt.Columns.Add("Instruction")
        dt.Columns.Add("Name")
        dt.Columns.Add("Value")
        dt.Columns.Add("Comment")
        dt.Columns.Add("Flag")
        ' With no saved preference, the simulator name held in RegBMS.Sim at this point is shown,
        ' before the registry scan below sets RegBMS.Sim.
        If My.Settings.PreferedSimultor = "" Then
            PGMlblPreferedSimultor.Text = RegBMS.Sim.Reg_FalconBMS_Simulator
            PGMREGlst_BMS_Sim_List.SelectedItem = RegBMS.Sim.Reg_FalconBMS_Simulator
        Else
            PGMlblPreferedSimultor.Text = My.Settings.PreferedSimultor
            PGMREGlst_BMS_Sim_List.SelectedItem = My.Settings.PreferedSimultor
        End If
        ' Only when at least one simulator is found is the callsign label filled; otherwise it
        ' keeps its designer text.
        If PGM_RegBMS_Init() Then
            PGMlbl_Callsign.Text = RegBMS.Sim.Reg_FalconBMS_PilotCallsignStr
        End If
        PGMlbl_CurrentCFG_FileName.Text = "Click a button in the orange top left panel to view and verify a BMS configuration file."
        ' Set only after every load step above has run.
        PGM_INIT_ProcessDone = True
    End Sub

    Private Sub CFGbtn_Parse_Click(sender As Object, e As EventArgs) Handles CFGbtn_Parse.Click
        ' The raw text goes to the parser unchanged, so an empty box is parsed like an empty line.
        PGM_DisplayParsedLine(CFG_LineParser.CFG_Parse_Line(CFGtxt_InputLine.Text))
    End Sub

    Private Sub BtnResetDisplay_Click(sender As Object, e As EventArgs) Handles BtnResetDisplay.Click
        CFG_ResetDisplay(True)
    End Sub

    ' Each sample button puts into the input line a line of the kind its name says.
    Private Sub btnAssign_Click(sender As Object, e As EventArgs) Handles btnAssign_String1.Click, btnAssign_String2.Click, btnAssign_Boolean.Click, btnAssign_Integer.Click, btnAssign_Float.Click, btnAssign_Comment.Click, btnAssign_Invalid.Click, btnAssign_EmptyLine.Click, btnAssign_SetupOverride.Click, btnAssign_LauncherOverride.Click
        ' Select Case True runs the first case whose identity test against sender is True, so each
        ' button sets exactly one sample line.
        Select Case True
            Case sender Is btnAssign_String1 : CFGtxt_InputLine.Text = "set g_sPilotLabel ""Viper"""
            Case sender Is btnAssign_String2 : CFGtxt_InputLine.Text = "set g_sMapLayer ""Terrain"" // map shown first"
            Case sender Is btnAssign_Boolean : CFGtxt_InputLine.Text = "set g_bShowFrameRate 1"
            Case sender Is btnAssign_Integer : CFGtxt_InputLine.Text = "set g_nMaxFrameRate 60"
            Case sender Is btnAssign_Float : CFGtxt_InputLine.Text = "set g_fFieldOfView 60.5"
            Case sender Is btnAssign_Comment : CFGtxt_InputLine.Text = "// Graphics options"
            Case sender Is btnAssign_Invalid : CFGtxt_InputLine.Text = "set g_bShowFrameRate yes"
            Case sender Is btnAssign_EmptyLine : CFGtxt_InputLine.Text = ""
            Case sender Is btnAssign_SetupOverride : CFGtxt_InputLine.Text = "set g_nMaxFrameRate 30 // SETUP OVERRIDE"
            Case sender Is btnAssign_LauncherOverride : CFGtxt_InputLine.Text = "set g_fFieldOfView 75.0 // LAUNCHER OVERRIDE"
        End Select
    End Sub

    ''' <summary>
    ''' The value label of each CFG_ParseLineFlag bit, in the enum's order.
    ''' </summary>
    Private Function PGM_FlagLabels() As Dictionary(Of CFG_ParseLineFlag, Label)
        ' A new dictionary is built at each call; the flag display and the reset both walk it, so
        ' a flag label added here is set and cleared in both places.
        Return New Dictionary(Of CFG_ParseLineFlag, Label) From {
            {CFG_ParseLineFlag.InvalidLine, CFGlbl_Flag_InvalidLine},
            {CFG_ParseLineFlag.InvalidInstruction, CFGlbl_Flag_InvalidInstruction},
            {CFG_ParseLineFlag.InvalidOptionName, CFGlbl_Flag_InvalidName},
            {CFG_ParseLineFlag.InvalidOptionValue, CFGlbl_Flag_InvalidValue},
            {CFG_ParseLineFlag.InvalidOptionType, CFGlbl_Flag_InvalidOptionType},
            {CFG_ParseLineFlag.IsCommentOnly, CFGlbl_Flag_IsCommentOnly},
            {CFG_ParseLineFlag.IsEmptyLine, CFGlbl_Flag_IsEmptyLine},
            {CFG_ParseLineFlag.HasInlineComment, CFGlbl_Flag_HasInlineComment},
            {CFG_ParseLineFlag.IsSetUpOverride, CFGlbl_Flag_IsSetupOverride},
            {CFG_ParseLineFlag.IsLauncherOverride, CFGlbl_Flag_IsLauncherOverride}}
    End Function

    ''' <summary>
    ''' Shows each field of a parse, its flag in decimal and binary, and an X beside each set bit,
    ''' or beside None when the flag is 0.
    ''' </summary>
    Friend Sub PGM_DisplayParsedLine(ParsedCommand As CFG_ParsedCommand)
        CFGlbl_Option_Instruction.Text = ParsedCommand.Instruction
        CFGlbl_Option_ID.Text = ParsedCommand.OptionName
        CFGlbl_Option_Value.Text = ParsedCommand.ValueStr
        CFGlbl_Option_Type.Text = ParsedCommand.OptionType
        CFGlbl_Option_Comment.Text = ParsedCommand.Comment
        CFGlbl_Option_Flag_Decimal.Text = ParsedCommand.OptionFlag.ToString()
        ' Base 2 with no padding, so a flag value of 6 shows as 110 and 0 shows as 0.
        CFGlbl_Option_Flag_Binary.Text = Convert.ToString(ParsedCommand.OptionFlag, 2)
        ' None has no bit of its own, so it is marked by testing for equality with zero rather
        ' than by a mask.
        CFGlbl_Flag_None.Text = If(ParsedCommand.OptionFlag = CFG_ParseLineFlag.None, "X", "")
        For Each flagLabel In PGM_FlagLabels()
            ' Each label is tested against its own mask, so a flag holding two bits, such as
            ' InvalidLine and HasInlineComment, gets an X beside both labels.
            flagLabel.Value.Text = If((ParsedCommand.OptionFlag And flagLabel.Key) <> 0, "X", "")
        Next
    End Sub

    ''' <summary>
    ''' Empties the result labels; with ClearInputLine True, the input line too.
    ''' </summary>
    Friend Sub CFG_ResetDisplay(ClearInputLine As Boolean)
        ' The None label is cleared here because it is not in the flag dictionary walked below.
        For Each resultLabel In {CFGlbl_Option_Instruction, CFGlbl_Option_ID, CFGlbl_Option_Value, CFGlbl_Option_Type, CFGlbl_Option_Comment, CFGlbl_Option_Flag_Decimal, CFGlbl_Option_Flag_Binary, CFGlbl_Flag_None}
            resultLabel.Text = ""
        Next
        For Each flagLabel In PGM_FlagLabels().Values
            flagLabel.Text = ""
        Next
        If ClearInputLine Then CFGtxt_InputLine.Text = ""
    End Sub

    ''' <summary>
    ''' Returns the French text when the user's UI language is French, else the English one.
    ''' </summary>
    Friend Function PGM_Return_Str_Lang(FR As String, EN As String) As String
        ' Two-letter code, so any French culture such as fr-CA or fr-BE gets the French text; the
        ' result is also left in the shared strLanguage field.
        strLanguage = Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName
        Return If(strLanguage = "fr", FR, EN)
    End Function

    ''' <summary>
    ''' Lists each simulator registered under REG_BMS_subkeyBenchmarkSims, makes the preferred one,
    ''' else the first, RegBMS.Sim, and shows its details and config file paths. Returns False when
    ''' none is installed.
    ''' </summary>
    Friend Function PGM_RegBMS_Init() As Boolean
        RegBMS.Sim_List.Clear()
        ' OpenSubKey returns Nothing when the key is absent, and the function then returns False
        ' with the list already emptied.
        Using simsKey As RegistryKey = Registry.LocalMachine.OpenSubKey(REG_BMS_subkeyBenchmarkSims)
            If simsKey Is Nothing Then Return False
            For Each simName As String In simsKey.GetSubKeyNames()
                Using simKey As RegistryKey = simsKey.OpenSubKey(simName)
                    Dim installed As New RegBMS With {
                        .Reg_FalconBMS_Simulator = simName,
                        .Reg_FalconBMS_Key = simKey.Name,
                        .Reg_FalconBMS_baseDir = simKey.GetValue("baseDir"),
                        .Reg_FalconBMS_curTheater = simKey.GetValue("curTheater"),
                        .Reg_FalconBMS_curUpdate = simKey.GetValue("curUpdate"),
                        .Reg_FalconBMS_curPatch = simKey.GetValue("curPatch"),
                        .Reg_FalconBMS_PilotCallsign = simKey.GetValue("PilotCallsign"),
                        .Reg_FalconBMS_PilotName = simKey.GetValue("PilotName")}
                    ' The executable path is built by plain concatenation, so baseDir, BMS_Subdir
                    ' and FalconExecName must together supply the separators.
                    installed.Sim_ExeExist = File.Exists(installed.Reg_FalconBMS_baseDir + BMS_Subdir + FalconExecName)
                    RegBMS.Sim_List.Add(installed)
                    PGMREGlst_BMS_Sim_List.Items.Add(simName)
                End Using
            Next
        End Using
        If RegBMS.Sim_List.Count = 0 Then Return False

        ' Find returns Nothing when no simulator matches the saved name, and If then falls back to
        ' the first one listed; an empty preference therefore selects the first registry subkey.
        Dim sim As RegBMS = If(RegBMS.Sim_List.Find(Function(s) s.Reg_FalconBMS_Simulator = My.Settings.PreferedSimultor), RegBMS.Sim_List(0))
        RegBMS.Sim = sim
        sim.Sim_Selected = sim.Reg_FalconBMS_Simulator
        PGMREGlst_BMS_Sim_List.SelectedItem = sim.Sim_Selected
        sim.REG_GetFalconBMS_Callsign()
        ' The pilot name is decoded only when the registry value was present.
        If sim.Reg_FalconBMS_PilotName IsNot Nothing Then sim.Reg_FalconBMS_PilotNameStr = sim.REG_GetFalconBMS_PilotName(sim.Reg_FalconBMS_PilotName)
        PGMlbl_Version_FalconBMS.Text = sim.CFG_GetFalcon_BMS_CurVersionThreeDots()
        REGBMSlbl_Current_SimulatorPath.Text = sim.Reg_FalconBMS_baseDir

        ' For a baseDir of D:\Sim the main file becomes D:\Sim\User\Config\ followed by
        ' Cfg_BMS_Config_Fname; the same folder is used for all four files.
        Dim configFolder As String = sim.Reg_FalconBMS_baseDir + "\User\Config\"
        Cfg_BMS_Config_CFG_Filename = configFolder + Cfg_BMS_Config_Fname
        Cfg_BMS_Config_USR_Filename = configFolder + Cfg_BMS_Config_USR_Fname
        Cfg_BMS_Config_VR_Filename = configFolder + Cfg_BMS_Config_VR_Fname
        Cfg_BMS_Config_SRV_Filename = configFolder + Cfg_BMS_Config_SRV_Fname
        PGMlbl_FalconBMS_cfg.Text = Cfg_BMS_Config_CFG_Filename
        PGMlbl_FalconBMS_User_cfg.Text = Cfg_BMS_Config_USR_Filename
        PGMlbl_FalconBMS_VR_cfg.Text = Cfg_BMS_Config_VR_Filename
        PGMlbl_FalconBMS_Server_cfg.Text = Cfg_BMS_Config_SRV_Filename

        ' Version details are read only when the executable was found; otherwise these labels keep
        ' their earlier text.
        If sim.Sim_ExeExist Then
            Dim exeInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(sim.Reg_FalconBMS_baseDir + BMS_Subdir + FalconExecName)
            sim.Sim_BuildNo = exeInfo.FileBuildPart
            PGMREGlbl_FileInfo_Description.Text = exeInfo.FileDescription
            PGMREGlbl_FileInfo_BuildNo.Text = sim.Sim_BuildNo
            REGBMSlbl_FileInfo_Copyright.Text = exeInfo.LegalCopyright
            REGBMSlbl_FileInfo_VersionProduit.Text = exeInfo.ProductVersion
            REGBMSlbl_FileInfo_OrigFileName.Text = exeInfo.OriginalFilename
        End If
        Return True
    End Function

    ''' <summary>
    ''' Loads the button's config file into the grid, one parsed row per line, and counts the lines
    ''' in error.
    ''' </summary>
    Private Sub PGMbtn_FalconBMS_cfg_Click(sender As Object, e As EventArgs) Handles PGMbtn_FalconBMS_cfg.Click, PGMbtn_FalconBMS_User_cfg.Click, PGMbtn_FalconBMS_VR_cfg.Click, PGMbtn_FalconBMS_Server_cfg.Click
        ' Starts from the main config file, and each later test replaces it for the matching
        ' button, so the main button keeps this default.
        Dim fileName As String = Cfg_BMS_Config_CFG_Filename
        If sender Is PGMbtn_FalconBMS_User_cfg Then fileName = Cfg_BMS_Config_USR_Filename
        If sender Is PGMbtn_FalconBMS_VR_cfg Then fileName = Cfg_BMS_Config_VR_Filename
        If sender Is PGMbtn_FalconBMS_Server_cfg Then fileName = Cfg_BMS_Config_SRV_Filename

        ' A missing file only shows a message in the user's language and returns, leaving the grid
        ' and counters as they were.
        If Not File.Exists(fileName) Then
            TxtFR = "Le fichier [" + fileName + "] est introuvable."
            TxtEN = "The file [" + fileName + "] didn't exist."
            MsgText = PGM_Return_Str_Lang(TxtFR, TxtEN)
            MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, PGM_Return_Str_Lang("Erreur - Fichier inexistant", "Error - File not found"))
            Return
        End If

        Dim lines As String() = File.ReadAllLines(fileName)
        dt.Rows.Clear()
        File_Config_Error = 0
        ' Line numbers start at 1 while the array index starts at 0, hence lineNo - 1; an empty
        ' file adds no rows and shows 0 lines.
        For lineNo As Integer = 1 To lines.Length
            Dim ParsedCommand As CFG_ParsedCommand = CFG_LineParser.CFG_Parse_Line(lines(lineNo - 1))
            dt.Rows.Add(lineNo, ParsedCommand.Instruction, ParsedCommand.OptionName, ParsedCommand.ValueStr, ParsedCommand.Comment, ParsedCommand.OptionFlag)
            ' A line is counted when its flag shares any bit with ParserFlag.Flag_Option_Disabled.
            If ParsedCommand.OptionFlag And ParserFlag.Flag_Option_Disabled Then File_Config_Error += 1
        Next
        ' The same DataTable is rebound each time, so the grid shows only the rows of the file
        ' just read.
        CFG_dgv.DataSource = dt
        PGMlbl_CurrentCFG_FileName.Text = fileName
        PGMlbl_Dgv_LinesCount.Text = lines.Length & " lines"
        PGM_lblFileError.Text = File_Config_Error
    End Sub

    Private Sub CFGBtn_Exit_Click(sender As Object, e As EventArgs) Handles CFGBtn_Exit.Click
        ' Exit is handed to PGM_Exit.
        PGM_Exit()
    End Sub

End Class
