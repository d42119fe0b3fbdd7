Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' Runs window tests against a temporary simulator installation and a registry kept in this run's
''' own folder, then checks what Form1 reads from them.
''' </summary>
Public Class SimulatorTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own install folder, and
    ''' Dispose deletes it.
    ''' </summary>
    Private ReadOnly installFolder As String = Path.Combine(Path.GetTempPath(), "cfg-sim-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' This runs in the constructor so that RegisterSimulator, which runs before ShowForm1,
        ' already writes to the test registry.
        UseTestRegistry()
    End Sub

    Private Sub RegisterSimulator()
        Dim configFolder As String = Path.Combine(installFolder, "User", "Config")
        Directory.CreateDirectory(configFolder)
        ' The file-button test expects 5 grid rows and an error count of 2 from these five lines,
        ' and it selects row 3, "set g_bBar 2".
        File.WriteAllLines(Path.Combine(configFolder, Cfg_BMS_Config_Fname), {"// comment", "", "set g_nFoo 5", "set g_bBar 2", "nonsense"})
        ' The other three files differ by their number of lines.
        File.WriteAllLines(Path.Combine(configFolder, Cfg_BMS_Config_USR_Fname), {""})
        File.WriteAllLines(Path.Combine(configFolder, Cfg_BMS_Config_VR_Fname), {"", ""})
        File.WriteAllLines(Path.Combine(configFolder, Cfg_BMS_Config_SRV_Fname), {"", "", ""})
        ' The key sits under the same REG_BMS_subkeyBenchmarkSims key that Dispose removes. The
        ' first test expects the shown version to be the key's 4.37 plus curUpdate and curPatch,
        ' which gives 4.37.3.1.
        Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(REG_BMS_subkeyBenchmarkSims & "\Falcon BMS 4.37")
            key.SetValue("baseDir", installFolder)
            key.SetValue("curUpdate", "3")
            key.SetValue("curPatch", "1")
            ' Both values are stored as byte arrays padded with zeros, and the first test expects
            ' the text without the padding.
            key.SetValue("PilotCallsign", New Byte() {86, 105, 112, 101, 114, 0, 0, 0})
            key.SetValue("PilotName", New Byte() {74, 97, 110, 101, 0, 0})
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passing False keeps DeleteSubKeyTree from throwing when no key was made, as in
        ' NoSimulator_InitReturnsFalse.
        Registry.LocalMachine.DeleteSubKeyTree(REG_BMS_subkeyBenchmarkSims, False)
        ' The install folder exists only in tests that called RegisterSimulator.
        If Directory.Exists(installFolder) Then Directory.Delete(installFolder, True)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheRegisteredSimulator()
        RegisterSimulator()
        Using window As Form1 = ShowForm1()
            ' The item is compared in lower case, so the case of the registry key name does not
            ' matter.
            Assert.Equal("falcon bms 4.37", CStr(window.PGMREGlst_BMS_Sim_List.SelectedItem).ToLower())
            Assert.Equal(installFolder, window.REGBMSlbl_Current_SimulatorPath.Text)
            Assert.Equal("4.37.3.1", window.PGMlbl_Version_FalconBMS.Text)
            Assert.Equal("Viper", window.PGMlbl_Callsign.Text)
            Assert.Equal("Jane", RegBMS.Sim.Reg_FalconBMS_PilotNameStr)
            ' The VR path is the install folder plus User\Config and the VR file name, which is
            ' where RegisterSimulator wrote it.
            Assert.Equal(installFolder & "\User\Config\Falcon BMS VR.cfg", window.PGMlbl_FalconBMS_VR_cfg.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Start_SelectsThePreferredSimulator()
        RegisterSimulator()
        ' A second version key gives the list two entries to choose from.
        Registry.LocalMachine.CreateSubKey(REG_BMS_subkeyBenchmarkSims & "\Falcon BMS 4.36").Close()
        ' The preferred one is the second as the registry lists them, so that "the first" can't pass.
        Dim preferred As String = Registry.LocalMachine.OpenSubKey(REG_BMS_subkeyBenchmarkSims).GetSubKeyNames()(1)
        ' The setting is made before the form is built, so that start-up reads it. The Finally
        ' clears it so that later tests see no preference.
        Global.CFG_LineParser.My.MySettings.Default.PreferedSimultor = preferred
        Try
            Using window As Form1 = ShowForm1()
                Assert.Equal(preferred, window.PGMREGlst_BMS_Sim_List.SelectedItem)
                Assert.Equal(preferred, RegBMS.Sim.Sim_Selected)
            End Using
        Finally
            Global.CFG_LineParser.My.MySettings.Default.PreferedSimultor = ""
        End Try
    End Sub

    <Fact>
    Public Sub FileButton_FillsTheGrid_AndARowShowsItsParse()
        RegisterSimulator()
        Using window As Form1 = ShowForm1()
            ' The main config file is loaded with one grid row per file line, and the blank line
            ' counts as a row.
            window.PGMbtn_FalconBMS_cfg.PerformClick()

            Assert.Equal(5, window.CFG_dgv.Rows.Count)
            Assert.Equal("5 lines", window.PGMlbl_Dgv_LinesCount.Text)
            Assert.Equal("2", window.PGM_lblFileError.Text)

            ' Setting CurrentCell enters row 3 and fires RowEnter. RowEnter rebuilds the line from
            ' the cells, parses it to flag 9 and colors the row red.
            window.CFG_dgv.CurrentCell = window.CFG_dgv.Rows(3).Cells(0)
            Assert.Equal("set g_bBar 2", window.CFGtxt_InputLine.Text)
            Assert.Equal("9", window.CFGlbl_Option_Flag_Decimal.Text)
            Assert.Equal(Color.Red, window.CFG_dgv.Rows(3).DefaultCellStyle.ForeColor)

            Dim otherFileButtons = {window.PGMbtn_FalconBMS_User_cfg, window.PGMbtn_FalconBMS_VR_cfg, window.PGMbtn_FalconBMS_Server_cfg}
            ' The other files hold i + 1 lines, so the row count shows which file was loaded: 1
            ' for the user file, 2 for VR and 3 for server.
            For i As Integer = 0 To 2
                otherFileButtons(i).PerformClick()
                Assert.Equal(i + 1, window.CFG_dgv.Rows.Count)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NoSimulator_InitReturnsFalse()
        Using window As Form1 = ShowForm1()
            ' RegisterSimulator is not called here, so the test registry holds no simulator key.
            ' Init then returns False and leaves the list empty.
            Assert.False(window.PGM_RegBMS_Init())
            Assert.Equal(0, window.PGMREGlst_BMS_Sim_List.Items.Count)
        End Using
    End Sub
End Class
