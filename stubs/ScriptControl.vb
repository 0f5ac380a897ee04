' Stand-in for Windows' script control (ProgId MSScriptControl.ScriptControl): it runs no VBScript, it writes each script it is given to stdout.
Imports System.Runtime.InteropServices

<ProgId("MSScriptControl.ScriptControl")> _
Public Class ScriptControl
    Public Language As String
    Public AllowUI As Boolean

    Public Sub ExecuteStatement(ByVal statement As String)
        Console.WriteLine("Script (" & Language & "): " & statement)
    End Sub

    Public Function Eval(ByVal expression As String) As Object
        Console.WriteLine("Script (" & Language & ") eval: " & expression)
        Return ""
    End Function
End Class
