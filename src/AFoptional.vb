''' <summary>
''' A form holding tone boxes such as ComboBox15, 16, 37 and 38, filled by SC_CTCSS.
''' </summary>
Public Class AFoptional

End Class
