''' <summary>
''' Reads and writes one INI file at Pfad: [section] lines, key=value lines below them. Section
''' and key names are matched without regard to case.
''' </summary>
Public Class clsIniDatei

    Public Property Pfad As String = ""

    ''' <summary>
    ''' The value of key in section, cut to intSize - 1 characters, or strDefault when the file,
    ''' the section or the key is missing.
    ''' </summary>
    Public Function WertLesen(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal intSize As Integer) As String
        Dim strLines As String() = Zeilen()
        Dim strWert As String = strDefault
        Dim i As Integer = KeyZeile(strLines, strSection, strKey)
        If i >= 0 Then strWert = Trim(strLines(i).Substring(strLines(i).IndexOf("="c) + 1))
        If strWert.Length > intSize - 1 Then strWert = strWert.Substring(0, intSize - 1)
        Return strWert
    End Function

    ''' <summary>
    ''' Sets key in section to strWert, adding the section and key where they are missing; every
    ''' other line of the file stays as it was.
    ''' </summary>
    Public Sub WertSchreiben(ByVal strSection As String, ByVal strKey As String, ByVal strWert As String)
        Dim lstLines As New List(Of String)(Zeilen())
        Dim i As Integer = KeyZeile(lstLines, strSection, strKey)
        If i >= 0 Then
            lstLines(i) = strKey & "=" & strWert
        Else
            i = SectionZeile(lstLines, strSection)
            If i < 0 Then
                lstLines.Add("[" & strSection & "]")
                lstLines.Add(strKey & "=" & strWert)
            Else
                ' The key goes behind the last line of its section that is not blank.
                Dim j As Integer = i + 1
                Dim intEnd As Integer = i + 1
                Do While j < lstLines.Count AndAlso Not Trim(lstLines(j)).StartsWith("[")
                    If Trim(lstLines(j)) <> "" Then intEnd = j + 1
                    j += 1
                Loop
                lstLines.Insert(intEnd, strKey & "=" & strWert)
            End If
        End If
        IO.File.WriteAllLines(Pfad, lstLines)
    End Sub

    Private Function Zeilen() As String()
        If Pfad = "" OrElse Not IO.File.Exists(Pfad) Then Return New String() {}
        Return IO.File.ReadAllLines(Pfad)
    End Function

    Private Function SectionZeile(ByVal strLines As IList(Of String), ByVal strSection As String) As Integer
        For i As Integer = 0 To strLines.Count - 1
            If String.Equals(Trim(strLines(i)), "[" & strSection & "]", StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Private Function KeyZeile(ByVal strLines As IList(Of String), ByVal strSection As String, ByVal strKey As String) As Integer
        Dim i As Integer = SectionZeile(strLines, strSection)
        If i < 0 Then Return -1
        For i = i + 1 To strLines.Count - 1
            Dim strLine As String = Trim(strLines(i))
            If strLine.StartsWith("[") Then Exit For
            If strLine.Contains("=") AndAlso String.Equals(Trim(strLine.Substring(0, strLine.IndexOf("="c))), strKey, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

End Class
