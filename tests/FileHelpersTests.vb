Imports FileEditing

Public Class FileHelpersTests
    Inherits UiTest

    ''' <summary>Points the helpers at a new config file, as the launcher does.</summary>
    Private Shared Function Use(text As String) As String
        Dim path As String = Config(text)
        ' The helpers read the config path from this label, so it must be set before any of them
        ' is called.
        Global.My.MyProject.Forms.FirstRunCheck.Label1.Text = path
        Return path
    End Function

    <Fact>
    Public Sub ASettingMatchesOnlyAsNameSpaceValueSemicolon()
        ' The b line has two spaces and c holds 10, so only a matches the value 1.
        Use("a 1;" & vbLf & "b  1;" & vbLf & "c 10;" & vbLf)
        Assert.True(FileHelpers.ContainsSettingNumber("a", 1))
        Assert.True(FileHelpers.ContainsSettingText("a", "1"))
        Assert.False(FileHelpers.ContainsSettingNumber("b", 1))
        Assert.False(FileHelpers.ContainsSettingNumber("c", 1))
    End Sub

    <Fact>
    Public Sub ReplacingRewritesEveryMatchOfTheWholeName()
        ' Both x lines, quoted or bare, are rewritten as numbers, while xy is skipped because its
        ' name is longer.
        Dim path As String = Use("x 1;" & vbLf & "x ""2"";" & vbLf & "xy 3;" & vbLf)
        FileHelpers.ReplaceSettingNumber("x", 5)
        Assert.Equal("x 5;" & vbLf & "x 5;" & vbLf & "xy 3;" & vbLf, File.ReadAllText(path))
        FileHelpers.ReplaceSettingText("xy", "t")
        Assert.Equal("x 5;" & vbLf & "x 5;" & vbLf & "xy ""t"";" & vbLf, File.ReadAllText(path))
    End Sub

    <Fact>
    Public Sub ReadingGivesTheFirstQuotedValueOrNothing()
        ' The namesake line shares a prefix with name but is skipped, and the first name line wins
        ' over the second.
        Use("// c" & vbLf & "namesake ""x"";" & vbLf & "name ""one"";" & vbLf & "name ""two"";" & vbLf)
        Assert.Equal("one", FileHelpers.ReadSettingValue("name"))
        ' A key absent from the file reads as Nothing rather than an empty string.
        Assert.Null(FileHelpers.ReadSettingValue("missing"))
    End Sub

    <Fact>
    Public Sub RemoveFileAttributeClearsOnlyTheGivenFlag()
        Dim path As String = Config()
        File.SetAttributes(path, FileAttributes.ReadOnly)
        ' SetAttributes left only ReadOnly on the file, so clearing Archive must not touch it.
        FileHelpers.RemoveFileAttribute(path, FileAttribute.Archive)
        Assert.True(File.GetAttributes(path).HasFlag(FileAttributes.ReadOnly))
        FileHelpers.RemoveFileAttribute(path, FileAttribute.ReadOnly)
        Assert.False(File.GetAttributes(path).HasFlag(FileAttributes.ReadOnly))
    End Sub
End Class
