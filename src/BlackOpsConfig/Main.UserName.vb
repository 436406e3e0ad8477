' Fills a 50-character buffer through another GetUserName overload and returns its text.
Namespace BlackOpsConfig
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Public Function GetUserName() As String
        Dim buffer As String = New String(" "c, 50)
        Dim size As Integer = 50
        GetUserName(buffer, size)
        ' The text ends at the first null character; if there is none, IndexOf returns -1 and
        ' Substring throws.
        Return buffer.Substring(0, buffer.IndexOf(vbNullChar))
    End Function
End Class
End Namespace
