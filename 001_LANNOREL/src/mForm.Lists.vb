Imports System.ComponentModel
Imports System.IO
Imports ryoSoft_Components

Partial Public Class mForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the hosts download ends, whether it succeeded or not. The link and the list are
    ''' restored first, and any error is reported after the list has been reloaded from disk.
    ''' </summary>
    Private Sub webClientDownloadFileCompletedHost(sender As Object, e As AsyncCompletedEventArgs)
        RemoveHandler _webClient.DownloadProgressChanged, AddressOf webClientDownloadProgressChanged
        RemoveHandler _webClient.DownloadFileCompleted, AddressOf webClientDownloadFileCompletedHost
        tCtrlAdzHUpdate_lnkGetUpdate.Enabled = True
        tCtrlAdzHUpdate_lnkGetUpdate.Text = "AdZHosts"
        ' Reuses the refresh handler so the hosts list matches the folder after the download, on
        ' whichever tab is shown (PerformClick does nothing on a hidden button).
        tCtrlMain4Autre_btnRefresh_Click(Nothing, EventArgs.Empty)
        mFormTheme_btnNext.Visible = True
        If e.Error IsNot Nothing Then
            ryoSoftMessageBox.ShowMessage(mFormTheme, "Une erreur est survenue pendant le téléchargement !" & vbNewLine & "Veuillez réessayer ultérieurement.", "Avertissement", ryoSoftMessageBox.Buttons.Warning)
        End If
    End Sub

