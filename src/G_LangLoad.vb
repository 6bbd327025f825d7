Module G_LangLoad
    ' The language table: LS(number, language) is the text of that number; LSp is the language in use.
    Public LS(2000, 0) As String
    Public LSp As Integer

    ' Reads Language.txt beside the program, one "number=text" line a string, into language LSp.
    Public Sub LangLoad()
        Dim w() As String
        For Each s As String In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Language.txt"))
            w = Split(s, "=", 2)
            LS(Val(w(0)), LSp) = w(1)
        Next
    End Sub
End Module
