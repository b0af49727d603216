' Stand-in for the product's preuninstaller.exe, which is not in this repository: it records the
' install folder given as its argument where the uninstaller reads it, then starts the
' uninstaller built beside it.
Imports Microsoft.Win32
Module preuninstaller
    Sub Main(ByVal args As String())
        Registry.SetValue("HKEY_CURRENT_USER\Software\Create A Shortcut", "path", args(0))
        Process.Start(AppDomain.CurrentDomain.BaseDirectory & "Uninstaller.exe")
    End Sub
End Module
