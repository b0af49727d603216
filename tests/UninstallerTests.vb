Imports Uninstaller
''' <summary>
''' Every test here relies on Dispose in the base class to remove the keys and the folder it
''' installs or records.
''' </summary>
Public Class UninstallerTests
    Inherits InstallTest

    ' Records the install folder as the preuninstaller stand-in does.
    Private Sub RecordFolder()
        ' Registry.SetValue creates the key when it is missing, so this works before or after an
        ' install.
        Registry.SetValue("HKEY_CURRENT_USER\Software\Create A Shortcut", "path", folder)
    End Sub

    ' Clicks Uninstall and closes the message box that the click shows.
    Private Sub UninstallClosingMessages(ByVal uninstaller As main)
        ' The WinForms timer ticks through the message loop that a modal window runs, so its
        ' handler can run while PerformClick is still blocked inside the click. Using disposes the
        ' timer once the click returns, which stops further ticks.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       ' The open forms are copied to a list before any are
                                       ' closed, because closing a form changes
                                       ' Application.OpenForms during the loop. The Modal filter
                                       ' keeps the uninstaller window itself open.
                                       For Each message As Form In Application.OpenForms.OfType(Of Form).Where(Function(form) form.Modal).ToList()
                                           message.Close()
                                       Next
                                   End Sub
            timer.Start()
            uninstaller.btnuninstall.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub StartHoldsTheRecordedFolder()
        Using uninstaller As New main
            uninstaller.Show()
            ' With no recorded value, the label is expected to stay empty.
            Assert.Equal("", uninstaller.lblpath.Text)
        End Using
        RecordFolder()
        Using uninstaller As New main
            uninstaller.Show()
            Assert.Equal(folder, uninstaller.lblpath.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UninstallDeletesTheKeysAndTheFolder()
        ' Install is called only for the files and keys it leaves behind. The form is disposed
        ' straight away so the uninstaller works on a finished install.
        Install().Dispose()
        RecordFolder()
        Using uninstaller As New main
            uninstaller.Show()
            ' PerformClick runs the handler synchronously, so the asserts below see the uninstall
            ' already done.
            uninstaller.btnuninstall.PerformClick()
            Assert.Null(Registry.ClassesRoot.OpenSubKey("*\shell\Create A Shortcut"))
            Assert.Null(Registry.ClassesRoot.OpenSubKey("Folder\shell\Create A Shortcut"))
            Assert.Null(Registry.LocalMachine.OpenSubKey("Software\Create A Shortcut"))
            Assert.Null(Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut"))
            Assert.Null(Registry.CurrentUser.OpenSubKey("Software\Create A Shortcut"))
            Assert.False(Directory.Exists(Path.Combine(temp, "Create A Shortcut")))
            Assert.False(uninstaller.btnuninstall.Enabled)
            Assert.Equal("Close", uninstaller.btncancel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UninstallWithoutTheFileMenuKeyLeavesTheOtherKeysAndDeletesTheFolder()
        Install().Dispose()
        ' This overload throws if the key is absent, but Install has just created it.
        Registry.ClassesRoot.DeleteSubKeyTree("*\shell\Create A Shortcut")
        RecordFolder()
        Using uninstaller As New main
            uninstaller.Show()
            uninstaller.btnuninstall.PerformClick()
            Assert.NotNull(Registry.ClassesRoot.OpenSubKey("Folder\shell\Create A Shortcut"))
            Assert.NotNull(Registry.LocalMachine.OpenSubKey("Software\Create A Shortcut"))
            Assert.NotNull(Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut"))
            Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\Create A Shortcut"))
            Assert.False(Directory.Exists(Path.Combine(temp, "Create A Shortcut")))
        End Using
    End Sub

    <Fact>
    Public Sub UninstallStopsWhenAStepFails()
        Install().Dispose()
        ' Without the Folder key, a step of the uninstall fails. The keys after that step and the
        ' folder are expected to remain, while the form still switches to its finished state.
        Registry.ClassesRoot.DeleteSubKeyTree("Folder\shell\Create A Shortcut")
        RecordFolder()
        Using uninstaller As New main
            uninstaller.Show()
            UninstallClosingMessages(uninstaller)
            Assert.NotNull(Registry.LocalMachine.OpenSubKey("Software\Create A Shortcut"))
            Assert.True(Directory.Exists(Path.Combine(temp, "Create A Shortcut")))
            Assert.False(uninstaller.btnuninstall.Enabled)
            Assert.Equal("Close", uninstaller.btncancel.Text)
        End Using
        ' The second run finds neither the key nor the folder and is still expected to end with
        ' Close. Dispose then skips the folder because Directory.Exists is false.
        Directory.Delete(temp, True)
        Using uninstaller As New main
            uninstaller.Show()
            UninstallClosingMessages(uninstaller)
            Assert.Equal("Close", uninstaller.btncancel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        ' The folder is recorded so the form starts with a path, as it would after the
        ' preuninstaller.
        RecordFolder()
        Using uninstaller As New main
            uninstaller.Show()
            uninstaller.btncancel.PerformClick()
            Assert.False(uninstaller.Visible)
        End Using
    End Sub
End Class
