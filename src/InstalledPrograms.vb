' Looks up the current user's Start Menu folder path, writes it to the console and returns True.
Option Explicit On

Module InstalledPrograms
    Public Function sendFilesForDirectory(ByVal dir As String)
    End Function

    Public Function GetInstalledApps() As Object
        Dim pathToStartMenu As String = Environment.GetFolderPath(System.Environment.SpecialFolder.StartMenu)
        Console.WriteLine(pathToStartMenu)
        Return True

    End Function
End Module
