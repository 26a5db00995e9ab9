Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Management
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Threading
Imports System.Windows.Forms.Design
Imports ryoSoft_Components

Partial Public Class mForm
    Inherits System.Windows.Forms.Form

    'System File(s) Informations :
    'OS Version
    'Log file

    ''' <summary>
    ''' Walks the tree depth first. The owner is saved before fsRule is added, and each path's
    ''' errors are shown and then the walk goes on; GetAccessControl is outside the Try, so its
    ''' failure stops the walk.
    ''' </summary>
    Private Sub TakeOwnership(ByVal FilePath As String) 'Get full Administrator right on File(s)
        Dim di As IO.DirectoryInfo = New IO.DirectoryInfo(FilePath)
        Dim entry As String
        Dim acl As DirectorySecurity = di.GetAccessControl()
        Try
            acl.SetOwner(Admin)
            di.SetAccessControl(acl)
            acl.AddAccessRule(fsRule)
            di.SetAccessControl(acl)
            di.Attributes = IO.FileAttributes.Normal
        Catch ex As Exception
            MsgBox(ex.Message, , FilePath)
        End Try
        acl = Nothing
        di = Nothing

        ' Only directories recurse; a file path goes through the same calls above and ends here.
        If IO.Directory.Exists(FilePath) Then
            For Each entry In IO.Directory.GetFileSystemEntries(FilePath)
                TakeOwnership(entry)
            Next
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        MsgBox(Environment.OSVersion.Version.Major & "." & Environment.OSVersion.Version.Minor)

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)
        ' Overwrites any existing copy at the destination.
        System.IO.File.Copy(portablePath + "\bin\xxx.ini", systemDrivePath + "\xxx.ini", True)
    End Sub

    'SubProcedure to use Powershell Command(s)
    Private Sub RunScript(ByVal Command As String)
        ' Start a process to run the commands
        Dim myProcess As New Process

        ' Specify the Powershell Process name
        myProcess.StartInfo.UseShellExecute = False
        myProcess.StartInfo.CreateNoWindow = True
        myProcess.StartInfo.FileName = "PowerShell.exe"
        myProcess.StartInfo.Arguments = Command
        ' Start the process
        myProcess.Start()
        ' Blocks the caller until PowerShell exits. Command is passed as the raw argument string,
        ' so the caller handles any quoting.
        myProcess.WaitForExit()
    End Sub

    Private Sub bgwInstall_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwInstall.ProgressChanged

        ' Needs logFile open; it is closed when the worker completes.
        logFile.WriteLine(CStr(e.UserState))

        mFormTheme_lbxInstallLog.Items.Add(e.UserState)
        ' Scrolls so the newest entry stays visible.
        Me.mFormTheme_lbxInstallLog.TopIndex = Me.mFormTheme_lbxInstallLog.Items.Count - 1


        ' ProgressPercentage carries the number of finished steps, not a percent; it is scaled
        ' against totalCheck with integer division, e.g. 7 of 20 steps gives 700 \ 20 = 35.
        ' totalCheck must be nonzero here.
        Dim newValue As Integer = (e.ProgressPercentage * 100) \ totalCheck
        ' Values outside the bar's range are skipped, not clamped, so reporting more steps than
        ' were counted leaves the bar at its last value.
        If newValue >= mFormTheme_pgb.Minimum AndAlso Not newValue > mFormTheme_pgb.Maximum Then
            mFormTheme_pgb.Value = newValue
        End If
    End Sub

    ''' <summary>
    ''' Counts one progress step per chosen option; the result is the divisor used in
    ''' ProgressChanged. Two steps are always counted, so the result is at least 2.
    ''' </summary>
    Private Function GetTotalCheck() As Integer

        Dim temp As Integer = 0

        If mFormTheme_chkCreateRestorePoint.Checked Then
            temp += 1
        End If

        temp += 1 'Enum de la clé UAC

        ' Only checkboxes that sit directly inside a group box on the tab are counted; nested
        ' controls are not.
        For Each grb As ryoSoftGroupBox In tCtrlMain1General.Controls.OfType(Of ryoSoftGroupBox)()
            For Each rdb As ryoSoftCheckbox In grb.Controls.OfType(Of ryoSoftCheckbox)()
                If rdb.Checked Then temp += 1
            Next
            temp += grb.Controls.OfType(Of ryoSoftRadioBouton)().Count(Function(r) r.Checked) 'Services
        Next grb

        For Each grb As ryoSoftGroupBox In tCtrlMain2Composants.Controls.OfType(Of ryoSoftGroupBox)()
            For Each rdb As ryoSoftCheckbox In grb.Controls.OfType(Of ryoSoftCheckbox)()
                If rdb.Checked Then temp += 1
            Next
        Next grb

        For Each grb As ryoSoftGroupBox In tCtrlMain3Fonctions.Controls.OfType(Of ryoSoftGroupBox)()
            For Each rdb As ryoSoftCheckbox In grb.Controls.OfType(Of ryoSoftCheckbox)()
                If rdb.Checked Then temp += 1
            Next
        Next grb

        temp += 1 'Autre : Logs UI

        For Each grb As ryoSoftGroupBox In tCtrlMain4Autre.Controls.OfType(Of ryoSoftGroupBox)()
            For Each rdb As ryoSoftCheckbox In grb.Controls.OfType(Of ryoSoftCheckbox)()
                If rdb.Checked Then temp += 1
            Next
        Next grb

        ' Adds one per checked item, the same as adding CheckedItems.Count.
        For i As Integer = 0 To tCtrlMain4Autre_chklbxHosts.CheckedItems.Count - 1
            temp += 1
        Next i

        If tCtrlMain4bChocolatey_chkEnableChoco.Checked Then temp += 1

        For i As Integer = 0 To tCtrlMain4bChoco_chklbxChocos.CheckedItems.Count - 1
            temp += 1
        Next i

        For i As Integer = 0 To tCtrlMain5Modules_chklbxModules.CheckedItems.Count - 1
            temp += 1
        Next i

        ' On this tab the checkboxes sit directly on the page, with no group box.
        For Each rdb As ryoSoftCheckbox In tCtrlMain6Win8.Controls.OfType(Of ryoSoftCheckbox)()
            If rdb.Checked Then temp += 1
        Next rdb


        For i As Integer = 0 To tCtrlMain8W10Apps_chklbxMAW10.CheckedItems.Count - 1
            temp += 1
        Next i

        Return temp

    End Function

    Private Sub bgwInstall_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwInstall.RunWorkerCompleted

        ' An error that left DoWork stopped the install before UAC was turned off: it is shown, and
        ' nothing below (the end message, UAC, shutdown or reboot) runs.
        If e.Error IsNot Nothing Then
            If logFile IsNot Nothing Then logFile.Close()
            mFormTheme_lbxInstallLog.Items.Add("× " & e.Error.Message)
            mFormTheme_ToolStripStatusLabel.Text = "× " & e.Error.Message
            Exit Sub
        End If
        ' Closed first so the copy below gets the whole log.
        logFile.Close()

        IO.File.Copy(logsPath & "\LANNOREL." & My.Computer.Name & "_" & DateT & ".log", systemDrivePath & "\Windows\System32\LANNOREL.log", True)

        ' Only the System32 copy made just above is removed; the log under logsPath stays.
        If tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Checked = True Then
            mFormTheme_ToolStripStatusLabel.Text = "..." & vbCrLf & " "
            If IO.File.Exists(systemDrivePath & "\Windows\System32\LANNOREL.log") = True Then
                IO.File.Delete(systemDrivePath & "\Windows\System32\LANNOREL.log")
            End If
            mFormTheme_lbxInstallLog.Items.Add("√ Remove LOG file (Sys32)")
        End If

        mFormTheme_pgb.Value = 100


        If mFormTheme_chkUACOn.Checked = True Then
            'Reactivate Security Center Windows Service : 
            Try
                ' A Start value of 2 sets the service to start automatically; a failure here is
                ' ignored, while a failure on the EnableLUA write below is not caught.
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\wscsvc", "Start", 2)
            Catch
            End Try

            'Reactivate UAC State: 
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "EnableLUA", 1)
            ' osVersion is compared as text, so only the exact string "10.0" matches.
            If osVersion = "10.0" Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", 5)
            End If
            mFormTheme_lbxInstallLog.Items.Add("√ " & mFormTheme_chkUACOn.Text)
        End If


        If mFormTheme_rdbShutdown.Checked = True Then
            mFormTheme_ToolStripStatusLabel.BackColor = Color.BlueViolet
            mFormTheme_ToolStripStatusLabel.Text = "End of installation"
            mFormTheme_lbxInstallLog.Items.Add("")
            mFormTheme_lbxInstallLog.Items.Add("√√ End of installation [" & TimeOfDay & "]")
            ' Short pause after updating the log and status label, before the shutdown call.
            Threading.Thread.Sleep(250)
            ExitWindows.Execute(NativeMethods.ExitWindows.ShutDown, NativeMethods.ShutdownReason.MajorHardware)
        End If

        If mFormTheme_rdbReboot.Checked = True Then
            mFormTheme_ToolStripStatusLabel.Text = "End of installation"
            mFormTheme_lbxInstallLog.Items.Add("")
            mFormTheme_lbxInstallLog.Items.Add("√√ End of installation [" & TimeOfDay & "]")
            Threading.Thread.Sleep(250)
            ExitWindows.Execute(NativeMethods.ExitWindows.Reboot, NativeMethods.ShutdownReason.MajorHardware)
        End If

        If mFormTheme_rdbShowMessage.Checked = True Then
            ' Only the exact text "FR" gives the French message; any other value gives English.
            If LbLngs.Text = "FR" Then
                mFormTheme_ToolStripStatusLabel.Text = "√√ Installation terminée" & vbCrLf & "Un redémarrage est conseillé, merci d'avoir utilisé Deployment Ium Kit !"
            Else
                mFormTheme_ToolStripStatusLabel.Text = "√√ End of installation" & vbCrLf & "A reboot is advised, thanks for using Deployment Ium Kit!"
            End If
            mFormTheme_pnlEndInstall.Visible = True
            mFormTheme_pnlEndInstall.BringToFront()
            mFormTheme_lbxInstallLog.Items.Add("")
            mFormTheme_lbxInstallLog.Items.Add("√√ End of installation [" & TimeOfDay & "]")

        End If

    End Sub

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
