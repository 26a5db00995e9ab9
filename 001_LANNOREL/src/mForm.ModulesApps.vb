Imports System
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports Microsoft.Win32
Imports System.Xml
#Disable Warning BC42105 ' Function ne retourne pas de valeur sur tous les chemins de code


Partial Public Class mForm
    Inherits System.Windows.Forms.Form

#Region "Tab Modules"
#Region "Remove"
    ':: 1| -> Supprimer un Mikit
    Private Sub tCtrlMain5Modules_btnMikitRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain5Modules_btnMikitRemove.Click
        ' Works on a copy of mikitList so that removing an entry inside the loop does not change
        ' the collection being enumerated. mikitList and the list box items are filled in the same
        ' order by the refresh handler, so the selected index in the box points at the matching
        ' path in mikitList.
        Dim lst As New List(Of String)(mikitList)
        Dim folder As String

        For Each mikit As String In lst
            If tCtrlMain5Modules_chklbxModules.SelectedItem IsNot Nothing Then
                If mikit = mikitList(tCtrlMain5Modules_chklbxModules.SelectedIndex) Then
                    ' A module is the .cmd file's parent folder. The whole folder is deleted
                    ' recursively, and both the path and the visible item are dropped only if that
                    ' folder still exists, which keeps the two lists aligned.
                    folder = Directory.GetParent(mikit).ToString
                    If Directory.Exists(folder) Then
                        Directory.Delete(folder, True)
                        mikitList.Remove(mikit)
                        tCtrlMain5Modules_chklbxModules.Items.Remove(tCtrlMain5Modules_chklbxModules.SelectedItem)
                    End If
                End If
            End If
        Next

        ' Re-evaluates the bulk buttons after the removal. When the box becomes empty, the label
        ' is greyed and shows the "no module" text, in French only when LbLngs holds "FR".
        If tCtrlMain5Modules_chklbxModules.Items.Count > 0 Then
            tCtrlMain5Modules_btnMikitSelectAll.Enabled = True
            tCtrlMain5Modules_btnMikitRemoveAll.Enabled = True
        Else
            tCtrlMain5Modules_btnMikitSelectAll.Enabled = False
            tCtrlMain5Modules_btnMikitRemoveAll.Enabled = False
            tCtrlMain5Modules_lblModules.ForeColor = Color.Gainsboro
            Select Case LbLngs.Text
                Case "FR"
                    tCtrlMain5Modules_lblModules.Text = "Aucun module n'est présent dans Deployment SelreLia"
                Case Else
                    tCtrlMain5Modules_lblModules.Text = "No module is present in Deployement SelreLia"
            End Select
        End If
    End Sub

    ':: 2| -> Supprimer tout les Mikits
    Private Sub tCtrlMain5Modules_btnMikitRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain5Modules_btnMikitRemoveAll.Click
        Dim folder As String

        ' Deletes only the folders of paths whose file name without extension is still listed in
        ' the box. The clears that follow then empty both lists whether or not every deletion
        ' happened.
        For Each mikit As String In mikitList
            If tCtrlMain5Modules_chklbxModules.Items.Contains(Path.GetFileNameWithoutExtension(mikit)) Then
                folder = Directory.GetParent(mikit).ToString
                If Directory.Exists(folder) Then
                    Directory.Delete(folder, True)
                End If
            End If
        Next

        mikitList.Clear()
        tCtrlMain5Modules_chklbxModules.Items.Clear()
        ' Unlike the single-removal handler, this also disables the single Remove button, since
        ' nothing is left to select.
        tCtrlMain5Modules_btnMikitSelectAll.Enabled = False
        tCtrlMain5Modules_btnMikitRemoveAll.Enabled = False
        tCtrlMain5Modules_btnMikitRemove.Enabled = False
        tCtrlMain5Modules_lblModules.ForeColor = Color.Gainsboro

        Select Case LbLngs.Text
            Case "FR"
                tCtrlMain5Modules_lblModules.Text = "Aucun module n'est présent dans Deployment SelreLia"
            Case Else
                tCtrlMain5Modules_lblModules.Text = "No module is present in Deployement SelreLia"
        End Select

    End Sub
