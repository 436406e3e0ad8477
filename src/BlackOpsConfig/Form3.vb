Namespace BlackOpsConfig
Public Class Form3
    ''' <summary>
    ''' The About box: the program's name and version, as Application reports them.
    ''' </summary>
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = Application.ProductName & " " & Application.ProductVersion
    End Sub
End Class
End Namespace
