' Stands for Windows Script Host's WScript.Shell COM object, which Mono has not: CreateObject makes
' this class by its ProgId. Only the members the programs call: CreateShortcut, and the shortcut's
' TargetPath, WindowStyle and Save, which writes the shortcut file naming its target (as text, not
' the binary .lnk format). Like Windows, it does not make a missing folder.
<ProgId("WScript.Shell")>
Public Class WshShell
    Public Function CreateShortcut(PathLink As String) As WshShortcut
        Return New WshShortcut With {.FullName = PathLink}
    End Function
End Class

Public Class WshShortcut
    Public FullName As String
    Public TargetPath As String = ""
    Public WindowStyle As Integer = 1

    Public Sub Save()
        File.WriteAllText(FullName, "[Shortcut]" & vbCrLf & "TargetPath=" & TargetPath & vbCrLf & "WindowStyle=" & WindowStyle & vbCrLf)
    End Sub
End Class