#End Region
#Region "Add/Refresh buttons"
    ':: X| -> Bouton Explorer
    Private Sub tCtrlMain5Modules_btnMikitExplore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain5Modules_btnMikitExplore.Click
        ' Handing a folder path to Process.Start lets the shell open it in its default file
        ' browser.
        Process.Start(portablePath & "\Modules")
    End Sub

    ':: X| -> Bouton Refresh
    Private Sub tCtrlMain5Modules_btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain5Modules_btnRefresh.Click
        ' Rebuilds both lists from scratch so they stay index-for-index in step. A path at
        ' position i in mikitList always matches the item at position i in the box.
        mikitList.Clear()
        tCtrlMain5Modules_chklbxModules.Items.Clear()

        ' Scans every subfolder for .cmd files, and each one found counts as one module. For
        ' example, Modules\A\a.cmd and Modules\B\b.cmd give the items "a" and "b".
        Dim mikitScan = IO.Directory.GetFiles(portablePath & "\Modules", "*.cmd", SearchOption.AllDirectories)
        For Each mikit In mikitScan
            mikitList.Add(mikit)
            tCtrlMain5Modules_chklbxModules.Items.Add(Path.GetFileNameWithoutExtension(mikit))
        Next

        ' When the scan finds nothing, the buttons and label keep whatever state they had before
        ' the refresh.
        If tCtrlMain5Modules_chklbxModules.Items.Count > 0 Then
            tCtrlMain5Modules_btnMikitSelectAll.Enabled = True
            tCtrlMain5Modules_btnMikitRemoveAll.Enabled = True
            tCtrlMain5Modules_lblModules.ForeColor = Color.FromArgb(192, 255, 192)

            Select Case LbLngs.Text
                Case "FR"
                    tCtrlMain5Modules_lblModules.Text = "Liste des modules prêts à être installés"
                Case Else
                    tCtrlMain5Modules_lblModules.Text = "List of ready-to-install modules"
            End Select
        End If
    End Sub
#End Region
#End Region

#Region "Tab Windows"
#Region "Win 8 - Win 8.1"
    Private Sub tCtrlMain6Win8_btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain6Win8_btnSelectAll.Click
        ' Passes the Windows 8 tab and the wanted checked state to checkAll; the Deselect button
        ' below passes False instead.
        checkAll(tCtrlMain6Win8, True)
    End Sub
    Private Sub tCtrlMain6Win8_btnDeselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain6Win8_btnDeselectAll.Click
        checkAll(tCtrlMain6Win8, False)
    End Sub
#End Region
#Region "Win 10"
    Private Sub tCtrlMain6W10_btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain8W10_btnSearch.Click
        ' InStr returns the 1-based position or 0, and any nonzero result counts as a match. Each
        ' match overwrites the selection, so the last matching item stays selected. An empty
        ' search text matches every item.
        For x As Integer = 0 To tCtrlMain8W10Apps_chklbxMAW10.Items.Count - 1
            Dim items As String = tCtrlMain8W10Apps_chklbxMAW10.Items(x)
            If InStr(items.ToLower, tCtrlMain8W10_tbxSearch.Text.ToLower) Then
                tCtrlMain8W10Apps_chklbxMAW10.SelectedItem = items
            End If
        Next
    End Sub

    'Windows.10 Web Experience for Windows 10 LTSB
    Private Sub tCtrlMain8W10Apps_chklbxMAW10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim AppWebExp As String = "MicrosoftWindows.Client.WebExperience"
        For indexTableauAppItems As Integer = 0 To tCtrlMain8W10Apps_chklbxMAW10.Items.Count - 1
            If tCtrlMain8W10Apps_chklbxMAW10.Items.Item(indexTableauAppItems).ToString.Contains(AppWebExp) Then
                ' Removing an item shifts the later indices down and makes the precomputed upper
                ' bound too large, so the loop must stop right after the first removal.
                tCtrlMain8W10Apps_chklbxMAW10.Items.RemoveAt(indexTableauAppItems)
                LbInfoApps.ForeColor = Color.Pink
                Exit For
            End If
        Next
    End Sub

    Private Sub AddAppsWebExp_Click(sender As Object, e As EventArgs) Handles tCtrlMain8W10Apps_AddWebExp.Click
        ' Puts the entry back at the end of the list and hides the button so it cannot be added
        ' twice.
        tCtrlMain8W10Apps_chklbxMAW10.Items.Add("MicrosoftWindows.Client.WebExperience")
        tCtrlMain8W10Apps_AddWebExp.Visible = False
    End Sub
#End Region
#End Region

