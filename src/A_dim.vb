Module A_dim
    ' The tone window's working state: the grid cell (ToneRI row, ToneCI column), the WD line and
    ' byte of that tone (ToneWDL, ToneWDC), its byte pair (ToneVV) and tone index (ToneIP).
    Public ToneRI, ToneCI, ToneWDL, ToneWDC, ToneVV, ToneIP As Integer
    ' The last index of the program's tone table (CTCSS_INIT3): 0 off, 1..42 CTCSS, 43..127 DCS-N,
    ' 128..212 DCS-I.
    Public ToneN As Integer = 212
    ' True while a form fills its own lists, so their handlers return at once.
    Public Forminit As Boolean
    ' The buttons last pressed in AFMsg.
    Public FormMsgBoxbutton1, FormMsgBoxbuttoncode As Integer
    ' The last tone index and the count of DCS codes of the tone tables (SC_CTCSS).
    Public CTCSSnn, DCSnn As Integer
End Module
