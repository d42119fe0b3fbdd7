Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PGMeti_Title = New Label()
        Me.PGMgrp_FileCFGInfo = New GroupBox()
        Me.PGMbtn_FalconBMS_cfg = New Button()
        Me.CFGbtn_FolderOpen_BMS_CFG = New Button()
        Me.PGMlbl_FalconBMS_cfg = New Label()
        Me.PGMbtn_FalconBMS_User_cfg = New Button()
        Me.CFGbtn_FolderOpen_BMS_User_CFG = New Button()
        Me.PGMlbl_FalconBMS_User_cfg = New Label()
        Me.PGMbtn_FalconBMS_VR_cfg = New Button()
        Me.CFGbtn_FolderOpen_BMS_VR_CFG = New Button()
        Me.PGMlbl_FalconBMS_VR_cfg = New Label()
        Me.PGMbtn_FalconBMS_Server_cfg = New Button()
        Me.CFGbtn_FolderOpen_BMS_SRV_CFG = New Button()
        Me.PGMlbl_FalconBMS_Server_cfg = New Label()
        Me.PGMgrp_BMSRegInfo = New GroupBox()
        Me.PGMREGeti_BMS_Sim_List = New Label()
        Me.PGMREGlst_BMS_Sim_List = New ListBox()
        Me.PGMlbl_Version_FalconBMS = New Label()
        Me.PGMlblPreferedSimultor = New Label()
        Me.REGBMSeti_Current_SimulatorPath = New Label()
        Me.REGBMSlbl_Current_SimulatorPath = New Label()
        Me.PGMeti_Callsign = New Label()
        Me.PGMlbl_Callsign = New Label()
        Me.PGMREGeti_FileInfo_Description = New Label()
        Me.PGMREGlbl_FileInfo_Description = New Label()
        Me.PGMREGeti_FileInfo_BuildNo = New Label()
        Me.PGMREGlbl_FileInfo_BuildNo = New Label()
        Me.REGBMSeti_FileInfo_Copyright = New Label()
        Me.REGBMSlbl_FileInfo_Copyright = New Label()
        Me.REGBMSeti_FileInfo_VersionProduit = New Label()
        Me.REGBMSlbl_FileInfo_VersionProduit = New Label()
        Me.REGBMSeti_FileInfo_OrigFileName = New Label()
        Me.REGBMSlbl_FileInfo_OrigFileName = New Label()
        Me.PGMlbl_CurrentCFG_FileName = New Label()
        Me.PGMpic_Big_FolderOpen = New PictureBox()
        Me.CFG_dgv = New DataGridView()
        Me.PGMlbl_Dgv_LinesCount = New Label()
        Me.PGM_etiFileError = New Label()
        Me.PGM_lblFileError = New Label()
        Me.CFGeti_InputLine = New Label()
        Me.CFGtxt_InputLine = New TextBox()
        Me.PGMimg_Copy2Clipboard = New PictureBox()
        Me.CFGbtn_Parse = New Button()
        Me.BtnResetDisplay = New Button()
        Me.btnAssign_String1 = New Button()
        Me.btnAssign_String2 = New Button()
        Me.btnAssign_Boolean = New Button()
        Me.btnAssign_Integer = New Button()
        Me.btnAssign_Float = New Button()
        Me.btnAssign_Comment = New Button()
        Me.btnAssign_Invalid = New Button()
        Me.btnAssign_EmptyLine = New Button()
        Me.btnAssign_SetupOverride = New Button()
        Me.btnAssign_LauncherOverride = New Button()
        Me.CFGeti_Option_Instruction = New Label()
        Me.CFGlbl_Option_Instruction = New Label()
        Me.CFGeti_Option_ID = New Label()
        Me.CFGlbl_Option_ID = New Label()
        Me.CFGeti_Option_Value = New Label()
        Me.CFGlbl_Option_Value = New Label()
        Me.CFGeti_Option_Type = New Label()
        Me.CFGlbl_Option_Type = New Label()
        Me.CFGeti_Option_Comment = New Label()
        Me.CFGlbl_Option_Comment = New Label()
        Me.PGMpic_Option_ID_Clipboard = New PictureBox()
        Me.CFGeti_Option_Flag = New Label()
        Me.CFGeti_Option_Flag_Dec = New Label()
        Me.CFGlbl_Option_Flag_Decimal = New Label()
        Me.CFGeti_Option_Flag_Binary = New Label()
        Me.CFGlbl_Option_Flag_Binary = New Label()
        Me.Grp_OptionFlag = New GroupBox()
        Me.CFGeti_Flag_None = New Label()
        Me.CFGlbl_Flag_None = New Label()
        Me.CFGeti_Flag_InvalidLine = New Label()
        Me.CFGlbl_Flag_InvalidLine = New Label()
        Me.CFGeti_Flag_InvalidInstruction = New Label()
        Me.CFGlbl_Flag_InvalidInstruction = New Label()
        Me.CFGeti_Flag_InvalidName = New Label()
        Me.CFGlbl_Flag_InvalidName = New Label()
        Me.CFGeti_Flag_InvalidValue = New Label()
        Me.CFGlbl_Flag_InvalidValue = New Label()
        Me.CFGeti_Flag_InvalidOptionType = New Label()
        Me.CFGlbl_Flag_InvalidOptionType = New Label()
        Me.CFGeti_Flag_IsCommentOnly = New Label()
        Me.CFGlbl_Flag_IsCommentOnly = New Label()
        Me.CFGeti_Flag_IsEmptyLine = New Label()
        Me.CFGlbl_Flag_IsEmptyLine = New Label()
        Me.CFGeti_Flag_HasInlineComment = New Label()
        Me.CFGlbl_Flag_HasInlineComment = New Label()
        Me.CFGeti_Flag_IsSetupOverride = New Label()
        Me.CFGlbl_Flag_IsSetupOverride = New Label()
        Me.CFGeti_Flag_IsLauncherOverride = New Label()
        Me.CFGlbl_Flag_IsLauncherOverride = New Label()
        Me.eti_Auteur = New Label()
        Me.eti_WebSite = New Label()
        Me.PGMbtn_www_ALNEVEL_URL = New Button()
        Me.PGMpic_Logo_ALNEVEL = New PictureBox()
        Me.PGMpic_Bug_Icon = New PictureBox()
        Me.CFGBtn_Exit = New Button()
        Me.PGM_ToolTip = New ToolTip(Me.components)
        Me.SuspendLayout()

        Me.PGMeti_Title.Location = New Point(12, 8)
        Me.PGMeti_Title.Size = New Size(600, 30)
        Me.PGMeti_Title.Text = "CFG Option Parser"
        Me.PGMeti_Title.Font = New Font("Microsoft Sans Serif", 14.0!, FontStyle.Bold)
        Me.Controls.Add(Me.PGMeti_Title)

        Me.PGMgrp_FileCFGInfo.Location = New Point(12, 44)
        Me.PGMgrp_FileCFGInfo.Size = New Size(640, 180)
        Me.PGMgrp_FileCFGInfo.Text = "Configuration files"
        Me.PGMgrp_FileCFGInfo.BackColor = Color.Orange
        Me.Controls.Add(Me.PGMgrp_FileCFGInfo)

        Me.PGMbtn_FalconBMS_cfg.Location = New Point(10, 22)
        Me.PGMbtn_FalconBMS_cfg.Size = New Size(180, 32)
        Me.PGMbtn_FalconBMS_cfg.Text = "Falcon BMS.cfg"
        Me.PGMbtn_FalconBMS_cfg.Image = My.Resources.i_Box_Item_BMS
        Me.PGMbtn_FalconBMS_cfg.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMbtn_FalconBMS_cfg)

        Me.CFGbtn_FolderOpen_BMS_CFG.Location = New Point(196, 22)
        Me.CFGbtn_FolderOpen_BMS_CFG.Size = New Size(32, 32)
        Me.CFGbtn_FolderOpen_BMS_CFG.Image = My.Resources.i_Folder
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.CFGbtn_FolderOpen_BMS_CFG)

        Me.PGMlbl_FalconBMS_cfg.Location = New Point(234, 30)
        Me.PGMlbl_FalconBMS_cfg.Size = New Size(396, 18)
        Me.PGMlbl_FalconBMS_cfg.AutoEllipsis = True
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMlbl_FalconBMS_cfg)

        Me.PGMbtn_FalconBMS_User_cfg.Location = New Point(10, 60)
        Me.PGMbtn_FalconBMS_User_cfg.Size = New Size(180, 32)
        Me.PGMbtn_FalconBMS_User_cfg.Text = "Falcon BMS User.cfg"
        Me.PGMbtn_FalconBMS_User_cfg.Image = My.Resources.i_Box_Item_USR
        Me.PGMbtn_FalconBMS_User_cfg.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMbtn_FalconBMS_User_cfg)

        Me.CFGbtn_FolderOpen_BMS_User_CFG.Location = New Point(196, 60)
        Me.CFGbtn_FolderOpen_BMS_User_CFG.Size = New Size(32, 32)
        Me.CFGbtn_FolderOpen_BMS_User_CFG.Image = My.Resources.i_Folder
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.CFGbtn_FolderOpen_BMS_User_CFG)

        Me.PGMlbl_FalconBMS_User_cfg.Location = New Point(234, 68)
        Me.PGMlbl_FalconBMS_User_cfg.Size = New Size(396, 18)
        Me.PGMlbl_FalconBMS_User_cfg.AutoEllipsis = True
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMlbl_FalconBMS_User_cfg)

        Me.PGMbtn_FalconBMS_VR_cfg.Location = New Point(10, 98)
        Me.PGMbtn_FalconBMS_VR_cfg.Size = New Size(180, 32)
        Me.PGMbtn_FalconBMS_VR_cfg.Text = "Falcon BMS VR.cfg"
        Me.PGMbtn_FalconBMS_VR_cfg.Image = My.Resources.i_Box_Item_VR
        Me.PGMbtn_FalconBMS_VR_cfg.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMbtn_FalconBMS_VR_cfg)

        Me.CFGbtn_FolderOpen_BMS_VR_CFG.Location = New Point(196, 98)
        Me.CFGbtn_FolderOpen_BMS_VR_CFG.Size = New Size(32, 32)
        Me.CFGbtn_FolderOpen_BMS_VR_CFG.Image = My.Resources.i_Folder
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.CFGbtn_FolderOpen_BMS_VR_CFG)

        Me.PGMlbl_FalconBMS_VR_cfg.Location = New Point(234, 106)
        Me.PGMlbl_FalconBMS_VR_cfg.Size = New Size(396, 18)
        Me.PGMlbl_FalconBMS_VR_cfg.AutoEllipsis = True
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMlbl_FalconBMS_VR_cfg)

        Me.PGMbtn_FalconBMS_Server_cfg.Location = New Point(10, 136)
        Me.PGMbtn_FalconBMS_Server_cfg.Size = New Size(180, 32)
        Me.PGMbtn_FalconBMS_Server_cfg.Text = "Falcon BMS Server.cfg"
        Me.PGMbtn_FalconBMS_Server_cfg.Image = My.Resources.i_Box_Item_SRV
        Me.PGMbtn_FalconBMS_Server_cfg.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMbtn_FalconBMS_Server_cfg)

        Me.CFGbtn_FolderOpen_BMS_SRV_CFG.Location = New Point(196, 136)
        Me.CFGbtn_FolderOpen_BMS_SRV_CFG.Size = New Size(32, 32)
        Me.CFGbtn_FolderOpen_BMS_SRV_CFG.Image = My.Resources.i_Folder
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.CFGbtn_FolderOpen_BMS_SRV_CFG)

        Me.PGMlbl_FalconBMS_Server_cfg.Location = New Point(234, 144)
        Me.PGMlbl_FalconBMS_Server_cfg.Size = New Size(396, 18)
        Me.PGMlbl_FalconBMS_Server_cfg.AutoEllipsis = True
        Me.PGMgrp_FileCFGInfo.Controls.Add(Me.PGMlbl_FalconBMS_Server_cfg)

        Me.PGMgrp_BMSRegInfo.Location = New Point(664, 44)
        Me.PGMgrp_BMSRegInfo.Size = New Size(584, 180)
        Me.PGMgrp_BMSRegInfo.Text = "Installed simulators (registry)"
        Me.Controls.Add(Me.PGMgrp_BMSRegInfo)

        Me.PGMREGeti_BMS_Sim_List.Location = New Point(10, 20)
        Me.PGMREGeti_BMS_Sim_List.Size = New Size(190, 16)
        Me.PGMREGeti_BMS_Sim_List.Text = "Simulators:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMREGeti_BMS_Sim_List)

        Me.PGMREGlst_BMS_Sim_List.Location = New Point(10, 38)
        Me.PGMREGlst_BMS_Sim_List.Size = New Size(190, 82)
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMREGlst_BMS_Sim_List)

        Me.PGMlbl_Version_FalconBMS.Location = New Point(10, 124)
        Me.PGMlbl_Version_FalconBMS.Size = New Size(190, 16)
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMlbl_Version_FalconBMS)

        Me.PGMlblPreferedSimultor.Location = New Point(10, 144)
        Me.PGMlblPreferedSimultor.Size = New Size(190, 16)
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMlblPreferedSimultor)

        Me.REGBMSeti_Current_SimulatorPath.Location = New Point(210, 20)
        Me.REGBMSeti_Current_SimulatorPath.Size = New Size(130, 16)
        Me.REGBMSeti_Current_SimulatorPath.Text = "Simulator path:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSeti_Current_SimulatorPath)

        Me.REGBMSlbl_Current_SimulatorPath.Location = New Point(342, 20)
        Me.REGBMSlbl_Current_SimulatorPath.Size = New Size(232, 16)
        Me.REGBMSlbl_Current_SimulatorPath.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSlbl_Current_SimulatorPath)

        Me.PGMeti_Callsign.Location = New Point(210, 41)
        Me.PGMeti_Callsign.Size = New Size(130, 16)
        Me.PGMeti_Callsign.Text = "Callsign:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMeti_Callsign)

        Me.PGMlbl_Callsign.Location = New Point(342, 41)
        Me.PGMlbl_Callsign.Size = New Size(232, 16)
        Me.PGMlbl_Callsign.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMlbl_Callsign)

        Me.PGMREGeti_FileInfo_Description.Location = New Point(210, 62)
        Me.PGMREGeti_FileInfo_Description.Size = New Size(130, 16)
        Me.PGMREGeti_FileInfo_Description.Text = "Description:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMREGeti_FileInfo_Description)

        Me.PGMREGlbl_FileInfo_Description.Location = New Point(342, 62)
        Me.PGMREGlbl_FileInfo_Description.Size = New Size(232, 16)
        Me.PGMREGlbl_FileInfo_Description.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMREGlbl_FileInfo_Description)

        Me.PGMREGeti_FileInfo_BuildNo.Location = New Point(210, 83)
        Me.PGMREGeti_FileInfo_BuildNo.Size = New Size(130, 16)
        Me.PGMREGeti_FileInfo_BuildNo.Text = "Build no.:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMREGeti_FileInfo_BuildNo)

        Me.PGMREGlbl_FileInfo_BuildNo.Location = New Point(342, 83)
        Me.PGMREGlbl_FileInfo_BuildNo.Size = New Size(232, 16)
        Me.PGMREGlbl_FileInfo_BuildNo.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.PGMREGlbl_FileInfo_BuildNo)

        Me.REGBMSeti_FileInfo_Copyright.Location = New Point(210, 104)
        Me.REGBMSeti_FileInfo_Copyright.Size = New Size(130, 16)
        Me.REGBMSeti_FileInfo_Copyright.Text = "Copyright:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSeti_FileInfo_Copyright)

        Me.REGBMSlbl_FileInfo_Copyright.Location = New Point(342, 104)
        Me.REGBMSlbl_FileInfo_Copyright.Size = New Size(232, 16)
        Me.REGBMSlbl_FileInfo_Copyright.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSlbl_FileInfo_Copyright)

        Me.REGBMSeti_FileInfo_VersionProduit.Location = New Point(210, 125)
        Me.REGBMSeti_FileInfo_VersionProduit.Size = New Size(130, 16)
        Me.REGBMSeti_FileInfo_VersionProduit.Text = "Product version:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSeti_FileInfo_VersionProduit)

        Me.REGBMSlbl_FileInfo_VersionProduit.Location = New Point(342, 125)
        Me.REGBMSlbl_FileInfo_VersionProduit.Size = New Size(232, 16)
        Me.REGBMSlbl_FileInfo_VersionProduit.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSlbl_FileInfo_VersionProduit)

        Me.REGBMSeti_FileInfo_OrigFileName.Location = New Point(210, 146)
        Me.REGBMSeti_FileInfo_OrigFileName.Size = New Size(130, 16)
        Me.REGBMSeti_FileInfo_OrigFileName.Text = "Original file name:"
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSeti_FileInfo_OrigFileName)

        Me.REGBMSlbl_FileInfo_OrigFileName.Location = New Point(342, 146)
        Me.REGBMSlbl_FileInfo_OrigFileName.Size = New Size(232, 16)
        Me.REGBMSlbl_FileInfo_OrigFileName.AutoEllipsis = True
        Me.PGMgrp_BMSRegInfo.Controls.Add(Me.REGBMSlbl_FileInfo_OrigFileName)

        Me.PGMlbl_CurrentCFG_FileName.Location = New Point(12, 234)
        Me.PGMlbl_CurrentCFG_FileName.Size = New Size(1190, 18)
        Me.PGMlbl_CurrentCFG_FileName.AutoEllipsis = True
        Me.Controls.Add(Me.PGMlbl_CurrentCFG_FileName)

        Me.PGMpic_Big_FolderOpen.Location = New Point(1216, 228)
        Me.PGMpic_Big_FolderOpen.Size = New Size(32, 32)
        Me.PGMpic_Big_FolderOpen.Image = My.Resources.i_Box_Item_FLD
        Me.PGMpic_Big_FolderOpen.SizeMode = PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PGMpic_Big_FolderOpen)

        Me.CFG_dgv.Location = New Point(12, 264)
        Me.CFG_dgv.Size = New Size(1236, 268)
        Me.CFG_dgv.AllowUserToAddRows = False
        Me.CFG_dgv.ReadOnly = True
        Me.CFG_dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Me.CFG_dgv.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        Me.Controls.Add(Me.CFG_dgv)

        Me.PGMlbl_Dgv_LinesCount.Location = New Point(12, 538)
        Me.PGMlbl_Dgv_LinesCount.Size = New Size(900, 18)
        Me.Controls.Add(Me.PGMlbl_Dgv_LinesCount)

        Me.PGM_etiFileError.Location = New Point(1000, 538)
        Me.PGM_etiFileError.Size = New Size(146, 18)
        Me.PGM_etiFileError.Text = "Lines in error:"
        Me.Controls.Add(Me.PGM_etiFileError)

        Me.PGM_lblFileError.Location = New Point(1150, 538)
        Me.PGM_lblFileError.Size = New Size(98, 18)
        Me.Controls.Add(Me.PGM_lblFileError)

        Me.CFGeti_InputLine.Location = New Point(12, 569)
        Me.CFGeti_InputLine.Size = New Size(110, 18)
        Me.CFGeti_InputLine.Text = "Line to parse:"
        Me.Controls.Add(Me.CFGeti_InputLine)

        Me.CFGtxt_InputLine.Location = New Point(124, 566)
        Me.CFGtxt_InputLine.Size = New Size(890, 22)
        Me.Controls.Add(Me.CFGtxt_InputLine)

        Me.PGMimg_Copy2Clipboard.Location = New Point(1018, 566)
        Me.PGMimg_Copy2Clipboard.Size = New Size(22, 22)
        Me.PGMimg_Copy2Clipboard.Image = My.Resources.i_Copy_Item
        Me.PGMimg_Copy2Clipboard.SizeMode = PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PGMimg_Copy2Clipboard)

        Me.CFGbtn_Parse.Location = New Point(1046, 564)
        Me.CFGbtn_Parse.Size = New Size(98, 26)
        Me.CFGbtn_Parse.Text = "Parse"
        Me.Controls.Add(Me.CFGbtn_Parse)

        Me.BtnResetDisplay.Location = New Point(1150, 564)
        Me.BtnResetDisplay.Size = New Size(98, 26)
        Me.BtnResetDisplay.Text = "Reset"
        Me.BtnResetDisplay.Image = My.Resources.i_Refresh
        Me.BtnResetDisplay.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.Controls.Add(Me.BtnResetDisplay)

        Me.btnAssign_String1.Location = New Point(12, 598)
        Me.btnAssign_String1.Size = New Size(118, 26)
        Me.btnAssign_String1.Text = "String 1"
        Me.Controls.Add(Me.btnAssign_String1)

        Me.btnAssign_String2.Location = New Point(136, 598)
        Me.btnAssign_String2.Size = New Size(118, 26)
        Me.btnAssign_String2.Text = "String 2"
        Me.Controls.Add(Me.btnAssign_String2)

        Me.btnAssign_Boolean.Location = New Point(260, 598)
        Me.btnAssign_Boolean.Size = New Size(118, 26)
        Me.btnAssign_Boolean.Text = "Boolean"
        Me.Controls.Add(Me.btnAssign_Boolean)

        Me.btnAssign_Integer.Location = New Point(384, 598)
        Me.btnAssign_Integer.Size = New Size(118, 26)
        Me.btnAssign_Integer.Text = "Integer"
        Me.Controls.Add(Me.btnAssign_Integer)

        Me.btnAssign_Float.Location = New Point(508, 598)
        Me.btnAssign_Float.Size = New Size(118, 26)
        Me.btnAssign_Float.Text = "Float"
        Me.Controls.Add(Me.btnAssign_Float)

        Me.btnAssign_Comment.Location = New Point(632, 598)
        Me.btnAssign_Comment.Size = New Size(118, 26)
        Me.btnAssign_Comment.Text = "Comment"
        Me.Controls.Add(Me.btnAssign_Comment)

        Me.btnAssign_Invalid.Location = New Point(756, 598)
        Me.btnAssign_Invalid.Size = New Size(118, 26)
        Me.btnAssign_Invalid.Text = "Invalid"
        Me.Controls.Add(Me.btnAssign_Invalid)

        Me.btnAssign_EmptyLine.Location = New Point(880, 598)
        Me.btnAssign_EmptyLine.Size = New Size(118, 26)
        Me.btnAssign_EmptyLine.Text = "Empty line"
        Me.Controls.Add(Me.btnAssign_EmptyLine)

        Me.btnAssign_SetupOverride.Location = New Point(1004, 598)
        Me.btnAssign_SetupOverride.Size = New Size(118, 26)
        Me.btnAssign_SetupOverride.Text = "Setup override"
        Me.Controls.Add(Me.btnAssign_SetupOverride)

        Me.btnAssign_LauncherOverride.Location = New Point(1128, 598)
        Me.btnAssign_LauncherOverride.Size = New Size(118, 26)
        Me.btnAssign_LauncherOverride.Text = "Launcher override"
        Me.Controls.Add(Me.btnAssign_LauncherOverride)

        Me.CFGeti_Option_Instruction.Location = New Point(12, 636)
        Me.CFGeti_Option_Instruction.Size = New Size(130, 18)
        Me.CFGeti_Option_Instruction.Text = "Instruction:"
        Me.Controls.Add(Me.CFGeti_Option_Instruction)

        Me.CFGlbl_Option_Instruction.Location = New Point(146, 636)
        Me.CFGlbl_Option_Instruction.Size = New Size(440, 18)
        Me.CFGlbl_Option_Instruction.AutoEllipsis = True
        Me.Controls.Add(Me.CFGlbl_Option_Instruction)

        Me.CFGeti_Option_ID.Location = New Point(12, 658)
        Me.CFGeti_Option_ID.Size = New Size(130, 18)
        Me.CFGeti_Option_ID.Text = "Option name:"
        Me.Controls.Add(Me.CFGeti_Option_ID)

        Me.CFGlbl_Option_ID.Location = New Point(146, 658)
        Me.CFGlbl_Option_ID.Size = New Size(440, 18)
        Me.CFGlbl_Option_ID.AutoEllipsis = True
        Me.Controls.Add(Me.CFGlbl_Option_ID)

        Me.CFGeti_Option_Value.Location = New Point(12, 680)
        Me.CFGeti_Option_Value.Size = New Size(130, 18)
        Me.CFGeti_Option_Value.Text = "Value:"
        Me.Controls.Add(Me.CFGeti_Option_Value)

        Me.CFGlbl_Option_Value.Location = New Point(146, 680)
        Me.CFGlbl_Option_Value.Size = New Size(440, 18)
        Me.CFGlbl_Option_Value.AutoEllipsis = True
        Me.Controls.Add(Me.CFGlbl_Option_Value)

        Me.CFGeti_Option_Type.Location = New Point(12, 702)
        Me.CFGeti_Option_Type.Size = New Size(130, 18)
        Me.CFGeti_Option_Type.Text = "Type:"
        Me.Controls.Add(Me.CFGeti_Option_Type)

        Me.CFGlbl_Option_Type.Location = New Point(146, 702)
        Me.CFGlbl_Option_Type.Size = New Size(440, 18)
        Me.CFGlbl_Option_Type.AutoEllipsis = True
        Me.Controls.Add(Me.CFGlbl_Option_Type)

        Me.CFGeti_Option_Comment.Location = New Point(12, 724)
        Me.CFGeti_Option_Comment.Size = New Size(130, 18)
        Me.CFGeti_Option_Comment.Text = "Comment:"
        Me.Controls.Add(Me.CFGeti_Option_Comment)

        Me.CFGlbl_Option_Comment.Location = New Point(146, 724)
        Me.CFGlbl_Option_Comment.Size = New Size(440, 18)
        Me.CFGlbl_Option_Comment.AutoEllipsis = True
        Me.Controls.Add(Me.CFGlbl_Option_Comment)

        Me.PGMpic_Option_ID_Clipboard.Location = New Point(592, 656)
        Me.PGMpic_Option_ID_Clipboard.Size = New Size(20, 20)
        Me.PGMpic_Option_ID_Clipboard.Image = My.Resources.i_Copy_Item
        Me.PGMpic_Option_ID_Clipboard.SizeMode = PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PGMpic_Option_ID_Clipboard)

        Me.CFGeti_Option_Flag.Location = New Point(12, 746)
        Me.CFGeti_Option_Flag.Size = New Size(130, 18)
        Me.CFGeti_Option_Flag.Text = "Option flag:"
        Me.Controls.Add(Me.CFGeti_Option_Flag)

        Me.CFGeti_Option_Flag_Dec.Location = New Point(146, 746)
        Me.CFGeti_Option_Flag_Dec.Size = New Size(60, 18)
        Me.CFGeti_Option_Flag_Dec.Text = "Decimal:"
        Me.Controls.Add(Me.CFGeti_Option_Flag_Dec)

        Me.CFGlbl_Option_Flag_Decimal.Location = New Point(208, 746)
        Me.CFGlbl_Option_Flag_Decimal.Size = New Size(80, 18)
        Me.Controls.Add(Me.CFGlbl_Option_Flag_Decimal)

        Me.CFGeti_Option_Flag_Binary.Location = New Point(300, 746)
        Me.CFGeti_Option_Flag_Binary.Size = New Size(60, 18)
        Me.CFGeti_Option_Flag_Binary.Text = "Binary:"
        Me.Controls.Add(Me.CFGeti_Option_Flag_Binary)

        Me.CFGlbl_Option_Flag_Binary.Location = New Point(362, 746)
        Me.CFGlbl_Option_Flag_Binary.Size = New Size(150, 18)
        Me.Controls.Add(Me.CFGlbl_Option_Flag_Binary)

        Me.Grp_OptionFlag.Location = New Point(640, 630)
        Me.Grp_OptionFlag.Size = New Size(608, 162)
        Me.Grp_OptionFlag.Text = "Option flag bits"
        Me.Controls.Add(Me.Grp_OptionFlag)

        Me.CFGeti_Flag_None.Location = New Point(10, 20)
        Me.CFGeti_Flag_None.Size = New Size(200, 18)
        Me.CFGeti_Flag_None.Text = "None (0)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_None)

        Me.CFGlbl_Flag_None.Location = New Point(212, 20)
        Me.CFGlbl_Flag_None.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_None)

        Me.CFGeti_Flag_InvalidLine.Location = New Point(10, 42)
        Me.CFGeti_Flag_InvalidLine.Size = New Size(200, 18)
        Me.CFGeti_Flag_InvalidLine.Text = "InvalidLine (1)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_InvalidLine)

        Me.CFGlbl_Flag_InvalidLine.Location = New Point(212, 42)
        Me.CFGlbl_Flag_InvalidLine.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_InvalidLine)

        Me.CFGeti_Flag_InvalidInstruction.Location = New Point(10, 64)
        Me.CFGeti_Flag_InvalidInstruction.Size = New Size(200, 18)
        Me.CFGeti_Flag_InvalidInstruction.Text = "InvalidInstruction (2)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_InvalidInstruction)

        Me.CFGlbl_Flag_InvalidInstruction.Location = New Point(212, 64)
        Me.CFGlbl_Flag_InvalidInstruction.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_InvalidInstruction)

        Me.CFGeti_Flag_InvalidName.Location = New Point(10, 86)
        Me.CFGeti_Flag_InvalidName.Size = New Size(200, 18)
        Me.CFGeti_Flag_InvalidName.Text = "InvalidOptionName (4)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_InvalidName)

        Me.CFGlbl_Flag_InvalidName.Location = New Point(212, 86)
        Me.CFGlbl_Flag_InvalidName.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_InvalidName)

        Me.CFGeti_Flag_InvalidValue.Location = New Point(10, 108)
        Me.CFGeti_Flag_InvalidValue.Size = New Size(200, 18)
        Me.CFGeti_Flag_InvalidValue.Text = "InvalidOptionValue (8)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_InvalidValue)

        Me.CFGlbl_Flag_InvalidValue.Location = New Point(212, 108)
        Me.CFGlbl_Flag_InvalidValue.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_InvalidValue)

        Me.CFGeti_Flag_InvalidOptionType.Location = New Point(10, 130)
        Me.CFGeti_Flag_InvalidOptionType.Size = New Size(200, 18)
        Me.CFGeti_Flag_InvalidOptionType.Text = "InvalidOptionType (16)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_InvalidOptionType)

        Me.CFGlbl_Flag_InvalidOptionType.Location = New Point(212, 130)
        Me.CFGlbl_Flag_InvalidOptionType.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_InvalidOptionType)

        Me.CFGeti_Flag_IsCommentOnly.Location = New Point(300, 20)
        Me.CFGeti_Flag_IsCommentOnly.Size = New Size(200, 18)
        Me.CFGeti_Flag_IsCommentOnly.Text = "IsCommentOnly (32)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_IsCommentOnly)

        Me.CFGlbl_Flag_IsCommentOnly.Location = New Point(502, 20)
        Me.CFGlbl_Flag_IsCommentOnly.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_IsCommentOnly)

        Me.CFGeti_Flag_IsEmptyLine.Location = New Point(300, 42)
        Me.CFGeti_Flag_IsEmptyLine.Size = New Size(200, 18)
        Me.CFGeti_Flag_IsEmptyLine.Text = "IsEmptyLine (64)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_IsEmptyLine)

        Me.CFGlbl_Flag_IsEmptyLine.Location = New Point(502, 42)
        Me.CFGlbl_Flag_IsEmptyLine.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_IsEmptyLine)

        Me.CFGeti_Flag_HasInlineComment.Location = New Point(300, 64)
        Me.CFGeti_Flag_HasInlineComment.Size = New Size(200, 18)
        Me.CFGeti_Flag_HasInlineComment.Text = "HasInlineComment (128)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_HasInlineComment)

        Me.CFGlbl_Flag_HasInlineComment.Location = New Point(502, 64)
        Me.CFGlbl_Flag_HasInlineComment.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_HasInlineComment)

        Me.CFGeti_Flag_IsSetupOverride.Location = New Point(300, 86)
        Me.CFGeti_Flag_IsSetupOverride.Size = New Size(200, 18)
        Me.CFGeti_Flag_IsSetupOverride.Text = "IsSetUpOverride (256)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_IsSetupOverride)

        Me.CFGlbl_Flag_IsSetupOverride.Location = New Point(502, 86)
        Me.CFGlbl_Flag_IsSetupOverride.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_IsSetupOverride)

        Me.CFGeti_Flag_IsLauncherOverride.Location = New Point(300, 108)
        Me.CFGeti_Flag_IsLauncherOverride.Size = New Size(200, 18)
        Me.CFGeti_Flag_IsLauncherOverride.Text = "IsLauncherOverride (512)"
        Me.Grp_OptionFlag.Controls.Add(Me.CFGeti_Flag_IsLauncherOverride)

        Me.CFGlbl_Flag_IsLauncherOverride.Location = New Point(502, 108)
        Me.CFGlbl_Flag_IsLauncherOverride.Size = New Size(60, 18)
        Me.Grp_OptionFlag.Controls.Add(Me.CFGlbl_Flag_IsLauncherOverride)

        Me.eti_Auteur.Location = New Point(12, 812)
        Me.eti_Auteur.Size = New Size(100, 18)
        Me.eti_Auteur.Text = "Author"
        Me.Controls.Add(Me.eti_Auteur)

        Me.eti_WebSite.Location = New Point(120, 812)
        Me.eti_WebSite.Size = New Size(100, 18)
        Me.eti_WebSite.Text = "Web site"
        Me.eti_WebSite.Cursor = Cursors.Hand
        Me.Controls.Add(Me.eti_WebSite)

        Me.PGMbtn_www_ALNEVEL_URL.Location = New Point(230, 806)
        Me.PGMbtn_www_ALNEVEL_URL.Size = New Size(120, 30)
        Me.PGMbtn_www_ALNEVEL_URL.Text = "Visit web site"
        Me.Controls.Add(Me.PGMbtn_www_ALNEVEL_URL)

        Me.PGMpic_Logo_ALNEVEL.Location = New Point(360, 804)
        Me.PGMpic_Logo_ALNEVEL.Size = New Size(64, 32)
        Me.PGMpic_Logo_ALNEVEL.Image = My.Resources.Logo_ALNEVEL
        Me.PGMpic_Logo_ALNEVEL.SizeMode = PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PGMpic_Logo_ALNEVEL)

        Me.PGMpic_Bug_Icon.Location = New Point(434, 804)
        Me.PGMpic_Bug_Icon.Size = New Size(32, 32)
        Me.PGMpic_Bug_Icon.Image = My.Resources.i_Box_Item_BUG
        Me.PGMpic_Bug_Icon.SizeMode = PictureBoxSizeMode.StretchImage
        Me.Controls.Add(Me.PGMpic_Bug_Icon)

        Me.CFGBtn_Exit.Location = New Point(1148, 804)
        Me.CFGBtn_Exit.Size = New Size(100, 32)
        Me.CFGBtn_Exit.Text = "Exit"
        Me.CFGBtn_Exit.Image = My.Resources.i_ExitDoorBlack
        Me.CFGBtn_Exit.TextImageRelation = TextImageRelation.ImageBeforeText
        Me.Controls.Add(Me.CFGBtn_Exit)

        Me.ClientSize = New Size(1260, 846)
        Me.ResumeLayout(False)
    End Sub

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
