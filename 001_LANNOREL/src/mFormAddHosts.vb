Imports System.IO

Public Class mFormAddHosts
    ''' <summary>
    ''' Base folder for profiles, beside the executable; hosts profiles are stored in its "hosts"
    ''' subfolder as NAME.host.
    ''' </summary>
    Dim portablePath As String = Application.StartupPath & "\composants"
    ''' <summary>
    ''' Holds the system drive with its colon, e.g. "C:", so the hosts file path is not tied to a
    ''' fixed drive.
    ''' </summary>
    Dim systemDrivePath As String = System.Environment.GetEnvironmentVariable("SystemDrive")

    Public mikitList As New List(Of String)
    Public hostsList As New List(Of String)
    Public firewalllist As New List(Of String)
    Public chocoList As New List(Of String)

    ''' <summary>
    ''' Profile names become file names, so typed names are limited to these characters and no path
    ''' separator can be entered.
    ''' </summary>
    ReadOnly AllowedKeys As String = "." & "abcdefghijklmnopqrstuvwxyz" & "ABCDEFGHIJKLMNOPQRSTUVWXYZ" & "0123456789" & "-_+,"

#Region "Form Behavior"

    'This Sub is doing some action for specific key of the keyboard.
    Private Sub Main4Autre_HF_TxtLblNew_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Main4Autre_HF_TxtLblNew.KeyPress, Main4Autre_HF_TxtLblRename.KeyPress
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.Enter) ' When the key is equal to the 'Enter' key.
                Return ' Doesn't do an action.

            Case Convert.ToChar(Keys.Back) ' When the key is equal to the 'Backspace' key.
                e.Handled = False ' Do an action.

            ' KeyPress reports Ctrl+V as character 22; the key is marked handled when any
            ' clipboard character is outside AllowedKeys.
            Case Convert.ToChar(22) ' When the key are equal to the 'Control' + 'V' keys.
                e.Handled = Not Clipboard.GetText.All(Function(c) AllowedKeys.Contains(c)) ' Do an action.

            Case Else ' When the pressed key isn't one of those cases.
                e.Handled = Not AllowedKeys.Contains(e.KeyChar)
        End Select
    End Sub
    Private Sub Main4Autre_FW_TxtLblRename_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Main4Autre_FW_TxtLblRename.KeyPress
        Select Case e.KeyChar
            Case Convert.ToChar(Keys.Enter) ' When the key is equal to the 'Enter' key.
                Return ' Doesn't do an action.

            Case Convert.ToChar(Keys.Back) ' When the key is equal to the 'Backspace' key.
                e.Handled = False ' Do an action.

            Case Convert.ToChar(22) ' When the key are equal to the 'Control' + 'V' keys.
                e.Handled = Not Clipboard.GetText.All(Function(c) AllowedKeys.Contains(c)) ' Do an action.

            Case Else ' When the pressed key isn't one of those cases.
                e.Handled = Not AllowedKeys.Contains(e.KeyChar)
        End Select
    End Sub
    Private Sub Btn_AddRename_Click(sender As Object, e As EventArgs)

    End Sub

#Region "Boutons"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        mForm.FW_context_menu.Enabled = True
        mForm.HF_context_menu.Enabled = True
        Close()
    End Sub
#End Region

