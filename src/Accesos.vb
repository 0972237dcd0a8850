Module Accesos
    'Crea <folder>/<name>.lnk que apunta a target, como lo hace el shell de Windows.
    Sub CreateShortCut(target As String, folder As String, name As String)
        Dim shell As Object = CreateObject("WScript.Shell")
        Dim acceso As Object = shell.CreateShortcut(folder & "/" & name & ".lnk")
        acceso.TargetPath = target
        acceso.Save()
    End Sub
End Module
