''' <summary>
''' Prints each sample string with trailing question marks, periods and spaces removed.
''' </summary>
Module trim
    Sub Main()
        Dim words() As String = {"What's there?", "He's there... "}

        For Each word As String In words
            Dim s As String = word.TrimEnd("?"c, "."c, " "c)
            Console.WriteLine("[{0}]", s)
        Next
    End Sub
End Module