#End Region
    ''' <summary>
    ''' The context menus stay disabled while this dialog is open; every exit path below, and
    ''' closing the window, enables them again.
    ''' </summary>
    Private Sub mFormAddHosts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mForm.FW_context_menu.Enabled = False
        mForm.HF_context_menu.Enabled = False
        ' The rename actions take the source file name from these list selections, so the text
        ' boxes' initial text decides which profile is renamed.
        mForm.tCtrlMain4Autre_chklbxHosts.SelectedItem = Main4Autre_HF_TxtLblRename.Text
        mForm.tCtrlMain4Autre_chklbxFirewall.SelectedItem = Main4Autre_FW_TxtLblRename.Text

        ' Any other language keeps the French captions set at design time.
        If mForm.tCtrlSettings4Settings_cbxLang.Text = "English" Then
            Main4Autre_HF_Add.Text = "Add"
            Main4Autre_HF_Rename.Text = "Rename"
            Main4Autre_HF_AddMyPC.Text = "Copy the contents of the Hosts file from this PC"
            Main4Autre_FW_Rename.Text = "Rename"
        End If
    End Sub

    Private Sub mFormAddHosts_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        mForm.FW_context_menu.Enabled = True
        mForm.HF_context_menu.Enabled = True
    End Sub

    Private Sub Main4Autre_HF_Add_Click(sender As Object, e As EventArgs) Handles Main4Autre_HF_Add.Click
        If Main4Autre_HF_TxtLblNew.Text = "" Then
            MsgBox("Veuillez entrer un nom (Error code: HF-001)")
            Exit Sub
        End If
        ' Checked first because the StreamWriter below would overwrite an existing profile of the
        ' same name.
        If File.Exists(portablePath & "\hosts\" & Main4Autre_HF_TxtLblNew.Text & ".host") Then
            MsgBox("Nom déja attribué ! (Error code: HF-002)" & vbNewLine & "Veuillez choisir un autre nom.")
            Exit Sub
        End If

        Dim Write As New StreamWriter(portablePath & "\hosts\" & Main4Autre_HF_TxtLblNew.Text & ".host")
        ' The first line is a comment stamped with the creation date and time.
        Write.WriteLine("# " & DateTime.Now.ToString("dd/MM/yyyy | HH:mm"))

        If Main4Autre_HF_AddMyPC.Checked = True Then
            ' Waits for cmd to finish so the clipboard holds the hosts file before it is read; the
            ' user's clipboard content is replaced.
            Shell("cmd.exe /c clip < " & systemDrivePath & "\Windows\System32\Drivers\etc\hosts", vbHide, True)
            Write.WriteLine(Clipboard.GetText()) ' copie le contenu du fichier hosts dans le fichier host .host
        End If

        mForm.Visible = False
        Visible = False

        ' Closed before notepad opens the file so every written line is on disk.
        Write.Close()
        ' Blocks until notepad exits, so the refresh afterwards lists the edited profile.
        Shell("notepad.exe """ & portablePath & "\hosts\" & Main4Autre_HF_TxtLblNew.Text & ".host""", AppWinStyle.MaximizedFocus, True)

        mForm.Visible = True
        mForm.tCtrlMain4Autre_btnRefresh.PerformClick()
        mForm.FW_context_menu.Enabled = True
        mForm.HF_context_menu.Enabled = True
        Close()
    End Sub

    Private Sub Main4Autre_HF_Rename_Click(sender As Object, e As EventArgs) Handles Main4Autre_HF_Rename.Click
        If Main4Autre_HF_TxtLblRename.Text = "" Then
            MsgBox("Veuillez entrer un nom (Error code: HF-00A)")
            Exit Sub
        End If
        If File.Exists(Application.StartupPath & "\composants\hosts\" & Main4Autre_HF_TxtLblRename.Text & ".host") Then
            MsgBox("Nom déja attribué ! (Error code: HF-00B)" & Chr(13) & Chr(10) & _
                   "Veuillez choisir un autre nom.")
            Exit Sub
        End If
        ' RenameFile takes only the new name, so the file stays in the hosts folder; with no list
        ' selection this line throws.
        My.Computer.FileSystem.RenameFile(Application.StartupPath & "\composants\hosts\" & mForm.tCtrlMain4Autre_chklbxHosts.SelectedItem.ToString & ".host", Main4Autre_HF_TxtLblRename.Text & ".host")
        mForm.tCtrlMain4Autre_btnRefresh.PerformClick()
        mForm.FW_context_menu.Enabled = True
        mForm.HF_context_menu.Enabled = True
        Close()
    End Sub

    Private Sub Main4Autre_FW_Rename_Click(sender As Object, e As EventArgs) Handles Main4Autre_FW_Rename.Click

        If Main4Autre_FW_TxtLblRename.Text = "" Then
            MsgBox("Veuillez entrer un nom (Error code: FW-00A)")
            Exit Sub
        End If
        If File.Exists(Application.StartupPath & "\composants\firewall\" & Main4Autre_FW_TxtLblRename.Text & ".ini") Then
            MsgBox("Nom déja attribué ! (Error code: FW-00C)" & Chr(13) & Chr(10) & _
                   "Veuillez choisir un autre nom.")
            Exit Sub
        End If
        ' Same steps as the hosts rename, using .ini files and the firewall refresh.
        My.Computer.FileSystem.RenameFile(Application.StartupPath & "\composants\firewall\" & mForm.tCtrlMain4Autre_chklbxFirewall.SelectedItem.ToString & ".ini", Main4Autre_FW_TxtLblRename.Text & ".ini")
        mForm.tCtrlMain4Autre_btnRefreshFW.PerformClick()
        mForm.FW_context_menu.Enabled = True
        mForm.HF_context_menu.Enabled = True
        Close()
    End Sub
End Class
