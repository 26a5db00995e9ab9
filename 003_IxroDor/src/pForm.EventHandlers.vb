' Event handlers for a form that lists and upgrades installed applications through choco or winget
' and manages a checked list of packages in CkSelect. Tab entry, radio changes and Refresh call
' ChocoWingetListApps, and the command output that lands in ConsoleChocoWinget is trimmed and
' scanned for the outdated-count line. The install button starts an upgrade-all command on a
' background task, sets Wait and disables TabControl. TimerInstallApps then polls CheckIfRunning.
' Wait blocks closing the form, and a disabled TabControl suspends count parsing, so both flags
' shape how the form behaves while an upgrade runs.
Imports System.ComponentModel
Imports System.Threading
Imports System.Environment
Imports System.Diagnostics

Partial Public Class pForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refuses to close the form while Wait is True, so the window cannot be closed during an
    ''' upgrade.
    ''' </summary>
    Sub pForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Wait = False Then
        Else
            e.Cancel = True
        End If
    End Sub
    Private Sub Tab2_Enter(sender As Object, e As EventArgs) Handles Tab2.Enter
        Call ChocoWingetListApps()
    End Sub

    Private Sub RdChoco_CheckedChanged(sender As Object, e As EventArgs) Handles RdChoco.CheckedChanged
        Call ChocoWingetListApps()
    End Sub

    Private Sub RdWinget_CheckedChanged(sender As Object, e As EventArgs) Handles RdWinget.CheckedChanged
        Call ChocoWingetListApps()
    End Sub

    Private Sub BtnInstallApps_Click(sender As Object, e As EventArgs) Handles BtnInstallApps.Click
        ConsoleChocoWinget.Visible = True

        ' choco takes priority: if neither radio button is checked, nothing happens apart from
        ' showing the console.
        If RdChoco.Checked = True Then
            'Cache la barre de progression
            Shell("cmd.exe /C choco feature disable -n=showDownloadProgress", vbHide, True)
            'Choco
            LbStatut.Visible = True
            ' The Shell call above passes True for wait, so the progress setting is changed before
            ' the upgrade begins.
            LbStatut.Text = "Chocolatey: " & LabelSiumInstallApps

            BtnInstallApps.Visible = False
            ' Besides locking the tabs, this stops ConsoleChocoWinget_TextChanged from parsing
            ' outdated counts out of the upgrade output while it runs.
            TabControl.Enabled = False
            Wait = True
            Threading.Thread.Sleep(2400)
            ' The console is cleared before the task starts, so the TextChanged trimming and
            ' parsing see only the new command's output.
            ConsoleChocoWinget.Text = ""
            ' The upgrade runs off the UI thread so the form stays responsive, and the timer
            ' started next polls for the process to finish.
            Task.Run(Sub()
                         CMDAutomate("choco upgrade all -y")
                     End Sub)

            TimerInstallApps.Start()
            ConsoleChocoWinget.Visible = True

        ElseIf RdWinget.Checked = True Then
            'WinGet
            LbStatut.Visible = True
            LbStatut.Text = "WinGet: " & LabelSiumInstallApps

            BtnInstallApps.Visible = False
            TabControl.Enabled = False
            Wait = True
            Threading.Thread.Sleep(2300)
            ConsoleChocoWinget.Text = ""
            Task.Run(Sub()
                         CMDAutomate("winget upgrade --all --silent")
                     End Sub)
            TimerInstallApps.Start()
            ConsoleChocoWinget.Visible = True

        End If
    End Sub

    Private Sub CkSelect_SelectedValueChanged(sender As Object, e As EventArgs) Handles CkSelect.SelectedValueChanged
        ' Clears the highlight while the status label is hidden, so no item can be selected before
        ' a status is shown.
        If LbStatut.Visible = False Then
            CkSelect.SelectedIndex = -1
        End If
    End Sub

    Private Sub InfoBox_Click(sender As Object, e As EventArgs) Handles InfoBox.Click
        ' Opens the info page with the default handler, but only when the agent update entry is
        ' checked in CkSelect.
        If CkSelect.CheckedItems.Contains("Agent Softs'Ium Update " & SiumAgentVers) Then
            'Flat Info Box OnClick
            System.Diagnostics.Process.Start("https://www.vendor-portal.example/portail/agent-update/")
        End If

    End Sub

    Sub BtnSettings_Click(sender As Object, e As EventArgs) Handles BtnSettings.Click
        helpForm.ShowDialog()

    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click

        LbStatut.Text = "..."
        ' On the first tab the list is reloaded and then the select-all toggle is run, so the
        ' final check state follows BtnSelectAll_Click's rules for the reloaded items.
        If TabControl.SelectedIndex = 0 Then
            LoadXmlSelreLia()

            Threading.Thread.Sleep(1100)
            BtnSelectAll.PerformClick()
        End If
        'TabItem2
        If TabControl.SelectedTab Is Tab2 Then
            ChocoWingetListApps()
        End If
        LbStatut.Text = "OK"

    End Sub

    Private Sub BtnSelectAll_Click(sender As Object, e As EventArgs) Handles BtnSelectAll.Click
        ' Acts as a toggle: all checked leads to uncheck all, and none checked leads to check all.
        ' With 3 of 5 checked, neither branch runs and nothing changes.
        If CkSelect.CheckedItems.Count = CkSelect.Items.Count Then

            ' The caption language follows LbLngs: only "FR" gets French text, and any other value
            ' falls back to English.
            Select Case LbLngs.Text
                Case "FR"
                    CkSelect.Text = "Sélectionner tout"
                Case Else
                    CkSelect.Text = "Select All"
            End Select

            Dim i As Integer
            For i = 0 To CkSelect.Items.Count - 1
                CkSelect.SetItemChecked(i, False) 'unCheck the items.
            Next

        ElseIf CkSelect.CheckedItems.Count = 0 Then

            Select Case LbLngs.Text
                Case "FR"
                    CkSelect.Text = "Déselectionner tout"
                Case Else
                    CkSelect.Text = "Deselect All"
            End Select

            Dim i As Integer
            For i = 0 To CkSelect.Items.Count - 1
                CkSelect.SetItemChecked(i, True) 'check the items.
            Next

        End If


    End Sub

    Private Sub TBErrors_DoubleClick(sender As Object, e As EventArgs) Handles TBErrors.DoubleClick

        TBErrors.Visible = False

    End Sub

    Private Sub LbStatut_Click(sender As Object, e As EventArgs) Handles LbStatut.Click

        ' The error box opens only when there is error text to show; double-clicking the box hides
        ' it again.
        If TBErrors.Text = "" Then
            Exit Sub
        Else
            TBErrors.Visible = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' System.Version compares each component numerically, so 10.0.19045.0 ranks below
        ' 10.0.22000.0, which a string comparison would not guarantee.
        If New Version(loadSettings.osVersionOS) >= New Version("10.0.22000.0") Then

            MsgBox("11")

        Else
            Exit Sub

        End If

    End Sub

    Private Sub CkSelect_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CkSelect.SelectedIndexChanged
        ' Runs on every selection change, so these two entries are re-checked each time and cannot
        ' be left unchecked.
        If CkSelect.Items.Contains("7-Zip Console") Then
            CkSelect.SetItemChecked(CkSelect.Items.IndexOf("7-Zip Console"), True)
        End If

        If CkSelect.Items.Contains("Agent Softs'Ium Update " & SiumAgentVers) Then
            CkSelect.SetItemChecked(CkSelect.Items.IndexOf("Agent Softs'Ium Update " & SiumAgentVers), True)
        End If

    End Sub

    Private Sub ConsoleChocoWinget_TextChanged(sender As Object, e As EventArgs) Handles ConsoleChocoWinget.TextChanged
        ' InStr is 1-based. For "abc(1/5) x", pos is 4, and Mid from 4 keeps "(1/5) x", dropping
        ' everything printed before the first progress counter.
        Dim pos As Integer = InStr(ConsoleChocoWinget.Text, "(1/")
        If pos > 0 Then
            ConsoleChocoWinget.Text = Mid(ConsoleChocoWinget.Text, pos + 0)
        End If

        ' Strips backspace-dash-backspace sequences, which would otherwise clutter the box with
        ' spinner characters.
        ConsoleChocoWinget.Text = ConsoleChocoWinget.Text.Replace(Chr(8) & "-" & Chr(8), "")

        Dim i As Integer
        Dim j As Integer
        If TabControl.Enabled = True Then
            If RdChoco.Checked = True Then
                For i = 0 To ConsoleChocoWinget.Lines.Count - 1
                    If ConsoleChocoWinget.Lines(i).Contains("are outdated.") = True Then
                        LbChocoWingetNbr.Text = ConsoleChocoWinget.Lines(i)
                        ConsoleChocoWinget.Visible = False
                    End If
                Next
            Else
                ' When choco is not checked, winget is forced on. If it was off, its
                ' CheckedChanged handler fires and lists the apps again.
                RdWinget.Checked = True
                For j = 0 To ConsoleChocoWinget.Lines.Count - 1
                    ' Matches both the English and the French wording of the winget summary line.
                    ' The last matching line wins, and finding one hides the console.
                    If ConsoleChocoWinget.Lines(j).Contains("upgrades available") = True Or ConsoleChocoWinget.Lines(j).Contains("à niveau") = True Then
                        LbChocoWingetNbr.Text = ConsoleChocoWinget.Lines(j)
                        ConsoleChocoWinget.Visible = False
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub TimerInstallApps_Tick(sender As Object, e As EventArgs) Handles TimerInstallApps.Tick
        If RdChoco.Checked = True Then
            ' The process name checked follows the radio button that is checked on each tick.
            CheckIfRunning("choco")

        ElseIf RdWinget.Checked = True Then
            CheckIfRunning("winget")

        End If

    End Sub

    Private Sub BtnDetails_Click(sender As Object, e As EventArgs) Handles BtnDetails.Click
        ' Toggles the console: each click shows a hidden console or hides a visible one, and Exit
        ' Sub keeps both branches from running on one click.
        If Not ConsoleChocoWinget.Visible = True Then
            ConsoleChocoWinget.Visible = True
            Exit Sub
        End If
        If ConsoleChocoWinget.Visible = True Then
            ConsoleChocoWinget.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub BCWLoadXML_DoWork(sender As Object, e As DoWorkEventArgs) Handles BCWLoadXML.DoWork
        ' The load runs on the UI thread through BeginInvoke, since it works with form controls,
        ' so the worker thread only queues it.
        Me.BeginInvoke(New MethodInvoker(AddressOf LoadXmlSelreLia))
    End Sub

    Private Sub BtnAddOptPckSium_Click(sender As Object, e As EventArgs) Handles BtnAddOptPckSium.Click
        ' The test uses the highlighted index, not the check state, so checked items with no
        ' current highlight still produce the message.
        If CkSelectOptional.SelectedIndex < 0 Then
            MsgBox("No selection!")
        Else
            For Each sPck As String In CkSelectOptional.CheckedItems
                CkSelect.Items.Add(sPck)
            Next
            InfoBox.Visible = True
            InfoBox.Text = LabelInfoboxSiumPlus
        End If
        'Select All
        Dim i As Integer
        ' Every item in CkSelect is checked whether or not anything was added, before the
        ' available-update count is recomputed.
        For i = 0 To CkSelect.Items.Count - 1
            CkSelect.SetItemChecked(i, True) 'check the items.
        Next

        ComptItemsMajDispo()
        ' Removes from the optional list each package now present in CkSelect, so a package cannot
        ' be added twice. The loop iterates CkSelect and edits the other list.
        For Each item As String In CkSelect.Items
            If CkSelect.Items.Contains(item) And CkSelectOptional.Items.Contains(item) = True Then
                CkSelectOptional.Items.Remove(item)
            End If
        Next

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose, and the Finally block ensures
            ' the base form is disposed even if that throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
