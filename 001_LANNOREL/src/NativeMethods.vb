Imports System.Runtime.InteropServices

''' <summary>
''' The Windows API calls ExitWindows and SetPrivilege make: the token calls of advapi32.dll and
''' ExitWindowsEx of user32.dll.
''' </summary>
Friend NotInheritable Class NativeMethods
    ''' <summary>
    ''' Flag values passed to ExitWindowsEx to choose a log off, a shutdown or a reboot.
    ''' </summary>
    Public Enum ExitWindows As UInteger
        LogOff = &H0
        ShutDown = &H1
        Reboot = &H2
    End Enum

    Public Enum ShutdownReason As UInteger
        MajorHardware = &H10000
    End Enum

    ''' <summary>
    ''' Pack 4 places the 8-byte Luid straight after the 4-byte count with no padding. This matches
    ''' the native layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=4)>
    Public Structure LUID_AND_ATTRIBUTES
        ''' <summary>
        ''' The privilege's locally unique identifier held as one 64-bit integer.
        ''' LookupPrivilegeValue fills it through ByRef.
        ''' </summary>
        Public Luid As Long
        Public Attributes As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=4)>
    Public Structure TOKEN_PRIVILEGES
        Public PrivilegeCount As Integer
        ''' <summary>
        ''' Room for exactly one entry, so PrivilegeCount must be 1 for each call.
        ''' </summary>
        Public Privilege1 As LUID_AND_ATTRIBUTES
    End Structure

    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error read the reason after a False return.
    ''' </summary>
    <DllImport("advapi32.dll", SetLastError:=True)>
    Public Shared Function OpenProcessToken(ProcessHandle As IntPtr, DesiredAccess As Integer, ByRef TokenHandle As IntPtr) As Boolean
    End Function

    <DllImport("advapi32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
    Public Shared Function LookupPrivilegeValue(lpSystemName As String, lpName As String, ByRef lpLuid As Long) As Boolean
    End Function

    <DllImport("advapi32.dll", SetLastError:=True)>
    Public Shared Function AdjustTokenPrivileges(TokenHandle As IntPtr, DisableAllPrivileges As Boolean, ByRef NewState As TOKEN_PRIVILEGES, BufferLength As Integer, PreviousState As IntPtr, ReturnLength As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", SetLastError:=True)>
    Public Shared Function ExitWindowsEx(uFlags As ExitWindows, dwReason As ShutdownReason) As Boolean
    End Function
End Class
