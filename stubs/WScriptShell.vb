' STAND-IN: the Windows shell's "WScript.Shell" object, which does not exist off Windows.
' It is built into the program so that CreateObject("WScript.Shell") finds it by its ProgId.
' A shortcut's Save writes a plain text link file holding its target path, not a Windows .lnk.
<System.Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function CreateShortcut(path As String) As WScriptShortcut
        Return New WScriptShortcut With {.FullName = path}
    End Function
End Class

Public Class WScriptShortcut
    Public Property FullName As String
    Public Property TargetPath As String

    Public Sub Save()
        IO.File.WriteAllText(FullName, TargetPath)
    End Sub
End Class
