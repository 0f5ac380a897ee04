' Utils: string, file, log and script helpers shared by the forms and classes.
Module Utils

    ''' <summary>
    ''' True when s holds a script (it starts with SCRIPT_TAG); code is then the script itself.
    ''' </summary>
    Public Function stringIsCode(ByVal s As String, ByRef code As String) As Boolean
        If s Is Nothing OrElse Not s.StartsWith(SCRIPT_TAG) Then Return False
        code = s.Substring(SCRIPT_TAG.Length)
        Return True
    End Function

    ''' <summary>
    ''' The file name of a path (either slash), without its extension when stripExtension is set.
    ''' </summary>
    Public Function GetFileNameFromPath(ByVal path As String, Optional ByVal stripExtension As Boolean = False) As String
        Dim fileName As String = Mid(path, InStrRev(path.Replace("/", "\"), "\") + 1)
        If stripExtension And InStrRev(fileName, ".") > 1 Then
            fileName = Left(fileName, InStrRev(fileName, ".") - 1)
        End If
        Return fileName
    End Function

    ''' <summary>
    ''' The 0-based position of name in a Collection of names, compared without regard to case; -1
    ''' where it is not there.
    ''' </summary>
    Public Function indexOfName(ByVal names As Collection, ByVal name As String) As Integer
        For i As Integer = 1 To names.Count
            If LCase(names(i)) = LCase(name) Then Return i - 1
        Next
        Return -1
    End Function

    Public Sub writeDebugLog(ByVal entry As String, Optional ByVal data As String = "")
        Debug.WriteLine(entry & " " & data)
    End Sub

    Public Sub debugPrint(ByVal entry As String)
        Debug.Print(entry)
    End Sub

    Public Sub deleteFile(ByVal fileName As String)
        If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
    End Sub

    Public Function strLeft(ByVal s As String, ByVal length As Integer) As String
        Return Left(s, length)
    End Function

    Public Function strRight(ByVal s As String, ByVal length As Integer) As String
        Return Right(s, length)
    End Function

    ''' <summary>
    ''' Runs a VBScript through Windows' script control; with showErrors an error is shown.
    ''' </summary>
    Public Function runScript(ByVal code As String, ByVal showErrors As Boolean) As Boolean
        Try
            Dim scriptControl As Object = CreateObject("MSScriptControl.ScriptControl")
            scriptControl.Language = "VBScript"
            scriptControl.ExecuteStatement(code)
            Return True
        Catch ex As Exception
            If showErrors Then MsgBox("Script error: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs a VBScript and returns the value of its last line.
    ''' </summary>
    Public Function runScriptWithOutput(ByVal script As String, ByVal showErrors As Boolean, ByVal allowUI As Boolean) As String
        Try
            Dim scriptControl As Object = CreateObject("MSScriptControl.ScriptControl")
            scriptControl.Language = "VBScript"
            scriptControl.AllowUI = allowUI
            Dim lastLine As Integer = InStrRev(script, vbNewLine)
            If lastLine > 0 Then
                scriptControl.ExecuteStatement(Left(script, lastLine - 1))
                script = Mid(script, lastLine + Len(vbNewLine))
            End If
            Return CStr(scriptControl.Eval(script))
        Catch ex As Exception
            If showErrors Then MsgBox("Script error: " & ex.Message)
            Return ""
        End Try
    End Function
End Module
