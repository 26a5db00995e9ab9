''' <summary>
''' Shutting down Windows requires the shutdown privilege to be enabled in the caller's token, so
''' this module enables it before calling ExitWindowsEx.
''' </summary>
Module ExitWindows
    ' Necessary consts for getting a process token. 
    Friend Const TOKEN_QUERY = 8
    Friend Const TOKEN_ADJUST_PRIVILEGES = 32

    ' The name of the constant that we need to enable: 
    ' used when calling LookupPrivilegeValue. 
    Private Const SE_SHUTDOWN_PRIVILEGE As String = _
         "SeShutdownPrivilege"

    ' Enables or disables an access token's privileges. 
    ' Used in EnablePrivilege.
    Friend Const SE_PRIVILEGE_ENABLED = 2


    ' Logs Windows out, shuts it down, turns it off, etc.
    Public Sub Execute(ByVal Param As NativeMethods.ExitWindows, ByVal Reason As NativeMethods.ShutdownReason)

        ' Only NT-family platforms have access tokens; other platforms skip the privilege steps.
        Select Case System.Environment.OSVersion.Platform
            Case PlatformID.Win32NT
                ' Shuts down Windows NT-family operating systems.
                Dim processHandle As IntPtr
                Dim tokenHandle As IntPtr
                processHandle = Process.GetCurrentProcess().Handle
                tokenHandle = IntPtr.Zero
                ' Obtains a token for this process.
                NativeMethods.OpenProcessToken(processHandle, _
                TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, tokenHandle)

                ' A LUID is a 64-bit value, hence a Long.
                Dim luid As Long = 0
                ' Uses a helper API to find the LUID for
                ' the privilege we need: 
                NativeMethods.LookupPrivilegeValue(Nothing, _
                SE_SHUTDOWN_PRIVILEGE, luid)

                ' Declares a LUID_AND_ATTRIBUTES structure,
                ' for use with AdjustTokenPrivileges. This code
                ' is what allows the .exe to shut down the OS.
                Dim tkp As NativeMethods.TOKEN_PRIVILEGES = New NativeMethods.TOKEN_PRIVILEGES
                ' The structure holds a single privilege entry, so the count stays 1.
                tkp.PrivilegeCount = 1 ' one privilege to set
                tkp.Privilege1.Luid = luid
                tkp.Privilege1.Attributes = SE_PRIVILEGE_ENABLED

                ' Enables the shutdown privilege in the access token
                ' of this process: 
                NativeMethods.AdjustTokenPrivileges(tokenHandle, False, tkp, 0, IntPtr.Zero, IntPtr.Zero)

                ' Finally, calls into user32.dll to shut down the OS:
                NativeMethods.ExitWindowsEx(Param, Reason)
            Case Else
                ' Other platforms: calls ExitWindowsEx directly.
                NativeMethods.ExitWindowsEx(Param, Reason)
        End Select

    End Sub

End Module
