Module MMsgBox
    ' Set by the caller before AFMsg is shown (1 Yes/No, 51 and 52 OK), then the button pressed.
    Public MsgKey As Integer
End Module
