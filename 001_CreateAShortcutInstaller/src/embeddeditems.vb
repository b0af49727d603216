Imports System.IO
Imports System.Reflection
Module embeddeditems

    ''' <summary>
    ''' Writes the installer's embedded file of that name to FileName, byte for byte, replacing a
    ''' file that is there.
    ''' </summary>
    Public Sub SaveToDisk(ByVal ResourceName As String, ByVal FileName As String)
        Using resource As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("Create_A_Shortcut_Installer." & ResourceName)
            Using file As New FileStream(FileName, FileMode.Create)
                resource.CopyTo(file)
            End Using
        End Using
    End Sub
End Module
