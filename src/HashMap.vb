' HashMap: the settings and lookup table of the program, a Hashtable whose string keys ignore case.
Imports System.Runtime.Serialization

<Serializable()> _
Public Class HashMap
    Inherits Hashtable

    Public Sub New()
        MyBase.New(StringComparer.OrdinalIgnoreCase)
    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New(info, context)
    End Sub

    ''' <summary>
    ''' Adds the key or replaces its value.
    ''' </summary>
    Public Sub setValue(ByVal key As Object, ByVal value As Object)
        Me(key) = value
    End Sub
End Class