#Region "Main4Autre_HostsButtons"

    ''' <summary>
    ''' The add form is shared by several actions, and these visibility settings pick its new-hosts
    ''' mode. Show is modeless, so this form stays usable while it is open.
    ''' </summary>
    Private Sub tCtrlMain4Autre_HF_btn_New_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_HF_btn_New.Click
        With mFormAddHosts
            .Main4Autre_HF_AddMyPC.Visible = True
            .Main4Autre_HF_TxtLblNew.Visible = True
            .Main4Autre_HF_Add.Visible = True
            .Main4Autre_HF_TxtLblRename.Visible = False
            .Main4Autre_HF_Rename.Visible = False
            .Main4Autre_FW_TxtLblRename.Visible = False
            .Main4Autre_FW_Rename.Visible = False
            .Show()
        End With
    End Sub

    Private Sub tCtrlMain4Autre_btnExplorer_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnExplorer.Click
        Process.Start(portablePath & "\hosts")
    End Sub

    ''' <summary>
    ''' hostsList and the list box are cleared and refilled together, so position i in both refers
    ''' to the same file.
    ''' </summary>
    Private Sub tCtrlMain4Autre_btnRefresh_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnRefresh.Click
        hostsList.Clear()
        tCtrlMain4Autre_chklbxHosts.Items.Clear()
        ' The search recurses but only the bare name is shown, so files with the same name in
        ' different subfolders appear as identical entries.
        For Each file As String In My.Computer.FileSystem.GetFiles(portablePath & "\hosts\", FileIO.SearchOption.SearchAllSubDirectories, "*.host", "*.txt")
            hostsList.Add(file)
            tCtrlMain4Autre_chklbxHosts.Items.Add(Path.GetFileNameWithoutExtension(file))
        Next
    End Sub

#End Region

#Region "Main4Autre_Hosts"

    Private Sub tCtrlMain4Autre_chklbxHosts_MouseDown(sender As Object, e As MouseEventArgs) Handles tCtrlMain4Autre_chklbxHosts.MouseDown
        ' A right-click does not change the selection, so the menu acts on the entry selected
        ' before. With nothing selected, the strip is detached and no menu appears.
        If e.Button = MouseButtons.Right Then
            If tCtrlMain4Autre_chklbxHosts.SelectedIndices.Count > 0 Then
                HF_context_menu.Show(Control.MousePosition.X, Control.MousePosition.Y)
            Else : tCtrlMain4Autre_chklbxHosts.ContextMenuStrip = Nothing
            End If
        End If
    End Sub

    Private Sub HF_Context_menu_delete_Click(sender As Object, e As EventArgs) Handles HF_Context_menu_delete.Click
        ' The loop walks a copy because calling hostsList.Remove inside a For Each over hostsList
        ' itself would throw.
        Dim hostsListCopy As New List(Of String)(hostsList)
        For Each item As String In hostsListCopy
            ' The selected entry's path is the one at its index in hostsList. Removing the selected
            ' entry clears the selection, so after one file is deleted the IsNot Nothing test
            ' stops further matches. Each click therefore deletes at most one file: that path.
            If tCtrlMain4Autre_chklbxHosts.SelectedItem IsNot Nothing AndAlso item = hostsList(tCtrlMain4Autre_chklbxHosts.SelectedIndex) Then
                Dim host As String = Directory.GetParent(item).ToString
                ' File.Delete is silent for a missing file but throws when its folder is gone, so
                ' the folder is checked first. Without the folder, neither the file list nor the
                ' entry is touched.
                If Directory.Exists(host) Then
                    File.Delete(item)
                    hostsList.Remove(item)
                    tCtrlMain4Autre_chklbxHosts.Items.Remove(tCtrlMain4Autre_chklbxHosts.SelectedItem)
                End If
            End If
        Next
        If tCtrlMain4Autre_chklbxHosts.Items.Count > 0 Then
        Else
        End If
    End Sub

    Private Sub HF_Context_menu_edit_Click(sender As Object, e As EventArgs) Handles HF_Context_menu_edit.Click
        ' cmd /c hands the entry's file to its file association. Wait is True, so this handler
        ' returns only after cmd exits.
        Shell("cmd.exe /c """ & hostsList(tCtrlMain4Autre_chklbxHosts.SelectedIndex) & """", AppWinStyle.MaximizedFocus, True)
    End Sub

    ''' <summary>
    ''' Same shared form in hosts-rename mode. AddMyPC keeps its designer visibility here.
    ''' </summary>
    Private Sub HF_Context_menu_rename_Click(sender As Object, e As EventArgs) Handles HF_Context_menu_rename.Click
        With mFormAddHosts
            .Main4Autre_HF_TxtLblRename.Text = tCtrlMain4Autre_chklbxHosts.SelectedItem.ToString
            .Main4Autre_HF_TxtLblNew.Visible = False
            .Main4Autre_HF_Add.Visible = False
            .Main4Autre_HF_TxtLblRename.Visible = True
            .Main4Autre_HF_Rename.Visible = True
            .Main4Autre_FW_TxtLblRename.Visible = False
            .Main4Autre_FW_Rename.Visible = False
            .Show()
        End With
    End Sub

#End Region

#Region "Main4Autre_Firewall"

    Private Sub tCtrlMain4Autre_chklbxFirewall_MouseDown(sender As Object, e As MouseEventArgs) Handles tCtrlMain4Autre_chklbxFirewall.MouseDown
        If e.Button = MouseButtons.Right Then
            If tCtrlMain4Autre_chklbxFirewall.SelectedIndices.Count > 0 Then
                FW_context_menu.Show(Control.MousePosition.X, Control.MousePosition.Y)
            Else : tCtrlMain4Autre_chklbxFirewall.ContextMenuStrip = Nothing
            End If
        End If
    End Sub

    Private Sub FW_Context_menu_delete_Click(sender As Object, e As EventArgs) Handles FW_Context_menu_delete.Click
        Dim firewallListCopy As New List(Of String)(firewalllist)
        For Each item As String In firewallListCopy
            If tCtrlMain4Autre_chklbxFirewall.SelectedItem IsNot Nothing AndAlso item = firewalllist(tCtrlMain4Autre_chklbxFirewall.SelectedIndex) Then
                Dim firewall As String = Directory.GetParent(item).ToString
                If Directory.Exists(firewall) Then
                    File.Delete(item)
                    firewalllist.Remove(item)
                    tCtrlMain4Autre_chklbxFirewall.Items.Remove(tCtrlMain4Autre_chklbxFirewall.SelectedItem)
                End If
            End If
        Next
        If tCtrlMain4Autre_chklbxFirewall.Items.Count > 0 Then
        Else
        End If
    End Sub

    Private Sub FW_Context_menu_edit_Click(sender As Object, e As EventArgs) Handles FW_Context_menu_edit.Click
        ' DefaultNotepad is joined to the quoted path with no separator, so it must end with a
        ' space for the command line to split. Wait is True, so this handler returns only after
        ' that process exits.
        Shell(DefaultNotepad & """" & firewalllist(tCtrlMain4Autre_chklbxFirewall.SelectedIndex) & """", AppWinStyle.MaximizedFocus, True)
    End Sub

    ''' <summary>
    ''' Same shared form in firewall-rename mode, with the selected name passed through
    ''' Main4Autre_FW_TxtLblRename.
    ''' </summary>
    Private Sub FW_Context_menu_rename_Click(sender As Object, e As EventArgs) Handles FW_Context_menu_rename.Click
        ' SelectedItem is read without a check. The context menu is only shown while something is
        ' selected, which keeps it non-null here.
        Dim FWselect As String = tCtrlMain4Autre_chklbxFirewall.SelectedItem.ToString
        With mFormAddHosts
            .Main4Autre_FW_TxtLblRename.Text = FWselect
            .Main4Autre_HF_AddMyPC.Checked = False
            .Main4Autre_HF_AddMyPC.Visible = False
            .Main4Autre_HF_TxtLblNew.Visible = False
            .Main4Autre_HF_Add.Visible = False
            .Main4Autre_HF_TxtLblRename.Visible = False
            .Main4Autre_HF_Rename.Visible = False
            .Main4Autre_FW_TxtLblRename.Visible = True
            .Main4Autre_FW_Rename.Visible = True
            .Show()
        End With
    End Sub

    Private Sub tCtrlMain4Autre_btnExploreFW_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnExploreFW.Click
        Process.Start(portablePath & "\firewall")
    End Sub

    Private Sub tCtrlMain4Autre_btnDeleteFW_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnDeleteFW.Click
        Dim firewallListCopy As New List(Of String)(firewalllist)
        For Each item As String In firewallListCopy
            If tCtrlMain4Autre_chklbxFirewall.SelectedItem IsNot Nothing AndAlso item = firewalllist(tCtrlMain4Autre_chklbxFirewall.SelectedIndex) Then
                Dim firewall As String = Directory.GetParent(item).ToString
                If Directory.Exists(firewall) Then
                    File.Delete(item)
                    firewalllist.Remove(item)
                    tCtrlMain4Autre_chklbxFirewall.Items.Remove(tCtrlMain4Autre_chklbxFirewall.SelectedItem)
                End If
            End If
        Next
        If tCtrlMain4Autre_chklbxFirewall.Items.Count > 0 Then
        Else
        End If
    End Sub

    Private Sub tCtrlMain4Autre_btnRefreshFW_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnRefreshFW.Click
        firewalllist.Clear()
        tCtrlMain4Autre_chklbxFirewall.Items.Clear()
        ' Same paired rebuild as the hosts list, for *.ini files.
        For Each files As String In My.Computer.FileSystem.GetFiles(portablePath & "\firewall\", FileIO.SearchOption.SearchAllSubDirectories, "*.ini")
            firewalllist.Add(files)
            tCtrlMain4Autre_chklbxFirewall.Items.Add(Path.GetFileNameWithoutExtension(files))
        Next
    End Sub

    Private Sub tCtrlMain4Autre_btnExportFW_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnExportFW.Click
        If File.Exists(portablePath & "\bin\Fab_x64.exe") = True Then
            ' Without Wait, Shell returns at once. The firewall list is not refreshed after the
            ' tool closes.
            Shell(portablePath & "\bin\Fab_x64.exe", AppWinStyle.NormalFocus)
        Else
            ryoSoftMessageBox.ShowMessage(mFormTheme, "Fab_x64.exe n'est pas présent dans le dossier « composants » !", "Erreur", ryoSoftMessageBox.Buttons.Warning)
        End If
    End Sub

    Private Sub tCtrlMain4Autre_btnImportFW_Click(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_btnImportFW.Click
        If mForm_ImportFW.ShowDialog = DialogResult.OK Then
            Dim destinationFolder As String = Path.Combine(portablePath & "\firewall\")
            ' If the firewall folder is missing, nothing is copied and no message is shown. The
            ' list below is still reloaded.
            If Directory.Exists(destinationFolder) Then
                If File.Exists(portablePath & "\firewall\" & Path.GetFileName(mForm_ImportFW.FileName)) Then
                    ryoSoftMessageBox.ShowMessage(mFormTheme, "Un fichier de configuration comprend déjà un fichier nommé : " & Path.GetFileName(mForm_ImportFW.FileName) & vbNewLine & _
                                                  "Le fichier importé sera renommé : " & Path.GetFileNameWithoutExtension(mForm_ImportFW.FileName) & " (_*).ini", "Information", ryoSoftMessageBox.Buttons.Warning)
                    ' A clash gets a timestamp suffix, e.g. rules.ini is copied as
                    ' rules_yyyy.MM.dd.HH.mm.ss.ini using the current time. File.Copy does not
                    ' overwrite, so a second clash within the same second throws.
                    File.Copy(mForm_ImportFW.FileName, Path.Combine(destinationFolder, Path.GetFileNameWithoutExtension(mForm_ImportFW.FileName) & "_" & Date.Now.ToString("yyyy.MM.dd.HH.mm.ss") & ".ini"))
                Else : File.Copy(mForm_ImportFW.FileName, Path.Combine(destinationFolder, Path.GetFileName(mForm_ImportFW.FileName)))
                End If
            End If
        End If
        ' The list is reloaded on every path through this handler, including a cancelled dialog,
        ' so firewalllist and the entries stay in step with the folder.
        firewalllist.Clear()
        tCtrlMain4Autre_chklbxFirewall.Items.Clear()
        For Each files As String In My.Computer.FileSystem.GetFiles(portablePath & "\firewall\", FileIO.SearchOption.SearchAllSubDirectories, "*.ini")
            firewalllist.Add(files)
            tCtrlMain4Autre_chklbxFirewall.Items.Add(Path.GetFileNameWithoutExtension(files))
        Next
    End Sub

#End Region


    Private Sub bgwImportFW_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwImportFW.DoWork

    End Sub

#Region "Main4bBMChoco"

    Private Sub tCtrlMain4bChoco_btnSearch_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnSearch.Click
        Dim intI As Integer = tCtrlMain4bChoco_chklbxChocos.Items.Count - 1
        Dim strS As String
        For intR As Integer = 0 To intI
            strS = tCtrlMain4bChoco_chklbxChocos.Items(intR)
            ' InStr returns a 1-based position, or 0 for no match. An empty search text matches
            ' every non-empty name. Each match is assigned to SelectedItem in turn, so
            ' SelectedIndexChanged fires for each one, and with single selection the last match
            ' stays selected.
            If InStr(strS.ToLower, tCtrlMain4bChoco_tbxSearch.Text.ToLower) <> 0 Then
                tCtrlMain4bChoco_chklbxChocos.SelectedItem = strS
            End If
        Next
    End Sub

    Private Sub tCtrlMain4bChoco_btnRefresh_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnRefresh.Click
        chocoList.Clear()
        tCtrlMain4bChoco_chklbxChocos.Items.Clear()
        ' Directory.GetFiles throws if the Chocolatey folder does not exist.
        Dim files As String() = Directory.GetFiles(portablePath & "\Chocolatey", "*.cmd", SearchOption.AllDirectories)
        For Each file As String In files
            chocoList.Add(file)
            tCtrlMain4bChoco_chklbxChocos.Items.Add(Path.GetFileNameWithoutExtension(file))
        Next
        If tCtrlMain4bChoco_chklbxChocos.Items.Count > 0 Then
            tCtrlMain4bChoco_btnChocoSelectAll.Enabled = True
            Select Case My.Application.Culture.ToString
                Case "fr-FR", "fr-BE", "fr-CA"
                Case Else
            End Select
        End If
    End Sub

    Private Sub tCtrlMain4bChoco_tbxCmdsPck_TextChanged(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_tbxCmdsPck.TextChanged
        tCtrlMain4bChoco_btnNamePckOK.Enabled = True
    End Sub

    ''' <summary>
    ''' The name must be non-empty and not already used in the top-level Chocolatey folder.
    ''' Otherwise a message is shown and nothing is written. The check covers only that folder,
    ''' while the list is built from all subfolders.
    ''' </summary>
    Private Sub tCtrlMain4bChoco_btnNamePckOK_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnNamePckOK.Click
        If tCtrlMain4bChoco_tbxNamePck.Text = "" Then
            ryoSoftMessageBox.ShowMessage(mFormTheme, "Nom vide (Error code: CP-001)" & vbNewLine & _
                                                      "Veuillez mettre un nom de paquet.", "Avertissement", ryoSoftMessageBox.Buttons.Warning)
        Else
            Dim FileName As String = portablePath & "\Chocolatey\" & tCtrlMain4bChoco_tbxNamePck.Text & ".cmd"
            If File.Exists(FileName) Then
                ryoSoftMessageBox.ShowMessage(mFormTheme, "Nom déja attribué ! (Error code: CP-002)" & vbNewLine & _
                                                          "Veuillez renommer votre paquet '" & tCtrlMain4bChoco_tbxNamePck.Text & "' avec un autre nom ou supprimer le paquet présent.", "Avertissement", ryoSoftMessageBox.Buttons.Warning)
            Else
                Dim file As New System.IO.StreamWriter(portablePath & "\Chocolatey\" & tCtrlMain4bChoco_tbxNamePck.Text + ".cmd")
                file.WriteLine("@echo off")
                ' Example: packages "git 7zip" write "%ALLUSERSPROFILE%\chocolatey\choco.exe
                ' upgrade git 7zip -y -f". The text is inserted as typed, so spaces separate
                ' package names. -y answers prompts and -f forces the run.
                file.WriteLine("%ALLUSERSPROFILE%\chocolatey\choco.exe upgrade " + tCtrlMain4bChoco_tbxCmdsPck.Text + " -y -f")
                file.Close()
                mFormTheme_ToolStripStatusLabel.Text = "Chocolatey : + " & tCtrlMain4bChoco_tbxNamePck.Text
                tCtrlMain4bChoco_tbxNamePck.Text = ""
                tCtrlMain4bChoco_tbxCmdsPck.Text = ""
                ' This must stay after the two clears. Emptying tCtrlMain4bChoco_tbxCmdsPck raises
                ' TextChanged, which re-enables this button, so disabling it any earlier would be
                ' undone.
                tCtrlMain4bChoco_btnNamePckOK.Enabled = False

                chocoList.Clear()
                tCtrlMain4bChoco_chklbxChocos.Items.Clear()
                Dim files As String() = Directory.GetFiles(portablePath & "\Chocolatey", "*.cmd", SearchOption.AllDirectories)
                For Each f As String In files
                    chocoList.Add(f)
                    tCtrlMain4bChoco_chklbxChocos.Items.Add(Path.GetFileNameWithoutExtension(f))
                Next
                If tCtrlMain4bChoco_chklbxChocos.Items.Count > 0 Then
                    tCtrlMain4bChoco_btnChocoSelectAll.Enabled = True
                    tCtrlMain4bChoco_btnChocosExplore.Enabled = True
                    Select Case My.Application.Culture.ToString
                        Case "fr-FR", "fr-BE", "fr-CA"
                        Case Else
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub tCtrlMain4bChoco_btnChocoSelectAll_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnChocoSelectAll.Click
        ' Branch 1 means every item is already ticked, so all are unticked; otherwise all are
        ' ticked. The caption is set to the action the next click will take. An empty list counts
        ' as all ticked (0 = 0), so the click only resets the caption.
        Select Case If(tCtrlMain4bChoco_chklbxChocos.CheckedItems.Count = tCtrlMain4bChoco_chklbxChocos.Items.Count, 1, 0)
            Case 1
                Select Case LbLngs.Text
                    Case "FR" : tCtrlMain4bChoco_btnChocoSelectAll.Text = "Sélectionner tout"
                    Case Else : tCtrlMain4bChoco_btnChocoSelectAll.Text = "Select All"
                End Select
                For i As Integer = 0 To tCtrlMain4bChoco_chklbxChocos.Items.Count - 1
                    tCtrlMain4bChoco_chklbxChocos.SetItemChecked(i, False)
                Next i
            Case 0
                Select Case LbLngs.Text
                    Case "FR" : tCtrlMain4bChoco_btnChocoSelectAll.Text = "Déselectionner tout"
                    Case Else : tCtrlMain4bChoco_btnChocoSelectAll.Text = "Deselect All"
                End Select
                For i As Integer = 0 To tCtrlMain4bChoco_chklbxChocos.Items.Count - 1
                    tCtrlMain4bChoco_chklbxChocos.SetItemChecked(i, True)
                Next i
        End Select
    End Sub

    ''' <summary>
    ''' Selecting any entry, including through the search button, also ticks
    ''' tCtrlMain4bChocolatey_chkEnableChoco. Clearing the selection leaves that box as it is.
    ''' </summary>
    Private Sub tCtrlMain4bChoco_chklbxChoco_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_chklbxChocos.SelectedIndexChanged
        If tCtrlMain4bChoco_chklbxChocos.SelectedItem IsNot Nothing Then
            tCtrlMain4bChocolatey_chkEnableChoco.Checked = True
            tCtrlMain4bChoco_btnChocoRemove.Enabled = True
        Else
            tCtrlMain4bChoco_btnChocoRemove.Enabled = False
        End If
    End Sub

    Private Sub tCtrlMain4bChoco_btnChocoRemove_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnChocoRemove.Click
        Dim chocoListCopy As New List(Of String)(chocoList)
        For Each item As String In chocoListCopy
            ' Same one-file-per-click rule as the hosts delete, since the selection clears after
            ' the first match.
            If tCtrlMain4bChoco_chklbxChocos.SelectedItem IsNot Nothing AndAlso item = chocoList(tCtrlMain4bChoco_chklbxChocos.SelectedIndex) Then
                Dim choco As String = Directory.GetParent(item).ToString
                If Directory.Exists(choco) Then
                    File.Delete(item)
                    chocoList.Remove(item)
                    tCtrlMain4bChoco_chklbxChocos.Items.Remove(tCtrlMain4bChoco_chklbxChocos.SelectedItem)
                End If
            End If
        Next
        If tCtrlMain4bChoco_chklbxChocos.Items.Count > 0 Then
            tCtrlMain4bChoco_btnChocoSelectAll.Enabled = True
            tCtrlMain4bChoco_btnChocosExplore.Enabled = True
        Else
            tCtrlMain4bChoco_btnChocoSelectAll.Enabled = False
        End If
    End Sub

    Private Sub tCtrlMain4bChoco_btnChocosExplore_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnChocosExplore.Click
        Process.Start(portablePath & "\Chocolatey")
    End Sub

    Private Sub tCtrlMain4bChoco_btnPB_ChocoLinkWeb_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Click
        Process.Start("https://chocolatey.org/packages")
    End Sub

#End Region

    Private Sub tCtrlMain4bChoco_btnHelp_Click(sender As Object, e As EventArgs) Handles tCtrlMain4bChoco_btnHelp.Click
        mForm4bChoco.Show()
    End Sub
    'Modules Mikit
#Region "Main5Module"

    Private Sub tCtrlMain5Module_btnSearch_Click(sender As Object, e As EventArgs) Handles tCtrlMain5Module_btnSearch.Click
        Dim intI As Integer = tCtrlMain5Modules_chklbxModules.Items.Count - 1
        Dim strS As String
        For intR As Integer = 0 To intI
            strS = tCtrlMain5Modules_chklbxModules.Items(intR)
            ' Same rule as the Chocolatey search: empty text matches every name, and the last
            ' match stays selected.
            If InStr(strS.ToLower, tCtrlMain5Module_tbxSearch.Text.ToLower) <> 0 Then
                tCtrlMain5Modules_chklbxModules.SelectedItem = strS
            End If
        Next
    End Sub

    Private Sub tCtrlMain5Modules_btnMikitDownload_Click(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitDownload.Click
        Process.Start("http://www.iumkit.net/portail/deployment-ium-kit/telechargement-ium/modules/")
    End Sub

    Private Sub tCtrlMain5Modules_btnMikitAdd_Click(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitAdd.Click
        ' The controls stay hidden until bgwMikit_RunWorkerCompleted, so Add cannot be clicked
        ' again while the worker is busy. RunWorkerAsync would throw in that case.
        If mFormTheme_ofdMikit.ShowDialog = DialogResult.OK Then
            tCtrlMain.Visible = False
            mFormTheme_btnInstall.Visible = False
            mFormTheme_MenuStrip.Visible = False
            mFormTheme_btnNext.Visible = False
            bgwMikit.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Each archive goes into its own folder named after it, e.g.
    ''' D:\dl\Foo.7z extracts to composants\Modules\Foo. An existing folder of that name is deleted
    ''' first so that files dropped from a newer archive do not linger.
    ''' </summary>
    Private Sub bgwMikit_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwMikit.DoWork
        ' Decompression des modules in '\composants\Modules'
        Dim sfiles() As String = mFormTheme_ofdMikit.FileNames
        For Each smikit As String In sfiles
            If Directory.Exists(Application.StartupPath & "\composants\Modules\" & Path.GetFileNameWithoutExtension(smikit)) Then
                Directory.Delete(Application.StartupPath & "\composants\Modules\" & Path.GetFileNameWithoutExtension(smikit), True)
            End If
            Dim installingitemMikit As String = String.Format("{0} (\composants\Modules)...", Path.GetFileNameWithoutExtension(smikit))
            Invoke(Sub() mFormTheme_ToolStripStatusLabel.Text = vbNewLine & installingitemMikit)
            'Call de 7-zip pour installer le item
            Shell(Application.StartupPath & "\composants\bin\7z.exe x -y " & """" & smikit & """" & " -o" & """" & Application.StartupPath & "\composants\Modules\" & Path.GetFileNameWithoutExtension(smikit) & """", AppWinStyle.Hide, True)
        Next
    End Sub

    ''' <summary>
    ''' This runs on the UI thread after DoWork ends, even when DoWork threw, so the hidden controls
    ''' always come back. The list is read from portablePath\Modules. That matches the extraction
    ''' target only when portablePath is Application.StartupPath\composants. Modules are listed by
    ''' their .cmd files, not by archive name.
    ''' </summary>
    Private Sub bgwMikit_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwMikit.RunWorkerCompleted
        tCtrlMain.Visible = True
        mFormTheme_btnInstall.Visible = True
        mFormTheme_MenuStrip.Visible = True
        mFormTheme_btnNext.Visible = True
        mFormTheme_ToolStripStatusLabel.Text = " "

        'Update de la liste des modules
        mikitList.Clear()
        tCtrlMain5Modules_chklbxModules.Items.Clear()
        Dim files As String() = Directory.GetFiles(portablePath & "\Modules", "*.cmd", SearchOption.AllDirectories)
        For Each file As String In files
            mikitList.Add(file)
            tCtrlMain5Modules_chklbxModules.Items.Add(Path.GetFileNameWithoutExtension(file))
        Next
        If tCtrlMain5Modules_chklbxModules.Items.Count > 0 Then
            tCtrlMain5Modules_btnMikitSelectAll.Enabled = True
            tCtrlMain5Modules_btnMikitRemoveAll.Enabled = True
            tCtrlMain5Modules_lblModules.ForeColor = Color.FromArgb(192, 255, 192)
            Select Case LbLngs.Text
                Case "FR" : tCtrlMain5Modules_lblModules.Text = "Liste des modules prêts à être installés"
                Case Else : tCtrlMain5Modules_lblModules.Text = "List of ready-to-install modules"
            End Select
        End If
    End Sub

    Private Sub tCtrlMain5Modules_btnMikitSelectAll_Click(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitSelectAll.Click
        ' Same toggle as the Chocolatey list: if all are ticked, untick all. The caption names
        ' what the next click will do.
        Select Case If(tCtrlMain5Modules_chklbxModules.CheckedItems.Count = tCtrlMain5Modules_chklbxModules.Items.Count, 1, 0)
            Case 1
                Select Case LbLngs.Text
                    Case "FR" : tCtrlMain5Modules_btnMikitSelectAll.Text = "Sélectionner tout"
                    Case Else : tCtrlMain5Modules_btnMikitSelectAll.Text = "Select All"
                End Select
                For i As Integer = 0 To tCtrlMain5Modules_chklbxModules.Items.Count - 1
                    tCtrlMain5Modules_chklbxModules.SetItemChecked(i, False)
                Next i
            Case 0
                Select Case LbLngs.Text
                    Case "FR" : tCtrlMain5Modules_btnMikitSelectAll.Text = "Déselectionner tout"
                    Case Else : tCtrlMain5Modules_btnMikitSelectAll.Text = "Deselect All"
                End Select
                For i As Integer = 0 To tCtrlMain5Modules_chklbxModules.Items.Count - 1
                    tCtrlMain5Modules_chklbxModules.SetItemChecked(i, True)
                Next i
        End Select
    End Sub

    ''' <summary>
    ''' Unlike the Chocolatey list, selecting a module does not tick any enable box.
    ''' </summary>
    Private Sub tCtrlMain5Modules_chklbxModules_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_chklbxModules.SelectedIndexChanged
        If tCtrlMain5Modules_chklbxModules.SelectedItem IsNot Nothing Then
            tCtrlMain5Modules_btnMikitRemove.Enabled = True
        Else
            tCtrlMain5Modules_btnMikitRemove.Enabled = False
        End If
    End Sub

#End Region

End Class
