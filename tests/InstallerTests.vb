Imports Create_A_Shortcut_Installer
Public Class InstallerTests
    Inherits InstallTest

    <Fact>
    Public Sub StartHidesInstallOnlyWhenTheFileMenuKeyExists()
        Using installer As New main
            installer.Show()
            Assert.True(installer.btninstall.Visible)
            Assert.True(installer.btninstall.Enabled)
        End Using
        ' The key is created empty and closed at once. Its presence alone is what the second form
        ' is expected to react to, and Dispose deletes it afterwards.
        Registry.ClassesRoot.CreateSubKey("*\shell\Create A Shortcut").Close()
        Using installer As New main
            installer.Show()
            Assert.False(installer.btninstall.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub InstallWritesTheFilesAndTheRegistryEntries()
        Using installer As main = Install()
            Dim resources = GetType(main).Assembly
            ' Each embedded resource must land unchanged in the install folder. Comparing whole
            ' byte arrays catches truncated copies as well as changed content.
            For Each name As String In {"CreateAShortcut.exe", "Interop.IWshRuntimeLibrary.dll", "preuninstaller.exe", "Release Notes.txt", "www.mivaren.com.url"}
                Dim embedded As New MemoryStream
                resources.GetManifestResourceStream("Create_A_Shortcut_Installer." & name).CopyTo(embedded)
                Assert.Equal(embedded.ToArray(), File.ReadAllBytes(Path.Combine(temp, "Create A Shortcut", name)))
            Next
            ' Both the program path and %1 are quoted, so a path with spaces, such as the folder
            ' named Create A Shortcut, stays one argument. The expected value reads
            ' "<folder>\CreateAShortcut.exe" "%1".
            Dim command As String = """" & folder & "\CreateAShortcut.exe"" ""%1"""
            ' An empty value name reads the key's default value. A missing key returns Nothing,
            ' which fails the comparison.
            Assert.Equal(command, Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\Create A Shortcut\command", "", Nothing))
            Assert.Equal(command, Registry.GetValue("HKEY_CLASSES_ROOT\Folder\shell\Create A Shortcut\command", "", Nothing))
            Assert.Equal(folder, Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Create A Shortcut", "", Nothing))
            Assert.Equal(folder & "\preuninstaller.exe", Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "UninstallString", Nothing))
            ' After a successful install, the form is expected to reach its finished state:
            ' Install is disabled, Cancel is relabelled Close, and the two extra controls are
            ' shown.
            Assert.False(installer.btninstall.Enabled)
            Assert.Equal("Close", installer.btncancel.Text)
            Assert.True(installer.LinkLabel2.Visible)
            Assert.True(installer.picdonate.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        Using installer As New main
            installer.Show()
            installer.btncancel.PerformClick()
            Assert.False(installer.Visible)
        End Using
    End Sub
End Class
