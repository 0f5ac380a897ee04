' Globals: the separators of the phone protocol and the tags of scripts stored in key strings.
Module Globals
    ' Field, unit and group separators of the phone protocol.
    Public ReadOnly EORChar As String = Chr(30)
    Public ReadOnly EOUChar As String = Chr(31)
    Public ReadOnly EOGChar As String = Chr(29)

    ' A key string starting with SCRIPT_TAG holds a VBScript instead of keys.
    Public Const SCRIPT_TAG As String = "#SCRIPT#"
    ' What a text box shows in place of a script.
    Public Const SCRIPT_DISPLAY_TAG As String = "[Script]"
End Module
