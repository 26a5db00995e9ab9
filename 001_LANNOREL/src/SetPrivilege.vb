''' <summary>
''' Enables in the process's token the privileges the kit needs to take ownership of files and
''' set their access rules.
''' </summary>
Module SetPrivilege
    Private ReadOnly privileges As String() = {"SeTakeOwnershipPrivilege", "SeRestorePrivilege", "SeBackupPrivilege", "SeSecurityPrivilege"}

    Public Function SetPrivileges() As Boolean
        Dim token As IntPtr = IntPtr.Zero
        If Not NativeMethods.OpenProcessToken(Process.GetCurrentProcess().Handle, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, token) Then Return False
        For Each name As String In privileges
            Dim tkp As New NativeMethods.TOKEN_PRIVILEGES
            tkp.PrivilegeCount = 1
            tkp.Privilege1.Attributes = SE_PRIVILEGE_ENABLED
            If Not NativeMethods.LookupPrivilegeValue(Nothing, name, tkp.Privilege1.Luid) Then Return False
            If Not NativeMethods.AdjustTokenPrivileges(token, False, tkp, 0, IntPtr.Zero, IntPtr.Zero) Then Return False
        Next
        Return True
    End Function
End Module
