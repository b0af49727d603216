' Installs through the installer's own form into a new folder under a temporary folder, and leaves
' no registry keys or folders behind.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public MustInherit Class InstallTest
    Implements IDisposable

    ''' <summary>
    ''' GetRandomFileName only builds a name and does not create anything on disk, so a test's own
    ''' steps are what make this folder.
    ''' </summary>
    Protected ReadOnly temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Protected ReadOnly folder As String = temp & "\Create A Shortcut"

    ''' <summary>
    ''' The form is shown before the path is typed and the button clicked, because PerformClick
    ''' raises Click only on a control that is visible and enabled. The caller owns the returned
    ''' form and must dispose it.
    ''' </summary>
    Protected Function Install() As Create_A_Shortcut_Installer.main
        Dim installer As New Create_A_Shortcut_Installer.main
        installer.Show()
        installer.txtpath.Text = folder
        installer.btninstall.PerformClick()
        Return installer
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passing False lets cleanup finish when a test never created the key.
        For Each key As String In {"*\shell\Create A Shortcut", "Folder\shell\Create A Shortcut"}
            Registry.ClassesRoot.DeleteSubKeyTree(key, False)
        Next
        For Each key As String In {"Software\Create A Shortcut", "Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut"}
            Registry.LocalMachine.DeleteSubKeyTree(key, False)
        Next
        Registry.CurrentUser.DeleteSubKeyTree("Software\Create A Shortcut", False)
        ' The recursive delete also removes the installed files.
        If Directory.Exists(temp) Then Directory.Delete(temp, True)
    End Sub
End Class
