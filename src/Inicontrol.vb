Imports System.IO

Module Inicontrol

    ' fmDbList hands the picked DB name back to its caller here.
    Public ReturnValueString As String

    ' The settings are key=value lines in dbbackup.ini beside the exe.
    Function IniFilePath() As String
        Return Path.Combine(My.Application.Info.DirectoryPath, "dbbackup.ini")
    End Function

    Function ReadIniValue(ByVal key As String) As String
        If File.Exists(IniFilePath) Then
            For Each line As String In File.ReadAllLines(IniFilePath)
                If line.StartsWith(key & "=") Then Return line.Substring(key.Length + 1)
            Next
        End If
        Return ""
    End Function

    Sub WriteIniValue(ByVal key As String, ByVal value As String)
        Dim lines As New List(Of String)
        If File.Exists(IniFilePath) Then lines.AddRange(File.ReadAllLines(IniFilePath))
        lines.RemoveAll(Function(line) line.StartsWith(key & "="))
        lines.Add(key & "=" & value)
        File.WriteAllLines(IniFilePath, lines)
    End Sub

End Module
