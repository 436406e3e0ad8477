' Stand-in for the program's hidden-string loader: it decodes nothing and gives back the number it
' is handed, as text (26780 gives "26780"), so every caller gets a distinct, non-empty value.
Namespace ResourceLoader
    Public Class NativeLoader
        Public Shared Function GetString(index As Integer) As String
            Return CStr(index)
        End Function
    End Class
End Namespace
