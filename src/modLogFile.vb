''' <summary>
''' Writes single lines of text to a file, creating it when absent, and reads a file back line by
''' line.
''' </summary>
Module modLogFile

    Sub writeTextToFile(ByVal strPath As String, strText As String)
        ' Appending keeps earlier lines, and creating covers the first write to a new file.
        If IO.File.Exists(strPath) Then
            Using sw As System.IO.StreamWriter = System.IO.File.AppendText(strPath)
                sw.WriteLine(strText)
                sw.Flush()
            End Using
        Else
            Using sw As System.IO.StreamWriter = System.IO.File.CreateText(strPath)
                sw.WriteLine(strText)
                sw.Flush()
            End Using
        End If

    End Sub

    Sub readTextFromFile(ByVal strPath As String)
        Dim strLine As String = ""

        Using sr As System.IO.StreamReader = System.IO.File.OpenText(strPath)

            ' Peek returns -1 at the end of the stream, so every line is read and CRLF follows
            ' each one.
            While sr.Peek() >= 0
                strLine = strLine & sr.ReadLine() & vbCrLf
            End While

        End Using

    End Sub

End Module