#Region "Windows 10 - Select All"
    Private Sub tCtrlMain8_btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlMain8_btnSelectAll.Click
        ' Acts as a toggle. If every item is already checked, it unchecks all and relabels the
        ' button "Select All"; otherwise it checks all and relabels it "Deselect All". An empty
        ' list counts as 0 = 0 and takes the first branch.
        Select Case tCtrlMain8W10Apps_chklbxMAW10.CheckedItems.Count = tCtrlMain8W10Apps_chklbxMAW10.Items.Count
            Case True
                Select Case LbLngs.Text
                    Case "FR"
                        tCtrlMain8_btnSelectAll.Text = "Sélectionner tout"
                    Case Else
                        tCtrlMain8_btnSelectAll.Text = "Select All"
                End Select
                For x As Integer = 0 To tCtrlMain8W10Apps_chklbxMAW10.Items.Count - 1
                    tCtrlMain8W10Apps_chklbxMAW10.SetItemChecked(x, False)
                Next
            Case False
                Select Case LbLngs.Text
                    Case "FR"
                        tCtrlMain8_btnSelectAll.Text = "Déselectionner tout"
                    Case Else
                        tCtrlMain8_btnSelectAll.Text = "Deselect All"
                End Select
                For x As Integer = 0 To tCtrlMain8W10Apps_chklbxMAW10.Items.Count - 1
                    tCtrlMain8W10Apps_chklbxMAW10.SetItemChecked(x, True)
                Next
        End Select
    End Sub
#End Region

#Region "Tab Settings"
#Region "Tab about"
    Private Sub tCtrlSettings1About_lnkGitHub_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles tCtrlSettings1About_lnkGitHub.LinkClicked
        ' Each about link is opened by the shell, which uses the default browser for a web
        ' address.
        Process.Start("https://github.com/example/deployment-tool")
    End Sub
    Private Sub tCtrlSettings1About_lnkSiteInternet_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles tCtrlSettings1About_lnkSiteInternet.LinkClicked
        Process.Start("http://www.deployment.example/")
    End Sub
    Private Sub tCtrlSettings1About_lnkDonate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles tCtrlSettings1About_lnkDonate.LinkClicked
        Process.Start("http://www.deployment.example/portal/donate.html")
    End Sub
