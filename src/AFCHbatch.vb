''' <summary>
''' A form whose CBencode and CBdecode tone boxes SC_CTCSS's builders fill.
''' </summary>
Public Class AFCHbatch

End Class
