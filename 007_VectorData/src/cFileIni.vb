Imports System.IO

Namespace Global.cFileIni

    ''' <summary>
    ''' Reads and writes keys of an INI file: [Section] lines followed by key=value lines.
    ''' Section and key names match without regard to case.
    ''' </summary>
    Public Class cFileIni

        'returns the value of the key, or DefaultValue when the file, section or key is missing
        Public Function GetIniKeyValue(ByVal IniFile As String, ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
            If Not File.Exists(IniFile) Then Return DefaultValue
            Dim Lines() As String = File.ReadAllLines(IniFile)
            Dim KeyLine As Integer = FindKey(Lines, Section, Key, Nothing)
            If KeyLine < 0 Then Return DefaultValue
            Return Trim(Mid(Lines(KeyLine), InStr(Lines(KeyLine), "=") + 1))
        End Function

        'adds or replaces the key, creating the section and the file when missing; False when the file can't be written
        Public Function WriteIniKeyValue(ByVal IniFile As String, ByVal Section As String, ByVal Key As String, ByVal Value As String) As Boolean
            Try
                Dim Lines As New List(Of String)
                If File.Exists(IniFile) Then Lines.AddRange(File.ReadAllLines(IniFile))
                Dim SectionEnd As Integer
                Dim KeyLine As Integer = FindKey(Lines.ToArray(), Section, Key, SectionEnd)
                If KeyLine >= 0 Then
                    Lines(KeyLine) = Left(Lines(KeyLine), InStr(Lines(KeyLine), "=")) & Value
                ElseIf SectionEnd >= 0 Then
                    Lines.Insert(SectionEnd, Key & "=" & Value)
                Else
                    Lines.Add("[" & Section & "]")
                    Lines.Add(Key & "=" & Value)
                End If
                File.WriteAllLines(IniFile, Lines.ToArray())
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        'returns the line of the key in the section or -1; SectionEnd is the line after the section's last key, -1 without the section
        Private Function FindKey(ByVal Lines() As String, ByVal Section As String, ByVal Key As String, ByRef SectionEnd As Integer) As Integer
            Dim InSection As Boolean = False
            SectionEnd = -1
            For c As Integer = 0 To UBound(Lines)
                Dim Line As String = Trim(Lines(c))
                If Line.StartsWith("[") Then
                    InSection = (LCase(Line) = "[" & LCase(Trim(Section)) & "]")
                    If InSection Then SectionEnd = c + 1
                ElseIf InSection And InStr(Line, "=") > 0 Then
                    SectionEnd = c + 1
                    If LCase(Trim(Left(Line, InStr(Line, "=") - 1))) = LCase(Trim(Key)) Then Return c
                End If
            Next
            Return -1
        End Function

    End Class

End Namespace
