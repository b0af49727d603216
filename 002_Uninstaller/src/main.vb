' Removes a shell menu entry and its registry keys, then deletes the install folder. On load the
' form reads the install path from the current user's "Software\Create A Shortcut" key into
' lblpath. The uninstall handler deletes the registry keys first and then deletes the folder shown
' in lblpath.
Imports Microsoft.Win32
Imports System.IO
Public Class main
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Application.Exit()
    End Sub

    Private Sub btnuninstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuninstall.Click
        Dim regkey As RegistryKey
        Try
            ' All five deletions depend on this one key under "*\shell" existing; if it is absent,
            ' they are skipped.
            If My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\Create A Shortcut") IsNot Nothing Then
                regkey = Registry.ClassesRoot.OpenSubKey("*\Shell", True)
                regkey.DeleteSubKeyTree("Create A Shortcut")
                regkey.Close()
                regkey = Registry.ClassesRoot.OpenSubKey("Folder\Shell", True)
                regkey.DeleteSubKeyTree("Create A Shortcut")
                regkey.Close()
                regkey = Registry.LocalMachine.OpenSubKey("Software", True)
                regkey.DeleteSubKeyTree("Create A Shortcut")
                regkey.Close()
                regkey = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Uninstall", True)
                regkey.DeleteSubKeyTree("Create A Shortcut")
                regkey.Close()
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.DeleteSubKeyTree("Create A Shortcut")
                regkey.Close()
            End If
        Catch ex As Exception
            ' A failure stops the remaining deletions, but keys already deleted stay deleted.
            MsgBox("The menu items could not be removed: " & ex.Message)
            btnuninstall.Enabled = False
            btncancel.Text = "Close"
            Exit Sub
        End Try

        ' The folder is deleted only when the registry step did not fail.
        Try
            ' The delete is recursive and uses the path shown in the label.
            Directory.Delete(lblpath.Text, True)
        Catch ex As Exception
            MsgBox("The install folder could not be deleted: " & ex.Message)
        End Try
        btnuninstall.Enabled = False
        btncancel.Text = "Close"
    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Create A Shortcut", True)
        ' If the key is absent, regkey is Nothing and the label gets Nothing.
        lblpath.Text = regkey?.GetValue("path")
        regkey?.Close()
    End Sub
End Class
