' Registers a shell context-menu command for files and folders and installs its program files. On
' load, the form checks the registry for an existing command and hides Install if it finds one.
' Install writes the menu keys, an application key and an Add/Remove Programs entry, all pointing
' into the folder in txtpath. It then creates that folder and extracts the embedded files into it.
' Browse fills txtpath from a folder picker, and the release-notes link reads the install folder
' back from the registry.
Imports System.IO
Imports Microsoft.Win32
Public Class main

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check Installed Version
        Dim installedWIN7 As RegistryKey = Registry.ClassesRoot.OpenSubKey("*\shell\Create A Shortcut")
        Try
            If installedWIN7 IsNot Nothing Then
                ' An existing key counts as installed, so the button is hidden rather than just
                ' disabled.
                btninstall.Visible = False
            Else
                btninstall.Enabled = True
                btninstall.Text = "Install"
            End If
        Catch
            MsgBox("Create A Shortcut is allready installed on this system. Use Control Panel\Programs and Features to Uninstall")
        End Try
        ' The null-conditional call closes the key only when it was actually opened.
        installedWIN7?.Close()
    End Sub

    Private Sub btninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btninstall.Click
        'I'm lazy and won't look up the registry strings so I'll just add them here:
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Create A Shortcut", "", "Create A Shortcut")
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Create A Shortcut", "icon", txtpath.Text & "\CreateAShortcut.exe")
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Create A Shortcut", "Position", "Bottom")
        ' For txtpath "C:\Apps\Create A Shortcut" this stores "C:\Apps\Create A
        ' Shortcut\CreateAShortcut.exe" "%1"; the quotes keep paths with spaces whole, and the
        ' shell replaces %1 with the clicked item's path.
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Create A Shortcut\command", "", """" & txtpath.Text & "\CreateAShortcut.exe"" ""%1""")
        ' The same command again under Folder, so it also appears on folders.
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Create A Shortcut", "", "Create A Shortcut")
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Create A Shortcut", "icon", txtpath.Text & "\CreateAShortcut.exe")
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Create A Shortcut", "Position", "Bottom")
        My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Create A Shortcut\command", "", """" & txtpath.Text & "\CreateAShortcut.exe"" ""%1""")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Create A Shortcut", "", txtpath.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Create A Shortcut", "Application Path", txtpath.Text & "\CreateAShortcut.exe")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "DisplayName", "Create A Shortcut")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "Displayicon", txtpath.Text & "\CreateAShortcut.exe")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "Publisher", "Lee Nordavio")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "InstallLocation", txtpath.Text)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "VersionMajor", "1")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "VersionMinor", "0")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "DisplayVersion", "1.0")
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "Publisher", "Lee Nordavio")
        ' An Integer value is stored as a DWORD, while the version values above are stored as
        ' strings.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "EstimatedSize", 72)
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "URLInfoAbout", "http://www.mivaren.com")
        ' Points at the uninstaller extracted below, so the two file names must match.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Uninstall\Create A Shortcut", "UninstallString", txtpath.Text & "\preuninstaller.exe")
        ' CreateDirectory does nothing if the folder exists and also creates any missing parent
        ' folders.
        Directory.CreateDirectory(txtpath.Text)
        ' Each call names an embedded item and its target path inside the install folder; the
        ' registry entries above refer to these files.
        embeddeditems.SaveToDisk("CreateAShortcut.exe", txtpath.Text & "\CreateAShortcut.exe")
        embeddeditems.SaveToDisk("Interop.IWshRuntimeLibrary.dll", txtpath.Text & "\Interop.IWshRuntimeLibrary.dll")
        embeddeditems.SaveToDisk("preuninstaller.exe", txtpath.Text & "\preuninstaller.exe")
        embeddeditems.SaveToDisk("Release Notes.txt", txtpath.Text & "\Release Notes.txt")
        embeddeditems.SaveToDisk("www.mivaren.com.url", txtpath.Text & "\www.mivaren.com.url")
        ' Disabling the button keeps a second click from running the install again.
        btninstall.Enabled = False
        btncancel.Text = "Close"
        LinkLabel2.Visible = True
        picdonate.Visible = True

    End Sub

    Private Sub btnbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowse.Click
        If installlocal.ShowDialog() = DialogResult.OK Then
            ' Picking "C:\Program Files" yields "C:\Program Files\Create A Shortcut", so the
            ' picked folder gets its own subfolder.
            txtpath.Text = installlocal.SelectedPath & "\Create A Shortcut"
        End If

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        ' Serves both to cancel and, once the caption reads Close, to leave after installing.
        Application.Exit()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.mivaren.com/")
    End Sub

    Private Sub picdonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picdonate.Click
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations@example.com&item_name=Image//www.paypal.com/cgi-bin/webscr?cmd=_donations&business=donations@example.com&item_name=Create A Shortcut Donation Page    Thank You for your Contribution&&no_shipping=0&no_note=0&currency_code=USD&lc=US&bn=PP%2dDonationsBF&charset=UTF%2d8")
    End Sub

    ''' <summary>
    ''' GetValue falls back to txtpath.Text when the key or value is missing.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' The folder that the install recorded, even if txtpath.Text was changed since.
        System.Diagnostics.Process.Start(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Create A Shortcut", "", txtpath.Text) & "\Release Notes.txt")
    End Sub
End Class
