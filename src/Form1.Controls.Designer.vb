Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents REGBMSeti_FileInfo_OrigFileName As System.Windows.Forms.Label
    Friend WithEvents REGBMSlbl_Current_SimulatorPath As System.Windows.Forms.Label
    Friend WithEvents REGBMSeti_Current_SimulatorPath As System.Windows.Forms.Label
    Friend WithEvents PGMlbl_Version_FalconBMS As System.Windows.Forms.Label
    Friend WithEvents PGMgrp_BMSRegInfo As System.Windows.Forms.GroupBox
    Friend WithEvents PGMREGlst_BMS_Sim_List As System.Windows.Forms.ListBox
    Friend WithEvents PGMREGeti_BMS_Sim_List As System.Windows.Forms.Label
    Friend WithEvents PGMlbl_FalconBMS_cfg As System.Windows.Forms.Label
    Friend WithEvents PGMlbl_FalconBMS_User_cfg As System.Windows.Forms.Label
    Friend WithEvents PGMlblPreferedSimultor As System.Windows.Forms.Label
    Friend WithEvents PGMlbl_FalconBMS_Server_cfg As System.Windows.Forms.Label
    Friend WithEvents PGMlbl_FalconBMS_VR_cfg As System.Windows.Forms.Label
    Friend WithEvents PGMgrp_FileCFGInfo As System.Windows.Forms.GroupBox
    Friend WithEvents PGMbtn_FalconBMS_Server_cfg As System.Windows.Forms.Button
    Friend WithEvents PGMbtn_FalconBMS_VR_cfg As System.Windows.Forms.Button
    Friend WithEvents PGMbtn_FalconBMS_User_cfg As System.Windows.Forms.Button
    Friend WithEvents PGMbtn_FalconBMS_cfg As System.Windows.Forms.Button
    Friend WithEvents CFG_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents PGMlbl_CurrentCFG_FileName As System.Windows.Forms.Label
    Friend WithEvents CFGeti_Option_Instruction As System.Windows.Forms.Label
    Friend WithEvents CFGlbl_Option_Instruction As System.Windows.Forms.Label
    Friend WithEvents CFGlbl_Flag_InvalidInstruction As System.Windows.Forms.Label
    Friend WithEvents CFGeti_Flag_InvalidInstruction As System.Windows.Forms.Label
    Friend WithEvents CFGeti_Flag_IsLauncherOverride As System.Windows.Forms.Label
    Friend WithEvents CFGlbl_Flag_IsLauncherOverride As System.Windows.Forms.Label
    Friend WithEvents btnAssign_LauncherOverride As System.Windows.Forms.Button
    Friend WithEvents PGM_etiFileError As System.Windows.Forms.Label
    Friend WithEvents PGM_lblFileError As System.Windows.Forms.Label
    Friend WithEvents PGMeti_Title As System.Windows.Forms.Label
    Friend WithEvents PGMpic_Logo_ALNEVEL As System.Windows.Forms.PictureBox
    Friend WithEvents PGMimg_Copy2Clipboard As System.Windows.Forms.PictureBox
    Friend WithEvents CFGbtn_FolderOpen_BMS_CFG As System.Windows.Forms.Button
    Friend WithEvents CFGbtn_FolderOpen_BMS_VR_CFG As System.Windows.Forms.Button
    Friend WithEvents CFGbtn_FolderOpen_BMS_User_CFG As System.Windows.Forms.Button
    Friend WithEvents CFGbtn_FolderOpen_BMS_SRV_CFG As System.Windows.Forms.Button
    Friend WithEvents PGM_ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PGMpic_Bug_Icon As System.Windows.Forms.PictureBox
    Friend WithEvents PGMlbl_Dgv_LinesCount As System.Windows.Forms.Label
    Friend WithEvents PGMbtn_www_ALNEVEL_URL As System.Windows.Forms.Button
    Friend WithEvents PGMpic_Big_FolderOpen As System.Windows.Forms.PictureBox
    Friend WithEvents PGMpic_Option_ID_Clipboard As System.Windows.Forms.PictureBox

    End Class
