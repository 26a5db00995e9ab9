' Holds the state and helpers for a form that checks portable tools for updates, downloads their
' packages and installs them. Each tool has a local target path, built from the startup folder or
' the system drive, plus a version and URL pair filled in elsewhere. A typical pass clears the
' lists with LoadXmlUI, tests each download URL with VerifUrlDL (which drops dead entries from
' CkSelect), then lets ComptItemsMajDispo choose between the pending-updates view and the
' up-to-date view. CleanDLPacks removes the downloaded archives afterwards.
Imports System.Security.Principal
Imports System.Security.AccessControl
Imports System.ComponentModel
Imports System.Threading
Imports Microsoft.Win32
Imports System.Xml
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Net

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class pForm
    Inherits System.Windows.Forms.Form

    Dim Admin As System.Security.Principal.NTAccount
    Private fsRule As FileSystemAccessRule
    ''' <summary>
    ''' Resolved from the well-known SID rather than the account name, so it matches the built-in
    ''' Administrators group whatever the display language. The domain argument can be Nothing
    ''' because built-in SIDs need none.
    ''' </summary>
    Private Id As New SecurityIdentifier(WellKnownSidType.BuiltinAdministratorsSid, Nothing)
    ''' <summary>
    ''' The folder CleanDLPacks sweeps for .7z and .zip packages.
    ''' </summary>
    Dim portablePath As String = Application.StartupPath
    ''' <summary>
    ''' Normally just the drive letter with no trailing backslash, for example "C:", so the paths
    ''' below add their own leading backslash.
    ''' </summary>
    Dim systemDrivePath As String = Environment.GetEnvironmentVariable("SystemDrive")
    Dim th_MD5 As Thread
    Dim th_Extract As Thread
    Dim cle As Microsoft.Win32.RegistryKey
    Dim valeur As Object
    Public SiumAgentVers As Object, AgentUpdate As String
    Public LabelMajDispo, LabelSiumReboot, LabelSiumInstallApps, LabelSiumVerif, LabelInfoboxSiumPlus As String
    ''' <summary>
    ''' Major and minor only, for example "10.0" or "6.1"; the build number is dropped.
    ''' </summary>
    Dim osVersion As String = Environment.OSVersion.Version.Major & "." & Environment.OSVersion.Version.Minor
    Private _startTime As Long
    ''' <summary>
    ''' A single WebClient is shared by the whole form, and a WebClient runs only one asynchronous
    ''' operation at a time.
    ''' </summary>
    Dim _webClient As New System.Net.WebClient
    Public Wait = False
    ''' <summary>
    ''' French suffix that callers append after a package name.
    ''' </summary>
    Public AddSucess As String = " a été ajouté à la liste des mises à jour disponibles."
    Public ListOptPck As New List(Of String)
    ''' <summary>
    ''' Command text that lists packages with a pending upgrade under winget.
    ''' </summary>
    Public CommandGetWinget As String = "winget upgrade"

    'Chemins des fichiers utiles
    Dim _update7zPath As String = Application.StartupPath & "\upd7z.exe"
    Dim _updateResetASett As String = Application.StartupPath & "\updRASett.7z"
    Dim _updateWITPath As String = Application.StartupPath & "\updWIT.7z"
    Dim _updatePath As String = Application.StartupPath & "\updSIUM.exe"

    ''' <summary>
    ''' Paths built from systemDrivePath point at an installed copy under the Softs'Ium folder, not
    ''' at a package in the startup folder. With "C:" this path becomes
    ''' "C:\Softs'Ium\AeroAdmin\AeroAdmin.exe".
    ''' </summary>
    Dim _updateAeroAdmin As String = systemDrivePath & "\Softs'Ium\AeroAdmin\AeroAdmin.exe"
    ''' <summary>
    ''' Each tool's version and URL pair is typed Object, so any value assigned to it is accepted
    ''' without conversion at this point.
    ''' </summary>
    Public AeroAdminVers, AeroAdminURL As Object
    Dim _updateAutoruns As String = Application.StartupPath & "\Autoruns.zip"
    Public AutorunsVers, AutorunsURL As Object
    Dim _updateCCleaner As String = Application.StartupPath & "\CCleaner.zip"
    Public CCleanerVers, CCleanerURL As Object
    Dim _updateCCleanerWinApp As String = systemDrivePath & "\Softs'Ium\CCleaner\Winapp2.ini"
    Public CCleanerWinAppVers, CCleanerWinAppURL As Object
    Dim _updateTweaksLANNOREL As String = Application.StartupPath & "\twk.reg"
    Public TweaksLANNORELVers, TweaksDIKURL As Object
    Dim _updateEverything As String = Application.StartupPath & "\Everything.zip"
    Public EverythingVers, EverythingURL As Object
    Dim _updateFAB As String = Application.StartupPath & "\FAB.zip"
    Public FABVers, FABURL As Object
    Dim _updateGreenshot As String = Application.StartupPath & "\Greenshot.7z"
    Public GreenshotVers, GreenshotURL As Object
    Dim _updateHwInfo As String = Application.StartupPath & "\HwInfo.zip"
    Public HwInfoVers, HwInfoURL As Object
    Dim _updateProcexp As String = Application.StartupPath & "\Procexp.zip"
    Public ProcexpVers, ProcexpURL As Object
    Dim _updateTcpv As String = Application.StartupPath & "\Tcpv.zip"
    Public TcpvVers, TcpvURL As Object
    Dim _updateNotepad As String = Application.StartupPath & "\Notepad.7z"
    Public NotepadVers, NotepadURL As Object
    Dim _updateKeepass As String = Application.StartupPath & "\Keepass.zip"
    Public KeepassVers, KeepassURL As Object
    Dim _updateKeepassLngFR As String = systemDrivePath & "\Softs'Ium\Keepass\Languages\French.lngx"
    Public KeepassLngFRURL As Object
    Dim _updateRobustBackup As String = Application.StartupPath & "\RobustBackup.7z"
    Public RobustBackupVers, RobustBackupURL As Object
    Dim _updateRegedix As String = systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe"
    Public RegedixVers, RegedixURL As Object
    Dim _updateGeekUninstall As String = Application.StartupPath & "\GeekUninstall.7z"
    Public GeekUninstallVers, GeekUninstallURL As Object
    ''' <summary>
    ''' This file sits outside the startup folder, so CleanDLPacks has to delete it explicitly; the
    ''' archive sweep there would not reach it.
    ''' </summary>
    Dim _updateDotnet As String = systemDrivePath & "\Windows\Temp\sium_windowsdesktop-runtime-win-x64.exe"
    Public DotnetVers, DotnetURL As Object
    Dim _updateMSEdgeRedirect As String = systemDrivePath & "\Program Files\MSEdgeRedirect\MSEdgeRedirect.exe"
    Public MSEdgeRedirectVers, MSEdgeRedirectVersLocal, MSEdgeRedirectURL As Object

    Dim doc As XmlReader
    Private logFile As StreamWriter
    Private progressCheck As Integer
    Private totalCheck As Integer

    Friend WithEvents procCMD As Process
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tCtrlSettings2Update_pnlUpdate As Panel
    Friend WithEvents tCtrlSettings2Update_lblProgression As Label
    Friend WithEvents tCtrlSettings2Update_lblTime As Label
    Friend WithEvents BCWmd5 As BackgroundWorker
    Friend WithEvents ProgressBar As FlatProgressBar
    Friend WithEvents BtnInstallSium As FlatButton
    Friend WithEvents BCWgShot As BackgroundWorker
    Friend WithEvents GrpSelect As FlatGroupBox
    Friend WithEvents CkSelect As CheckedListBox
    Friend WithEvents LbLngs As Label
    Friend WithEvents BCWPacksDL As System.ComponentModel.BackgroundWorker
    Friend WithEvents LbMD5_Srv As Label
    Friend WithEvents LbMd5 As Label
    Friend WithEvents PbUpdateOK As PictureBox
    Friend WithEvents PbUpdateKO As PictureBox
    Friend WithEvents BCWPacksDLend As BackgroundWorker
    Friend WithEvents LbStatut As Label
    Friend WithEvents tCtrlSettings2Update_lblUpdate As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents BtnSelectAll As Button
    Friend WithEvents TBErrors As TextBox
    Friend WithEvents BCWPacksVerifURL As BackgroundWorker
    Friend WithEvents LabelMajNbr As Label
    Friend WithEvents InfoBox As FlatAlertBox
    Friend WithEvents BtnSettings As Button
    Friend WithEvents BtnRefresh As Button
    Friend WithEvents LbAutoClose As Label
    Friend WithEvents CkAutoClose As FlatToggle
    Friend WithEvents PnMenusBar As Panel
    Friend WithEvents ConsoleChocoWinget As TextBox
    Friend WithEvents TabControl As LeftTabControl
    Friend WithEvents Tab0 As TabPage
    Friend WithEvents Tab2 As TabPage
    Friend WithEvents ImageListTab As ImageList
    Friend WithEvents GrpGestPack As FlatGroupBox
    Friend WithEvents LbChocoWingetNbr As Label
    Friend WithEvents RdWinget As RadioButton
    Friend WithEvents RdChoco As RadioButton
    Friend WithEvents BtnInstallApps As FlatButton
    Friend WithEvents LbGestPack As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents TimerInstallApps As System.Windows.Forms.Timer
    Friend WithEvents BtnDetails As Button
    Friend WithEvents Tab1 As TabPage
    Friend WithEvents CkSelectOptional As CheckedListBox
    Friend WithEvents FlatGroupBox1 As FlatGroupBox
    Friend WithEvents LbOptional As Label
    Friend WithEvents BtnAddOptPckSium As FlatButton
    Friend WithEvents BCWLoadXML As BackgroundWorker
    Friend WithEvents BtnExclureSiumUpdt As Button

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent has run, so no member
    ''' may touch them before this point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Any exception from the request yields False, including DNS failures, timeouts and HTTP error
    ''' statuses, since WebRequest raises WebException for those. A successful response is closed at
    ''' once so it does not hold the connection open.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        Dim uriHost = New Uri("https://www.update-portal.example/")
        Dim httpRequest = WebRequest.Create(uriHost)

        Dim httpResponse As WebResponse

        Try
            httpResponse =
                    httpRequest.GetResponse()
            httpResponse.Close()
            httpResponse = Nothing
            Return True
        Catch ex As Exception
            httpResponse = Nothing
            httpRequest = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Directory.GetFiles searches only the top level here, so archives in subfolders stay. Every
    ''' .7z and .zip in the startup folder goes, including the updRASett and updWIT archives.
    ''' Nothing is caught, so a locked file stops the sweep and the exception reaches the caller.
    ''' </summary>
    Sub CleanDLPacks()
        For Each _7z In Directory.GetFiles(portablePath, "*.7z")
            File.Delete(_7z)
        Next
        For Each _zip In Directory.GetFiles(portablePath, "*.zip")
            File.Delete(_zip)
        Next
        ' upd7z.exe is an executable, so the archive patterns above miss it and it is removed by
        ' name.
        If File.Exists(_update7zPath) Then File.Delete(_update7zPath)
        If File.Exists(_updateDotnet) Then File.Delete(_updateDotnet)
    End Sub

    ''' <summary>
    ''' Embedded quotes are stripped before the name is wrapped in quotes. For example,
    ''' "notepad.exe" becomes /im "notepad.exe" /f, which forces termination. The call returns as
    ''' soon as taskkill starts, not when the target has exited.
    ''' </summary>
    Sub KillHungProcess(processName As String)
        Dim startInfo As New ProcessStartInfo
        startInfo.Arguments = "/im """ + Replace(processName, """", "") + """ /f"
        startInfo.WindowStyle = ProcessWindowStyle.Minimized
        startInfo.FileName = "taskkill.exe"
        Dim processKiller As Process
        processKiller = New Process()
        processKiller.StartInfo = startInfo
        processKiller.Start()
    End Sub

    ''' <summary>
    ''' The whole response body is read and searched for the literal text "Not Found", which catches
    ''' servers that answer 200 with an error page. Any WebException, such as an HTTP 404 status or
    ''' a failed host lookup, leads to the same removal. Other exception types are not caught.
    ''' </summary>
    Sub VerifUrlDL(ByVal UrlDL As String, ByVal NameApp As String)
        Try
            Dim httpRequest As HttpWebRequest = WebRequest.Create(UrlDL)
            Dim httpResponse As HttpWebResponse = httpRequest.GetResponse()
            Dim s As StreamReader = New StreamReader(httpResponse.GetResponseStream())
            Dim response As String = s.ReadToEnd()
            httpResponse.Close()
            ' The status label is updated only once a response has arrived; failures go straight
            ' to the catch block.
            LbStatut.Text = LabelSiumVerif & NameApp
            If response.Contains("Not Found") Then
                TBErrors.Visible = True
                LbStatut.Visible = True
                ' Only the exact text "FR" selects French messages; any other language label gets
                ' English.
                If LbLngs.Text = "FR" Then
                    TBErrors.Text = TBErrors.Text & vbCrLf & NameApp & " : [ERREUR 404] Serveur non trouvé, supprimé de la liste. Réessayez plus tard : " & UrlDL & vbCrLf
                Else
                    TBErrors.Text = TBErrors.Text & vbCrLf & NameApp & " : [ERROR 404] Not found, removed from list. Try again later : " & UrlDL & vbCrLf
                End If
                ' Removal is by display text; if no item has that text, the list is left
                ' unchanged. Removals lower the count that ComptItemsMajDispo later reads.
                CkSelect.Items.Remove(NameApp)
            End If
        Catch ex As WebException
            ' The error response is closed to free its connection before the error is reported.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            TBErrors.Visible = True
            LbStatut.Visible = True
            If LbLngs.Text = "FR" Then
                TBErrors.Text = TBErrors.Text & vbCrLf & NameApp & " : [ERREUR] Serveur non trouvé, supprimé de la liste. Réessayez plus tard : " & UrlDL & vbCrLf
            Else
                TBErrors.Text = TBErrors.Text & vbCrLf & NameApp & " : [ERROR] Not found, removed from list. Try again later : " & UrlDL & vbCrLf
            End If
            CkSelect.Items.Remove(NameApp)
        End Try
    End Sub

    ''' <summary>
    ''' View for pending updates: the selection list and the install button are shown, and the
    ''' up-to-date label is hidden.
    ''' </summary>
    Sub DontUpdate()
        PbUpdateKO.Visible = True
        GrpSelect.Visible = True
        tCtrlSettings2Update_lblUpdate.Visible = False
        BtnInstallSium.Visible = True
        BtnInstallSium.Enabled = True
    End Sub

    ''' <summary>
    ''' Up-to-date view, the inverse of DontUpdate; the install button stays enabled but hidden.
    ''' </summary>
    Sub OkUpdate()
        PbUpdateKO.Visible = False
        GrpSelect.Visible = False
        tCtrlSettings2Update_lblUpdate.Visible = True
        BtnInstallSium.Enabled = True
        BtnInstallSium.Visible = False
    End Sub
    ''' <summary>
    ''' With 3 items left, the label reads "3 " followed by LabelMajDispo; with 0 items, OkUpdate
    ''' switches to the up-to-date view. It should run after the VerifUrlDL removals so the count is
    ''' final.
    ''' </summary>
    Sub ComptItemsMajDispo()
        If CkSelect.Items.Count > 0 Then
            GrpSelect.Enabled = True
            DontUpdate()
            LabelMajNbr.Text = CkSelect.Items.Count.ToString & " " & LabelMajDispo
        Else
            OkUpdate()
        End If
    End Sub
    Private Function CreateShortCut(TargetName As String, ShortCutPath As String, ShortCutName As String) As Boolean
        ' An existing .lnk is left untouched and is never overwritten; one that can't be saved
        ' (its folder missing) is skipped.
        If File.Exists(ShortCutPath & "\" & ShortCutName & ".lnk") = True Then
            On Error Resume Next
        Else
            ' From here on, any error silently skips the remaining statements, including a failure
            ' to create the COM object.
            On Error Resume Next
            ' WScript.Shell is late bound, so its members are resolved only when they are called.
            Dim wsh As Object = CreateObject("WScript.Shell")

            Dim Shortcut As Object
            ' The path is joined as folder, backslash, name plus ".lnk"; for example "C:\Tools"
            ' and "Keepass" give "C:\Tools\Keepass.lnk".
            Shortcut = wsh.CreateShortcut(ShortCutPath & "\" & ShortCutName & ".lnk")
            Shortcut.TargetPath = TargetName
            ' WScript.Shell shortcut style 1 opens the target in a normal window.
            Shortcut.WindowStyle = 1
            Shortcut.Save()
        End If
    End Function

    ''' <summary>
    ''' Resets the view before a fresh load: both lists and the error box are emptied and the status
    ''' shows "..." until the first check writes to it.
    ''' </summary>
    Sub LoadXmlUI()
        LbStatut.Visible = True
        LbStatut.Text = "..."
        CkSelect.Items.Clear()
        CkSelectOptional.Items.Clear()
        TBErrors.Text = ""
    End Sub

    ''' <summary>
    ''' Native DWM call; attrSize is the byte size of attrValue, which is 4 for an Integer. The
    ''' return value is an HRESULT, and 0 means success.
    ''' </summary>
    <DllImport("dwmapi.dll")>
    Public Shared Function DwmSetWindowAttribute(hwnd As IntPtr, attr As Integer, ByRef attrValue As Integer, attrSize As Integer) As Integer
    End Function

End Class
