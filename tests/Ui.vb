Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a fresh start (no stored settings, no files on the stand-in drive), a
''' thread of the test's own as the program's UI thread (the program's default forms are one set a
''' thread), a config file, and an answer to each window that the program opens while a test runs.
''' </summary>
Public MustInherit Class UiTest
    Protected Const Sample As String = "// config" & vbLf & "r_fullscreen 1;" & vbLf & "cl_allowDownload 0;" & vbLf &
        "r_aaSamples ""4"";" & vbLf & "r_customMode ""1280x1024"";" & vbLf & "scr_uav_scalar ""0.5"";" & vbLf &
        "con_outputSliderPos ""2000"";" & vbLf & "r_gpuName ""TestGPU"";" & vbLf & "com_maxpackets ""30"";" & vbLf &
        "rate ""25000"";" & vbLf

    ''' <summary>
    ''' The program's name for its settings: Application.ProductName as the program's own code
    ''' reads it here, where the test runner gives it no entry assembly.
    ''' </summary>
    Protected Shared ReadOnly Product As String = Reflection.CustomAttributeExtensions.
        GetCustomAttribute(Of Reflection.AssemblyProductAttribute)(GetType(BlackOpsConfig.Main).Assembly).Product

    Protected Shared Function Stored(name As String) As String
        Return GetSetting(Product, Product, name)
    End Function

    Protected Sub New()
        Try
            DeleteSetting(Product)
        Catch ex As ArgumentException
        End Try
        For Each name In {"C:/Config.xml", "C:/CODSTUFF.txt"}
            File.Delete(name)
        Next
    End Sub

    ''' <summary>Writes a config file and returns its full path.</summary>
    Protected Shared Function Config(Optional text As String = Sample) As String
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllText(path, text)
        Return path
    End Function

    Protected Shared Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Opens the settings window on a config file, as the launcher does.</summary>
    Protected Shared Function OpenSettings(path As String) As BlackOpsConfig.Main
        Global.My.MyProject.Forms.FirstRunCheck.Label1.Text = path
        Dim main As New BlackOpsConfig.Main()
        main.Show()
        Return main
    End Function

    ''' <summary>Runs an action with each window it opens answered by reply; gives their titles.</summary>
    Protected Shared Function Answering(reply As Action(Of Form), action As Action) As List(Of String)
        Using windows As New Windows(reply)
            action()
            Return windows.Titles
        End Using
    End Function

    ''' <summary>Clicks the button that bears the given text somewhere on a window.</summary>
    Protected Shared Sub Press(window As Control, text As String)
        For Each control As Control In window.Controls
            If TypeOf control Is Button AndAlso control.Text.Replace("&", "") = text Then
                CType(control, Button).PerformClick()
                Return
            End If
            Press(control, text)
        Next
    End Sub

    ''' <summary>Answers a message box with Yes, or OK where it has no Yes.</summary>
    Protected Shared Sub Agree(box As Form)
        Press(box, "Yes")
        Press(box, "OK")
    End Sub

    ''' <summary>Types a path into the file dialog's name box and opens it.</summary>
    Protected Shared Sub Choose(dialog As Form, path As String)
        dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Press(dialog, "Open")
    End Sub
End Class

''' <summary>
''' While it lives, hands each window that opens on this thread to the test's reply (posted, so
''' that a reply may itself wait on a window) and keeps its title, so that no dialog blocks a test.
''' </summary>
Public Class Windows
    Implements IDisposable
    Public ReadOnly Titles As New List(Of String)
    Private ReadOnly seen As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
    Private ReadOnly reply As Action(Of Form)
    Private WithEvents Poll As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Public Sub New(reply As Action(Of Form))
        Me.reply = reply
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles Poll.Tick
        seen.RemoveAll(Function(window) Not window.Visible)
        For Each window In Application.OpenForms.Cast(Of Form)().ToList()
            If window.Visible AndAlso Not seen.Contains(window) Then
                seen.Add(window)
                Titles.Add(window.Text)
                window.BeginInvoke(reply, window)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Poll.Dispose()
    End Sub
End Class
