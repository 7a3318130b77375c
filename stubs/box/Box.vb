' Stand-in for the OnAir box, a device that can't be had here: it plays the box at the far end of
' the serial line. Usage: Box.exe PORT SETTINGS LOG
' It keeps its settings as KEY:value lines in SETTINGS, answers init:1 with them, takes every other
' KEY:value line into them, writes them back on STORE:1 and appends each line it receives to LOG.
Module Box
    Function Main(args As String()) As Integer
        Dim settingsFile = args(1)
        Dim settings As New Dictionary(Of String, String)
        Dim take = Sub(line As String)
                       Dim colon = line.IndexOf(":"c)
                       If colon > 0 Then settings(line.Substring(0, colon)) = line.Substring(colon + 1)
                   End Sub
        Array.ForEach(File.ReadAllLines(settingsFile), take)

        Using port As New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite),
              reader As New StreamReader(port), writer As New StreamWriter(port)
            writer.NewLine = vbLf
            Do
                Dim line = reader.ReadLine()
                If line Is Nothing Then Return 0
                line = line.TrimEnd(ControlChars.Cr)
                File.AppendAllText(args(2), line & vbLf)
                If line = "init:1" Then
                    For Each setting In settings
                        writer.WriteLine(setting.Key & ":" & setting.Value)
                    Next
                    writer.Flush()
                ElseIf line = "STORE:1" Then
                    File.WriteAllLines(settingsFile, settings.Select(Function(s) s.Key & ":" & s.Value))
                ElseIf line = "FWUPD:1" Then
                    Console.WriteLine("Box: in update mode")
                Else
                    take(line)
                End If
            Loop
        End Using
    End Function
End Module
