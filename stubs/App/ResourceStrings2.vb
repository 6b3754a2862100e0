' Stand-in for App.ResourceStrings2, compiled into App: the program hides these strings from a reader.
' None is decoded here, so every number returns an empty string.
Namespace App
    Friend Module ResourceStrings2
        Public Function c1d3d2124ef2bfdfcb290dbf56777f021(ByVal number As Integer) As String
            Return ""
        End Function

        Public Function GetString(ByVal number As Integer) As String
            Return ""
        End Function
    End Module
End Namespace
