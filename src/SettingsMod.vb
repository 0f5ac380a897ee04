' SettingsMod: the key settings (FunctionKeys, ProgramKeys, ProgramKeysManaged), each kept as a file in the user's application-data folder.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Module SettingsMod

    Private Function getSettingsFile(ByVal key As String) As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "AirMouse")
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, key & ".dat")
    End Function

    ''' <summary>
    ''' The HashMap stored under key, or an empty one where none is stored.
    ''' </summary>
    Public Function getSettingsForKey(ByVal key As String) As HashMap
        Dim fileName As String = getSettingsFile(key)
        If Not File.Exists(fileName) Then Return New HashMap
        Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read)
            Return DirectCast(New BinaryFormatter().Deserialize(stream), HashMap)
        End Using
    End Function

    Public Sub saveSettingsForKey(ByVal key As String, ByVal settings As HashMap)
        Using stream As New FileStream(getSettingsFile(key), FileMode.Create)
            Dim formatter As New BinaryFormatter()
            formatter.Serialize(stream, settings)
        End Using
    End Sub
End Module