#End Region
#Region "Tab Update"
    'Conversion du poids des fichiers
    Private Function ConvertLen(ByRef fileLen As Long) As String
        Dim fileSize As String = Nothing
        ' The tests run in sequence, and each later true test overwrites the earlier text. For
        ' example, 1536 bytes gives Math.Round(1.5) = 2, so "2 Ko". Exactly 1048576 bytes fails
        ' the strict > test and stays "1024 Ko". Math.Round rounds halves to even, so 2560 bytes
        ' gives "2 Ko".
        If fileLen < 1024 Then fileSize = fileLen & " octets"
        If fileLen >= 1024 Then fileSize = CStr(Math.Round(fileLen / 1024)) & " Ko"
        If fileLen > 1048576 Then fileSize = CStr(Math.Round(fileLen / 1024 ^ 2, 1)) & " Mo"
        If fileLen > 1073741824 Then fileSize = CStr(Math.Round(fileLen / 1024 ^ 3, 1)) & " Go"
        Return fileSize
    End Function

    'Téléchargement de la mise à jour
    Private Sub webClientDownloadProgressChanged(sender As Object, e As Net.DownloadProgressChangedEventArgs)
        ' Called by the WebClient for each progress report of the download started by the update
        ' link, and it depends on _startTime having been set just before that start.
        Dim fileLen As Long = e.TotalBytesToReceive
        Dim filePart As Long = e.BytesReceived
        Dim progressPercentage As Integer = e.ProgressPercentage

        Try
            'Progression Bar
            tCtrlSettings2Update_pgbUpdate.Value = progressPercentage

            ' Ticks are 100 ns units, so 10,000,000 ticks make one second and the result is bytes
            ' per second. For example, 2,000,000 bytes after 20,000,000 ticks gives 1,000,000 B/s.
            ' Storing the result in a Long rounds it to a whole number.
            Dim progSpeed As Long = filePart * 10000000 / (DateTime.Now.Ticks - _startTime)
            ' A zero speed would make the remaining-time division below meaningless, so this
            ' report is skipped after only the progress bar has been updated.
            If progSpeed = 0 Then
                Exit Sub
            End If

            Dim unit = DateInterval.Second
            ' Remaining bytes divided by bytes per second gives seconds. For example, with
            ' 8,000,000 bytes left at 1,000,000 B/s, that is 8 seconds.
            Dim secondsLeft = Math.Round((fileLen - filePart) / progSpeed)
            Dim baseDate As DateTime

            ' baseDate keeps its default value, so adding the seconds to it yields a DateTime
            ' whose time part is the remaining duration. The label's Tag supplies the prefix text
            ' in front of it.
            tCtrlSettings2Update_lblTime.Text = CStr(tCtrlSettings2Update_lblTime.Tag) & DateAdd(unit, secondsLeft, baseDate)
            ' The progression label Tag supplies the separator text placed between the received
            ' size and the total size.
            tCtrlSettings2Update_lblProgression.Text = ConvertLen(filePart) & CStr(tCtrlSettings2Update_lblProgression.Tag) & ConvertLen(fileLen) & " (" & ConvertLen(progSpeed) & "/s)"

        Catch e1 As OverflowException
            MsgBox(e1.Message)
        Catch ex As Exception
            MsgBox("(Error code: IK-002) Fatal error: " & ex.Message)
        End Try
    End Sub

    'Quand le téléchargement est terminé
    Private Sub webClientDownloadFileCompleted(sender As Object, e As ComponentModel.AsyncCompletedEventArgs)
        ' Detaches both handlers so that a later click on the update link, which attaches them
        ' again, does not fire each handler twice.
        RemoveHandler _webClient.DownloadProgressChanged, AddressOf webClientDownloadProgressChanged
        RemoveHandler _webClient.DownloadFileCompleted, AddressOf webClientDownloadFileCompleted
        mFormTheme_btnOptions.Visible = True
        tCtrlSettings.HideTabItems = False
        tCtrlSettings2Update_lnkGetUpdate.Enabled = True
        ' On failure the partly written file is deleted and the UI controls are restored so the
        ' user can retry. On success the form closes and the downloaded file is launched.
        If e.Error IsNot Nothing Then
            ryoSoft_Components.ryoSoftMessageBox.ShowMessage(mFormTheme, "Une erreur est survenue pendant le téléchargement ! (Error code: IK-001)" & vbCrLf & "Veuillez réessayer ultérieurement.", "Avertissement", ryoSoft_Components.ryoSoftMessageBox.Buttons.OKOnly)
            tCtrlSettings2Update_pnlUpdate.Visible = False
            If File.Exists(_updatePath) Then File.Delete(_updatePath)
        Else
            Me.Close()
            Process.Start(_updatePath)
        End If
    End Sub

    Private Sub tCtrlSettings2Update_lnkGetUpdate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles tCtrlSettings2Update_lnkGetUpdate.LinkClicked
        ' Hides the options button, the tab headers and the warning panels while the download
        ' runs. The link is also disabled, because a WebClient refuses a second asynchronous
        ' operation while one is in progress.
        mFormTheme_btnOptions.Visible = False
        mFormTheme_btnWarnOK.Visible = False
        tCtrlSettings.HideTabItems = True
        tCtrlSettings3Warnings_Pn_Restore.Visible = False
        tCtrlSettings3Warnings_Pn_NetworkC.Visible = False
        tCtrlSettings3Warnings_Pn_Mikit.Visible = False

        tCtrlSettings2Update_lnkGetUpdate.Enabled = False
        tCtrlSettings2Update_pnlUpdate.Visible = True
        ' Records the start time before the download begins; the progress handler measures its
        ' speed from this value.
        _startTime = DateTime.Now.Ticks
        AddHandler _webClient.DownloadProgressChanged, AddressOf webClientDownloadProgressChanged
        AddHandler _webClient.DownloadFileCompleted, AddressOf webClientDownloadFileCompleted
        _webClient.DownloadFileAsync(New Uri("https://www.deployment.example/updates/LANNOREL/update64.exe"), _updatePath)
    End Sub
