Imports System.IO
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim CFG_LineParser As New CFG_LineParserClass 'Creates the CFG_LineParser class object
    ''' <summary>
    ''' This table holds the six columns added in Form1_Load: Line#, Instruction, Name, Value,
    ''' Comment and Flag.
    ''' </summary>
    Dim dt As New DataTable 'Datagridview datatable
    Dim File_Config_Error As Integer
    ''' <summary>
    ''' This is the background colour as RGB 65, 126, 154.
    ''' </summary>
    Dim Bkgn_Color As Object = Color.FromArgb(65, 126, 154)

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent creates the WithEvents controls, so it must run before Form1_Load or any
    ''' handler touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Application.EnableVisualStyles() 'Allow visual styles flicker minimising
        Me.Text = "BMSConfig - CFG Option Parser | Version 1.04"
        ' The custom cursor is built from an embedded resource through a stream, because the
        ' Cursor constructor takes a stream rather than a byte array.
        Dim ms As New IO.MemoryStream(My.Resources.F_16_Cursor)
        Me.Cursor = New Cursor(ms)
        Me.Cursor = Me.Cursor
        Cursor.Show()
        PGM_ToolTip.SetToolTip(CFGbtn_FolderOpen_BMS_CFG, "Open [Falcon BMS\User\Config\] folder in Windows File Explorer.")
        CFG_ResetDisplay(True)  'Set display messages
        ' The build number stays blank until a file or the registry supplies one.
        PGMREGlbl_FileInfo_BuildNo.Text = ""

        PGMlbl_Dgv_LinesCount.Text = "Please click a button to open the corresponding BMS configuration file"


        ' The grid columns are created here, once per form load, in the order the grid shows them.
        ' Columns added by name only hold String values, so line numbers and flags are stored as
        ' text.
        dt.Columns.Add("Line#")
        dt.Columns.Add("Instruction")
        dt.Columns.Add("Name")
        dt.Columns.Add("Value")
        dt.Columns.Add("Comment")
        dt.Columns.Add("Flag")
        ' An empty setting means no preferred installation has been saved yet, so the simulator
        ' read from the registry is shown and selected instead. Once a preference is stored, it
        ' wins over the registry value.
        If My.Settings.PreferedSimultor = "" Then
            PGMlblPreferedSimultor.Text = RegBMS.Sim.Reg_FalconBMS_Simulator
            PGMREGlst_BMS_Sim_List.SelectedItem = RegBMS.Sim.Reg_FalconBMS_Simulator
        Else
            PGMlblPreferedSimultor.Text = My.Settings.PreferedSimultor
            PGMREGlst_BMS_Sim_List.SelectedItem = My.Settings.PreferedSimultor
        End If
        ' The callsign is shown only when registry initialisation reports success. Otherwise the
        ' label keeps whatever text it already had.
        If PGM_RegBMS_Init() Then
            PGMlbl_Callsign.Text = RegBMS.Sim.Reg_FalconBMS_PilotCallsignStr
        End If
        PGMlbl_CurrentCFG_FileName.Text = "Click a button in the orange top left panel to view and verify a BMS configuration file."
        ' This is set last, only after the grid columns, the preferred simulator and the registry
        ' data are in place.
        PGM_INIT_ProcessDone = True
    End Sub


End Class
