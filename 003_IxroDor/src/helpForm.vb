' Shows an about and options window. On load it asks the window manager for a dark title bar and
' fills labels with the app version and UI culture, and its link labels open web pages. Two check
' boxes switch per-app opt-out flags, stored as DWORD values under one local machine registry key.
' A third box, after confirmation, deletes that key, removes three tool folders and their Start
' Menu shortcuts, then sets flags on loadSettings, reloads pForm's XML and closes through
' BtnClose, whose handler then refreshes pForm.
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.IO
Imports Microsoft.Win32
Imports System.Globalization
Imports System.Security.Cryptography

Public Class helpForm
    ''' <summary>
    ''' Binds to the dwmapi export. attrValue is passed by reference so the native side receives a
    ''' pointer to the Integer, and attrSize must match its byte count (4).
    ''' </summary>
    <DllImport("dwmapi.dll", EntryPoint:="DwmSetWindowAttribute")>
    Public Shared Function DwmSetWindowAttribute(hwnd As IntPtr,
                             attr As Integer,
                             ByRef attrValue As Integer,
                             attrSize As Integer) As Integer
    End Function

    ' Enumération mise à jour pour inclure les attributs de dark mode
    Public Enum DWMWINDOWATTRIBUTE As Integer
        ''' <summary>
        ''' Members without an explicit value count up from the previous one, so
        ''' DWMWA_NCRENDERING_POLICY is 1 and DWMWA_ALLOW_NCPAINT is 3. Only 19 and 20 are used in
        ''' this form.
        ''' </summary>
        DWMWA_NCRENDERING_ENABLED = 0
        DWMWA_NCRENDERING_POLICY
        DWMWA_TRANSITIONS_FORCEDISABLED
        DWMWA_ALLOW_NCPAINT
        DWMWA_CAPTION_BUTTON_BOUNDS = 5
        DWMWA_NONCLIENT_RTL_LAYOUT
        DWMWA_FORCE_ICONIC_REPRESENTATION
        DWMWA_FLIP3D_POLICY
        DWMWA_EXTENDED_FRAME_BOUNDS
        DWMWA_HAS_ICONIC_BITMAP
        DWMWA_DISALLOW_PEEK
        DWMWA_EXCLUDED_FROM_PEEK
        DWMWA_CLOAK
        DWMWA_CLOAKED
        DWMWA_FREEZE_REPRESENTATION
        DWMWA_PASSIVE_UPDATE_MODE
        DWMWA_USE_HOSTBACKDROPBRUSH
        DWMWA_USE_IMMERSIVE_DARK_MODE_BEFORE_20H1 = 19
        DWMWA_USE_IMMERSIVE_DARK_MODE = 20
        DWMWA_WINDOW_CORNER_PREFERENCE = 33
        DWMWA_BORDER_COLOR = 34
        DWMWA_CAPTION_COLOR = 35
        DWMWA_TEXT_COLOR = 36
        DWMWA_VISIBLE_FRAME_BORDER_THICKNESS = 37
        DWMWA_SYSTEMBACKDROP_TYPE = 38
        DWMWA_LAST = 39
    End Enum
    Dim portablePath As String = Application.StartupPath
    ''' <summary>
    ''' Holds the system drive with no trailing backslash, e.g. "C:", so appending
    ''' "\ProgramData\..." builds a full path such as "C:\ProgramData\...".
    ''' </summary>
    Dim systemDrivePath As String = Environment.GetEnvironmentVariable("SystemDrive")

    Private Sub helpForm_load(sender As Object, e As EventArgs) Handles Me.Load

        ' A value of 1 turns dark mode on. Both the current attribute (20) and the older one (19)
        ' are sent because the enum names tie them to different Windows builds. The returned
        ' result codes are not checked, so a rejected attribute changes nothing.
        Dim darkMode As Integer = 1
        DwmSetWindowAttribute(Handle, DWMWINDOWATTRIBUTE.DWMWA_USE_IMMERSIVE_DARK_MODE, darkMode, 4)
        darkMode = 1
        DwmSetWindowAttribute(Handle, DWMWINDOWATTRIBUTE.DWMWA_USE_IMMERSIVE_DARK_MODE_BEFORE_20H1, darkMode, 4)

        Me.tCtrlSettings1About_lblVersionLANNOREL.Text = My.Computer.Info.OSFullName
        'Version Update
        tCtrlSettings1About_lblVersionLANNOREL.Text = String.Format("{0}", My.Application.Info.Version)
        tCtrlSettings1About_lblLangageOS.Text = CultureInfo.CurrentUICulture.Name()
    End Sub

    'Link site
    Private Sub tCtrlSettings1About_lnkSiteInternet_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles tCtrlSettings1About_lnkSiteInternet.LinkClicked
        ' Starting a URL relies on shell execution to hand it to the default browser.
        Process.Start("https://www.utilityhub.example/")
    End Sub

    'Link Don
    Private Sub tCtrlSettings1About_lnkDonate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles tCtrlSettings1About_lnkDonate.LinkClicked
        Process.Start("https://www.utilityhub.example/portail/don.html")
    End Sub

    'Link Changelog
    Private Sub tCtrlSettings1About_lnkChange_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles tCtrlSettings1About_lnkChange.LinkClicked
        Process.Start("https://www.utilityhub.example/portail/agent-softsium-update/")
    End Sub

    'Close
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        ' Close runs first, then the UI thread sleeps 1.1 s before pForm's methods run and its
        ' select-all button is clicked. pForm's refresh therefore happens after this form has been
        ' closed.
        Close()
        Threading.Thread.Sleep(1100)
        pForm.ComptItemsMajDispo()
        pForm.BtnSelectAll.PerformClick()
    End Sub

    Private Sub CkUpdNPP_CheckedChanged(sender As Object, e As EventArgs) Handles CkUpdNPP.CheckedChanged
        ' Checked means the app is included, so the handler removes its NppOFF value. Unchecking
        ' writes NppOFF = 1 as a DWORD, so the value exists only while the box is off.
        If CkUpdNPP.Checked = True Then
            'Supprimer la key
            On Error Resume Next
            Dim Key1 = Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate", True) 'ecriture 
            Key1.DeleteValue("NppOFF", True)
            Key1.Close()
        Else
            'Ajouter la key
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "NppOFF", 1)
        End If
    End Sub
    Private Sub CkUpdGShot_CheckedChanged(sender As Object, e As EventArgs) Handles CkUpdGShot.CheckedChanged
        ' Same scheme as the NPP box, using the GShotOFF value under the same key.
        If CkUpdGShot.Checked = True Then
            'Supprimer la key
            On Error Resume Next
            Dim Key1 = Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate", True) 'ecriture 
            Key1.DeleteValue("GShotOFF", True)
            Key1.Close()
        Else
            'Ajouter la key
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "GShotOFF", 1)
        End If
    End Sub

    Private Sub CkResetVer_CheckedChanged(sender As Object, e As EventArgs) Handles CkResetVer.CheckedChanged
        ' Only the checked transition acts. Setting Checked back to False on refusal raises this
        ' event again, which then falls through because Checked is False.
        If CkResetVer.Checked = True Then
            If MsgBox(loadSettings.WarningReset, vbYesNo, "ATTENTION") = vbYes Then
                ' Disabling the box keeps the reset from being started a second time while this
                ' form stays open.
                CkResetVer.Enabled = False
                ' A missing key is no error, and subkeys go with it. Removing it also drops the
                ' NppOFF and GShotOFF flags, so both optional apps count as included again.
                My.Computer.Registry.LocalMachine.DeleteSubKeyTree("Software\SelreLia\SiumUpdate", False)

                ' Each tool block follows the same order: kill its process, wait 2.4 s for its
                ' files to be released, recheck the folder, delete it recursively, then remove its
                ' Start Menu shortcut. In this block the two shell-menu values under the CLSID are
                ' also pointed back at regedit.exe before the folder is deleted.
                If (Directory.Exists(systemDrivePath + "\Softs'Ium\Regedix\")) Then
                    pForm.KillHungProcess("Regedix.exe")
                    Thread.Sleep(2400)
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit", "icon", "regedit.exe")
                    My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit\command", "", "regedit.exe")
                    If (Directory.Exists(systemDrivePath + "\Softs'Ium\Regedix\")) Then
                        Directory.Delete(systemDrivePath + "\Softs'Ium\Regedix\", True)
                    End If
                    If (System.IO.File.Exists(systemDrivePath + "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium\Regedix.lnk")) Then
                        System.IO.File.Delete(systemDrivePath + "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium\Regedix.lnk")
                    End If
                End If

                ' Same kill, wait, delete and shortcut order for the second tool folder.
                If (Directory.Exists(systemDrivePath + "\Softs'Ium\RobustBackup\")) Then
                    pForm.KillHungProcess("RobustBackup.exe")
                    Thread.Sleep(2400)
                    If (Directory.Exists(systemDrivePath + "\Softs'Ium\RobustBackup\")) Then
                        Directory.Delete(systemDrivePath + "\Softs'Ium\RobustBackup\", True)
                    End If
                    If (System.IO.File.Exists(systemDrivePath + "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium\Robust Backup.lnk")) Then
                        System.IO.File.Delete(systemDrivePath + "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium\Robust Backup.lnk")
                    End If
                    If (Directory.Exists(systemDrivePath + "\Softs'Ium\RobustBackup\")) Then
                        Directory.Delete(systemDrivePath + "\Softs'Ium\RobustBackup\", True)
                    End If
                End If

                ' Same kill, wait, delete and shortcut order for the third tool folder.
                If (Directory.Exists(systemDrivePath + "\Softs'Ium\Keepass\")) Then
                    pForm.KillHungProcess("Keepass.exe")
                    Thread.Sleep(2400)
                    If (Directory.Exists(systemDrivePath + "\Softs'Ium\Keepass\")) Then
                        Directory.Delete(systemDrivePath + "\Softs'Ium\Keepass\", True)
                    End If
                    If (System.IO.File.Exists(systemDrivePath + "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium\Keepass.lnk")) Then
                        System.IO.File.Delete(systemDrivePath + "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium\Keepass.lnk")
                    End If
                    If (Directory.Exists(systemDrivePath + "\Softs'Ium\Keepass\")) Then
                        Directory.Delete(systemDrivePath + "\Softs'Ium\Keepass\", True)
                    End If
                End If
                ' Both flags are set before LoadXmlSelreLia so that the reload sees the reset
                ' state.
                loadSettings.ResetSIUM = True
                loadSettings.WITVersIsUpdate = False ' (Pour la prise en compte de CCleaner, HwInfo et Open++, lors du LoadXmlSelreLia)
                pForm.LoadXmlSelreLia()
                ' Clicking BtnClose runs its handler, so this form closes and pForm is refreshed
                ' with the data just reloaded.
                BtnClose.PerformClick()
            Else
                CkResetVer.Checked = False
                Exit Sub
            End If
        End If
    End Sub

    Private Sub CkSelectOptional_SelectedIndexChanged(sender As Object, e As EventArgs)
        If MouseButtons = MouseButtons.Right Then

        End If
    End Sub

End Class