#End Region
    'Changement de langue
    Private Sub tCtrlSettings4ExpertMode_cbxLang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlSettings4Settings_cbxLang.SelectedIndexChanged
        ' Only these two entries have an effect. LbLngs becomes "FR" or "EN", and the other
        ' handlers show French text only for "FR", with English for anything else. English strings
        ' are loaded from an XML file under the portable folder.
        Select Case tCtrlSettings4Settings_cbxLang.Text
            Case "Français"
                Language.French()
                tCtrlSettings1About_lblTraduction.Visible = False
                tCtrlSettings1About_lblTraducteur.Visible = False
                LbLngs.Text = "FR"
            Case "English"
                Language.Other(portablePath & "\lang\english.xml")
                tCtrlSettings1About_lblTraduction.Visible = False
                tCtrlSettings1About_lblTraducteur.Visible = False
                LbLngs.Text = "EN"
        End Select
    End Sub
    'Partie DangerZone
    Private Sub tCtrlSettings4Settings_btnHelpSysp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlSettings4Settings_btnHelpSysp.Click
        Process.Start("http://www.deployment.example/portal/deployment-tool/powerusers/capture-sysprep/")
    End Sub
    'ENABLE ADMIN
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlSettings4Settings_btnEnableAdmin.Click
        'Seul bouton qui ne peut être rétabli.
        If tCtrlSettings1About_lblLangageOS.Text.StartsWith("fr") Then
            Call Shell("net user administrateur /active:yes", AppWinStyle.Hide, True)
        Else
            Call Shell("net user administrator /active:yes", AppWinStyle.Hide, True)
        End If
        ExitWindows.Execute(NativeMethods.ExitWindows.LogOff, NativeMethods.ShutdownReason.MajorHardware)
    End Sub
    'DISABLE ADMIN
    Private Sub tCtrlSettings4Settings_btnDisableAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlSettings4Settings_btnDisableAdmin.Click
        ' Uses the same account-name choice as the enable button but does not log off.
        If tCtrlSettings1About_lblLangageOS.Text.StartsWith("fr") Then
            Call Shell("net user administrateur /active:no", AppWinStyle.Hide, True)
        Else
            Call Shell("net user administrator /active:no", AppWinStyle.Hide, True)
        End If
    End Sub
    Private Sub tCtrlSettings4Settings_btnRmLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tCtrlSettings4Settings_btnRmLogs.Click
        ' The subfolder is emptied and removed first, because Directory.Delete without the
        ' recursive flag only removes an empty directory and the parent cannot be deleted while
        ' the subfolder remains.
        If Directory.Exists(logsPath & "\chocolatey") Then
            For Each logFile As String In Directory.GetFiles(logsPath & "\chocolatey")
                System.IO.File.Delete(logFile)
            Next
            Directory.Delete(logsPath & "\chocolatey")
        End If

        If Directory.Exists(logsPath) Then
            For Each logFile As String In Directory.GetFiles(logsPath)
                System.IO.File.Delete(logFile)
            Next
            Directory.Delete(logsPath)
        End If
        ' Disabling the button stops a second click from running against folders that are already
        ' gone.
        tCtrlSettings4Settings_btnRmLogs.Enabled = False
    End Sub
#End Region

#Region "Log - Informations"
    'Informations Update
    Private Sub mFormTheme_btnInfoMaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFormTheme_btnInfoMaj.Click
        mFormChangelog.Show()
    End Sub
#End Region

#Region "Warnings"
    Private Sub mFormTheme_btnNetworkRfrsh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFormTheme_btnNetworkRfrsh.Click
        ' The tab is re-enabled and the network warning panel hidden only when a connection is
        ' found. Otherwise the panel stays visible so the user can retry.
        If loadSettings.IsConnectionAvailable() = True Then
            tCtrlMain4bChoco.Enabled = True
            tCtrlSettings3Warnings_Pn_NetworkC.Visible = False
        Else
            tCtrlMain4bChoco.Enabled = False
        End If
    End Sub
    Private Sub mFormTheme_btnNetworkSett_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFormTheme_btnNetworkSett.Click
        Process.Start("ncpa.cpl")
    End Sub
    Private Sub mFormTheme_btnRestoreSett_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFormTheme_btnRestoreSett.Click
        ' Opens the System Properties control panel on the page picked by its trailing index.
        Shell("RunDll32.exe shell32.dll,Control_RunDLL sysdm.cpl,,4")
    End Sub

    Private Sub mFormTheme_btnWarnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFormTheme_btnWarnOK.Click
        mFormTheme_btnOptions.Text = "☰"
        mFormTheme_MenuStrip.Visible = True

        'Animation de chargement de la section
        While tCtrlSettings.Left < 750
            tCtrlSettings.Left += 30
            Refresh()
        End While
    End Sub
    Private Sub mFormTheme_btnInstall_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mFormTheme_btnInstall.Click
        ' The navigation controls are hidden before the background worker starts so that install
        ' cannot be triggered again. RunWorkerAsync throws if the worker is already busy.
        mFormTheme_pnlNext.Visible = False
        mFormTheme_btnBack.Visible = False
        bgwInstall.RunWorkerAsync()

        mFormTheme_pnlLogInstall.Visible = True
        mFormTheme_pgb.Visible = True
    End Sub

#End Region

End Class
