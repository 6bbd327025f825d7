Module F_OpenFile
    ' The channel data as bytes, WD(column, line). Channel row R has its tones on line (R + 1) * 2 + 1:
    ' decode at bytes 4-5 and encode at bytes 6-7, low byte first.
    Public WD(7, 33) As Byte
End Module
