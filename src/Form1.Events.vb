Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' need to use this cause CBX event is triggered 2X at the end
    Private Sub CFG_dgv_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles CFG_dgv.RowEnter

        ' Until PGM_INIT_ProcessDone is set, entering a row does nothing, so rows entered while
        ' the grid is being filled are not parsed or recolored.
        If PGM_INIT_ProcessDone Then  't was PGM_DEBUG BUT should be FALSE at all times unless compiling Debug with a Process on INIT
            Try
                ' Ensure a row is selected. RowEnter fires before the selection moves, so the
                ' entered row is taken from e.RowIndex.
                If CFG_dgv.SelectedRows.Count > 0 Then
                    Dim selectedRow As DataGridViewRow = CFG_dgv.Rows(e.RowIndex)

                    ' Initialize Line_Content
                    Dim Line_Content As String = Nothing
                    CFGtxt_InputLine.Text = ""
                    ' Loop through cells in the selected row
                    For Each cell As DataGridViewCell In selectedRow.Cells
                        Dim columnName As String = CFG_dgv.Columns(cell.ColumnIndex).HeaderText

                        ' An empty cell adds nothing to the rebuilt line.
                        Dim cellValue As String = If(cell.Value Is Nothing, "", cell.Value.ToString())
                        ' Columns are skipped by header text, so renaming the "Line#" or "Flag"
                        ' header would put its value into the rebuilt line. Example: cells 12,
                        ' "A", "B", flag give "A B".
                        If columnName <> "Line#" And columnName <> "Flag" Then
                            Line_Content = Line_Content + cellValue + " "
                        End If
                    Next
                    CFGtxt_InputLine.Text = Line_Content.Trim
                    Dim ParsedCommand As CFG_ParsedCommand
                    ParsedCommand = CFG_LineParser.CFG_Parse_Line(CFGtxt_InputLine.Text)
                    PGM_DisplayParsedLine(ParsedCommand)

                    ' Any set Flag_Option_Disabled bit turns the row red. Otherwise it is set back
                    ' to black, because the color stays on a row after it loses selection.
                    If (ParsedCommand.OptionFlag And ParserFlag.Flag_Option_Disabled) Then
                        selectedRow.DefaultCellStyle.ForeColor = Color.Red
                    Else
                        selectedRow.DefaultCellStyle.ForeColor = Color.Black
                    End If

                End If
            Catch ex As Exception
                MessageBox.Show("Error: " & ex.Message, "Exception")
            End Try
        End If

    End Sub

    Private Sub PGMpic_Option_ID_Clipboard_Click(sender As Object, e As EventArgs) Handles PGMpic_Option_ID_Clipboard.Click
        Clipboard.Clear()
        ' The clipboard is cleared even when nothing is copied. The option ID is copied only when
        ' an input line is present.
        If CFGtxt_InputLine.Text <> Nothing Then
            Clipboard.SetText(CFGlbl_Option_ID.Text)
        End If
    End Sub

    Private Sub PGMimg_Copy2Clipboard_Click(sender As Object, e As EventArgs) Handles PGMimg_Copy2Clipboard.Click
        Clipboard.Clear()
        If CFGtxt_InputLine.Text <> Nothing Then
            Clipboard.SetText(CFGtxt_InputLine.Text)
        End If
    End Sub

    ' from FilePath, retrieve the Folder name
    Private Function PGM_ExtractFolderFromFilePath(FilePath As String) As String
        ' An invalid path ends here with an error box and Nothing, which the caller treats as an
        ' empty path.
        Try
            ' Use Path.GetDirectoryName to get the folder part
            Return System.IO.Path.GetDirectoryName(FilePath)
        Catch ex As Exception
            MessageBox.Show("Error extracting folder path: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function

    Private Sub CFGbtn_FolderOpen_BMS_User_Config_Click(sender As Object, e As EventArgs) Handles PGMpic_Big_FolderOpen.Click, CFGbtn_FolderOpen_BMS_CFG.Click, CFGbtn_FolderOpen_BMS_User_CFG.Click, CFGbtn_FolderOpen_BMS_VR_CFG.Click, CFGbtn_FolderOpen_BMS_SRV_CFG.Click
        ' All five folder buttons open the same folder, taken from the path shown in
        ' PGMlbl_FalconBMS_cfg.
        Dim Directory As String = PGM_ExtractFolderFromFilePath(PGMlbl_FalconBMS_cfg.Text)

        ' Covers Nothing from a failed extraction and a root or empty path. No message box is
        ' shown here.
        If String.IsNullOrWhiteSpace(Directory) Then
            Console.WriteLine("Error: Path is empty.")
            Return
        End If

        If System.IO.Directory.Exists(Directory) Then
            ' The directory exists
            Try
                ' Ouvre l'Explorer.exe sur le chemin spécifié
                Process.Start("Explorer.exe", Directory)
            Catch ex As Exception
                ' Gère les erreurs potentielles
                MessageBox.Show("Error opening folder: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            TxtFR = "Le dossier [" + Directory + "] est introuvable."
            TxtEN = "The folder [" + Directory + "] didn't exist."
            MsgText = PGM_Return_Str_Lang(TxtFR, TxtEN)
            Dim cfgTXT As String = PGM_Return_Str_Lang("Erreur - Dossier inexistant", "Error - Folder not found")
            MsgBox(MsgText, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, cfgTXT)
        End If

    End Sub

    Private Sub PGMpic_Logo_ALNEVEL_Click(sender As Object, e As EventArgs) Handles PGMpic_Logo_ALNEVEL.Click, PGMbtn_www_ALNEVEL_URL.Click, eti_WebSite.Click
        System.Diagnostics.Process.Start("http://www.flightsimgroup.example/Commun/Sim_BMS/Ref/BMSConfig/CFG_Line_Parser")
    End Sub

    Private Sub Form1_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        PGM_Exit()
    End Sub


    ''' <summary>
    ''' Settings are saved before Application.Exit so the chosen simulator is kept for the next run.
    ''' </summary>
    Private Sub PGM_Exit()
        My.Settings.PreferedSimultor = RegBMS.Sim.Reg_FalconBMS_Simulator
        PGMlblPreferedSimultor.Text = My.Settings.PreferedSimultor
        My.Settings.Save()
        Application.Exit()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
