' Stand-in for the game's updater, upd.exe, which Form1 starts from the game folder. It only
' shows that it ran: it prints a line and writes it to upd.log in its working folder.
Module Program
    Sub Main()
        Dim line As String = "upd.exe stand-in started in " & Environment.CurrentDirectory
        Console.WriteLine(line)
        IO.File.AppendAllText("upd.log", line & Environment.NewLine)
    End Sub
End Module
