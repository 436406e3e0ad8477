Imports System.IO
Imports System.Text.RegularExpressions
Imports BlackOpsConfig

Namespace FileEditing
''' <summary>
''' Every helper works on the file named in FirstRunCheck.Label1.Text, so that label must hold the
''' config path first; read and write errors are swallowed.
''' </summary>
Module FileHelpers
    Public Const Quote As String = """"

    Public Function ContainsSettingNumber(settingName As String, value As Integer) As Boolean ' Config value Is set?
        Try
            Dim configPath As String = FirstRunCheck.Label1.Text
            Dim content As String = File.ReadAllText(configPath)
            ' Matches only the exact form with one space; for example, name x with value 85 looks
            ' for "x 85;".
            If content.Contains(settingName & " " & value & ";") Then ' Find text in config
                Return True ' Exit with true if found
            End If
        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function
    Public Function ContainsSettingText(settingName As String, value As String) As Boolean
        Try
            Dim configPath As String = FirstRunCheck.Label1.Text
            Dim content As String = File.ReadAllText(configPath)
            If content.Contains(settingName & " " & value & ";") Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
        Return False
    End Function
    Public Sub ReplaceSettingNumber(settingName As String, value As Integer) ' Change int values
        Try
            Dim configPath As String = FirstRunCheck.Label1.Text
            Dim content As String = File.ReadAllText(configPath)
            ' The name is used as a regex without escaping and must end at a word boundary, so a
            ' longer name that starts with it is left alone; ".*;" runs to the last semicolon on
            ' the line, and every match in the file is rewritten.
            Dim pattern As New Regex(settingName & "\b.*;")
            Dim result As String = pattern.Replace(content, settingName & " " & value & ";")
            File.WriteAllText(configPath, result)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Public Sub ReplaceSettingDecimal(settingName As String, value As Double) ' Change sens int values
        Try
            Dim configPath As String = FirstRunCheck.Label1.Text
            Dim content As String = File.ReadAllText(configPath)
            Dim pattern As New Regex(settingName & "\b.*;")
            ' The double is written with a point whatever the culture, so 0.5 stays "0.5".
            Dim result As String = pattern.Replace(content, settingName & " " & value.ToString(Globalization.CultureInfo.InvariantCulture) & ";")

            File.WriteAllText(configPath, result)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Public Sub ReplaceSettingText(settingName As String, value As String) ' Change string values
        Try
            Dim configPath As String = FirstRunCheck.Label1.Text
            Dim content As String = File.ReadAllText(configPath)
            Dim pattern As New Regex(settingName & "\b.*;")
            Dim result As String = pattern.Replace(content, settingName & " " & Quote & value & Quote & ";")
            File.WriteAllText(configPath, result)
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Public Function ReadSettingValue(settingName As String) As String ' Get value required
        Try
            Dim content As String
            Dim configPath As String = FirstRunCheck.Label1.Text
            content = File.ReadAllText(configPath)
            ' Only the first line that starts with the whole name is used, and the value must be
            ' quoted: name "abc"; yields abc. A missing name or an unquoted value returns Nothing.
            Dim lines As String() = Regex.Split(content, "(?:\r\n|\r|\n)" + settingName + "\b(?:\s|.+|)")
            Dim parts As String() = lines(1).Split(""""c)
            Dim settingValue As String = parts(1)
            Return settingValue
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Clears only the given flag and keeps the others.
    ''' </summary>
    Public Sub RemoveFileAttribute(filePath As String, attribute As FileAttribute)
        Dim current As FileAttributes = File.GetAttributes(filePath)
        File.SetAttributes(filePath, current And Not attribute)
    End Sub
End Module
End Namespace
