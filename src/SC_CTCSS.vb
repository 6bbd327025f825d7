' Builds shared lookup tables for tone selections and loads them into combo boxes on AFCH,
' AFCHedit, AFCHbatch and AFoptional. CTCIndex holds each index's display text. CTCD0 and CTCD1
' hold each index's low and high byte, and CTCVV maps the 16-bit value CTCD1*256+CTCD0 back to the
' index. CTCSS_INIT2, CTCSS_INIT and CTCSS_INIT3 are alternative builders with different index
' layouts and byte encodings, so the arrays reflect whichever one ran last. The builders read or
' set the counters CTCSSnn, DCSnn and ToneN, and their box loops need those counters to match the
' slots just written. The remaining routines hold fixed byte tables and fixed reverse tables, or
' write the current tables out as text lines.
Option Strict Off
Option Explicit On

Module SC_CTCSS
    ''' <summary>
    ''' Display text per index; every box is cleared and then filled from slot 0 upward, so a box's
    ''' item position equals the index it stands for, and slot 0 is set separately by each builder.
    ''' </summary>
    Public CTCIndex(3000) As String
    ''' <summary>
    ''' Byte pairs for indices 1..85, written only by CTC_d0d2_0; index 0 is never written by the
    ''' code here.
    ''' </summary>
    Public CTCD00(2000) As Byte
    Public CTCD11(2000) As Byte
    ''' <summary>
    ''' Low byte per index; with CTCD1 it forms the key CTCD1*256+CTCD0 that CTCVV is indexed by,
    ''' and the builders that set index 0 give it 255 here and in CTCD1, so its key is 65535.
    ''' </summary>
    Public CTCD0(3000) As Byte
    Public CTCD1(3000) As Byte
    ''' <summary>
    ''' Reverse table over every possible 16-bit key; builders that reset it set unknown keys to -1,
    ''' so a lookup of an unused value gives -1 instead of a real index.
    ''' </summary>
    Public CTCVV(65535) As Integer
    Public DCSNS(85) As String
    Public DCSIS(85) As String
    ''' <summary>
    ''' Three-digit code strings at 1..105, filled when CTCSS_INIT passes this array to DCS_init0;
    ''' slot 0 is not written.
    ''' </summary>
    Public DCSss(105) As String
    ''' <summary>
    ''' Tone texts at 1..50, filled by CTCindexload_data0; slot 0 is not written.
    ''' </summary>
    Public CTCss(50) As String

    ''' <summary>
    ''' Builds a 50-tone layout with tone texts at 1..50 and code names from 51 on, stores each
    ''' tone's tenths value as a plain binary number, and reloads the boxes up to ToneN. CTCVV is
    ''' not reset first, so keys written by an earlier builder stay in the table next to the new
    ''' ones.
    ''' </summary>
    Public Sub CTCSS_INIT2()
        ' Must run before the lines below, since it sets CTCSSnn to 50, and both the start slot of
        ' the names and the bound of the byte loop come from that value.
        CTCSS_dataInit2()
        DCS_init2(CTCIndex, CTCSSnn + 1)

        Dim xnf As Integer
        Dim k3 As Integer

        For k0 As Integer = 1 To CTCSSnn
            ' Option Strict Off lets the text convert to a number here, so "67.0" gives 670 and
            ' "254.1" gives 2541.
            xnf = CTCIndex(k0) * 10
            ' A binary split, not the hex-digit form of CTC_D0D1_2: 670 gives low byte 158 and
            ' high byte 2, and 2541 gives low byte 237 and high byte 9.
            CTCD0(k0) = xnf Mod 256
            CTCD1(k0) = xnf \ 256
            ' Key 670 maps back to index 1; the 50 tone texts differ from one another, so their
            ' keys 670..2541 do not overwrite each other.
            CTCVV(xnf) = k0
        Next


        ' This loop depends on DCSnn being set already. DCS_init2 does not set it, so with DCSnn =
        ' 0 the DCS slots get no bytes. Slot CTCSSnn + k0 stores k0, and keys 1..210 stay below the
        ' lowest tone key 670.
        For k0 As Integer = 1 To DCSnn * 2
            CTCD0(CTCSSnn + k0) = k0
            CTCD1(CTCSSnn + k0) = 0
            CTCVV(k0) = CTCSSnn + k0
        Next

        With AFCH
            ' Clearing before adding keeps item position equal to index when the sub runs more
            ' than once.
            .CTCDCS.Items.Clear()
            ' ToneN is read here and never set, so each list's length follows whatever ToneN holds
            ' when this sub runs, not the number of slots just written.
            For k3 = 0 To ToneN
                .CTCDCS.Items.Add(CTCIndex(k3))
            Next
        End With

        ' The decode and encode boxes get the same list, so an index picked in either maps to the
        ' same text and bytes.
        With AFCHedit
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For k3 = 0 To ToneN
                .CBdecode.Items.Add(CTCIndex(k3))
                .CBencode.Items.Add(CTCIndex(k3))
            Next
        End With

        With AFCHbatch
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For k3 = 0 To ToneN
                .CBdecode.Items.Add(CTCIndex(k3))
                .CBencode.Items.Add(CTCIndex(k3))
            Next
        End With

        ' The four AFoptional boxes receive the same 0..ToneN list as the boxes above.
        With AFoptional
            .ComboBox15.Items.Clear()
            .ComboBox16.Items.Clear()
            .ComboBox38.Items.Clear()
            .ComboBox37.Items.Clear()
            For k3 = 0 To ToneN
                .ComboBox15.Items.Add(CTCIndex(k3))
                .ComboBox16.Items.Add(CTCIndex(k3))
                .ComboBox38.Items.Add(CTCIndex(k3))
                .ComboBox37.Items.Add(CTCIndex(k3))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Writes "OFF" at slot 0 and 50 one-decimal tone texts at 1..50, then sets CTCSSnn to the last
    ''' tone slot, which CTCSS_INIT2 uses as its tone count and as the offset for the code names.
    ''' </summary>
    Public Sub CTCSS_dataInit2()
        CTCIndex(0) = "OFF"
        CTCIndex(1) = "67.0"
        ' Format writes the current culture's decimal mark, while the entries written as literals
        ' such as "67.0" always use a dot.
        CTCIndex(2) = Format(69.3, "0.0")
        CTCIndex(3) = Format(71.9, "0.0")
        CTCIndex(4) = Format(74.4, "0.0")
        CTCIndex(5) = "77.0"
        CTCIndex(6) = Format(79.7, "0.0")
        CTCIndex(7) = Format(82.5, "0.0")
        CTCIndex(8) = Format(85.4, "0.0")
        CTCIndex(9) = Format(88.5, "0.0")
        CTCIndex(10) = Format(91.5, "0.0")
        CTCIndex(11) = Format(94.8, "0.0")
        CTCIndex(12) = Format(97.4, "0.0")
        CTCIndex(13) = "100.0"
        CTCIndex(14) = Format(103.5, "0.0")
        CTCIndex(15) = Format(107.2, "0.0")
        CTCIndex(16) = Format(110.9, "0.0")
        CTCIndex(17) = Format(114.8, "0.0")
        CTCIndex(18) = Format(118.8, "0.0")
        CTCIndex(19) = "123.0"
        CTCIndex(20) = Format(127.3, "0.0")
        CTCIndex(21) = Format(131.8, "0.0")
        CTCIndex(22) = Format(136.5, "0.0")
        CTCIndex(23) = Format(141.3, "0.0")
        CTCIndex(24) = Format(146.2, "0.0")
        CTCIndex(25) = Format(151.4, "0.0")
        CTCIndex(26) = Format(156.7, "0.0")
        CTCIndex(27) = Format(159.8, "0.0")
        CTCIndex(28) = Format(162.2, "0.0")
        CTCIndex(29) = Format(165.5, "0.0")
        CTCIndex(30) = Format(167.9, "0.0")
        CTCIndex(31) = Format(171.3, "0.0")
        CTCIndex(32) = Format(173.8, "0.0")
        CTCIndex(33) = Format(177.3, "0.0")
        CTCIndex(34) = Format(179.9, "0.0")
        CTCIndex(35) = Format(183.5, "0.0")
        CTCIndex(36) = Format(186.2, "0.0")
        CTCIndex(37) = Format(189.9, "0.0")
        CTCIndex(38) = Format(192.8, "0.0")
        CTCIndex(39) = Format(196.6, "0.0")
        CTCIndex(40) = Format(199.5, "0.0")
        CTCIndex(41) = Format(203.5, "0.0")
        CTCIndex(42) = Format(206.5, "0.0")
        CTCIndex(43) = Format(210.7, "0.0")
        CTCIndex(44) = Format(218.1, "0.0")
        CTCIndex(45) = Format(225.7, "0.0")
        CTCIndex(46) = Format(229.1, "0.0")
        CTCIndex(47) = Format(233.6, "0.0")
        CTCIndex(48) = Format(241.8, "0.0")
        CTCIndex(49) = Format(250.3, "0.0")
        CTCIndex(50) = Format(254.1, "0.0")
        CTCSSnn = 50
    End Sub

    Public Sub CTCSS_INIT()
        Dim k3, xnf As Integer
        Dim xmf As Single
        Dim N As Integer = (DCSnn * 2) + 1999

        ' Every key starts at -1, so a value that no index in this layout uses looks up as -1.
        For k0 As Integer = 0 To 65534
            CTCVV(k0) = -1
        Next
        CTCVV(65535) = 0        ' 空码
        ' Key 0 maps to index 0; no entry written here produces key 0, since tone keys start at
        ' 601 and code keys at 1.
        CTCVV(0) = 0

        For k0 As Integer = 1 To 1999
            ' k0 = 70 gives xnf 670, the text "67.0", low byte 158, high byte 2 and CTCVV(670) =
            ' 70; k0 = 1 gives 601 and the text "60.1".
            xnf = k0 + 600
            ' The division is rounded to one decimal, and the invariant culture keeps a dot as the
            ' decimal mark whatever the machine's regional setting.
            xmf = Math.Round(xnf / 10, 1)
            CTCIndex(k0) = xmf.ToString(Globalization.CultureInfo.InvariantCulture)
            ' ToString drops the fractional part of whole values, so 67 comes out as "67" and gets
            ' ".0" appended to match the other one-decimal texts.
            If InStr(CTCIndex(k0), ".") = 0 Then CTCIndex(k0) += ".0"
            CTCD0(k0) = xnf Mod 256
            CTCD1(k0) = xnf \ 256
            CTCVV(xnf) = k0
        Next

        DCS_init0(DCSss, CTCIndex, 1999)

        ' Runs after DCS_init0, so DCSnn is 105 and the loop covers 210 slots: slot 2000 gets key
        ' 1, slot 2209 gets key 210, and all of these keys stay below the lowest tone key 601.
        For k0 As Integer = 1 To DCSnn * 2
            CTCD0(1999 + k0) = k0
            CTCD1(1999 + k0) = 0
            CTCVV(k0) = 1999 + k0
        Next
        ' Slot 0 is written after the loops, which all start at 1; its bytes 255/255 form key
        ' 65535, which was mapped to 0 above.
        CTCIndex(0) = LS(1431, LSp)
        CTCD0(0) = 255
        CTCD1(0) = 255


        With AFCH
            .CTCDCS.Items.Clear()
            ' Item position equals index for 0..N; with N = 2209, each of the nine boxes in this
            ' sub receives 2210 items.
            For k3 = 0 To N
                .CTCDCS.Items.Add(CTCIndex(k3))
            Next
        End With

        With AFCHedit
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For k3 = 0 To N
                .CBdecode.Items.Add(CTCIndex(k3))
                .CBencode.Items.Add(CTCIndex(k3))
            Next
        End With

        With AFCHbatch
            .CBdecode.Items.Clear()
            .CBencode.Items.Clear()
            For k3 = 0 To N
                .CBdecode.Items.Add(CTCIndex(k3))
                .CBencode.Items.Add(CTCIndex(k3))
            Next
        End With

        With AFoptional
            .ComboBox15.Items.Clear()
            .ComboBox16.Items.Clear()
            .ComboBox38.Items.Clear()
            .ComboBox37.Items.Clear()
            For k3 = 0 To N
                .ComboBox15.Items.Add(CTCIndex(k3))
                .ComboBox16.Items.Add(CTCIndex(k3))
                .ComboBox38.Items.Add(CTCIndex(k3))
                .ComboBox37.Items.Add(CTCIndex(k3))
            Next
        End With
    End Sub

    ''' <summary>
    ''' This builds the program's tone table: off at 0, 42 CTCSS tones at 1..42, 85 DCS-N codes at
    ''' 43..127 and the same 85 as DCS-I at 128..212 (ToneN), with the bytes of CTC_D0D1_2, names read
    ''' from those bytes in the hex-digit form of CTCSS_str_D0D1 and the CTCVV reverse table, then
    ''' fills the boxes.
    ''' </summary>
    Public Sub CTCSS_INIT3()
        Dim s As String
        Dim Vv As Integer
        ' Loads the hex-digit pairs for indices 1..212 first; slot 0 gets its 255/255 bytes and
        ' its text separately just after.
        CTC_D0D1_2()
        CTCD0(0) = 255
        CTCD1(0) = 255
        CTCIndex(0) = LS(1431, LSp)
        ' CTCVV is rebuilt from scratch, so keys left by any earlier builder are dropped before
        ' this layout's keys are written.
        For k0 As Integer = 0 To 65534
            CTCVV(k0) = -1
        Next
        CTCVV(65535) = 0
        CTCVV(0) = 0

        ' The loop starts at 1, so slot 0 keeps the text set above, and its key 65535 keeps the 0
        ' written before the loop.
        For k0 As Integer = 1 To ToneN
            ' &H06 &H70 gives "0670", so "67.0"; &H80 &H23 gives "8023", so "D023N"; &HC7 &H54 "D754I".
            Vv = CTCD1(k0) * 256 + CTCD0(k0)
            s = Hex(Vv).PadLeft(4, "0"c)
            Select Case CTCD1(k0)
                Case Is >= &HC0
                    CTCIndex(k0) = "D" + Mid(s, 2) + "I"
                Case Is >= &H80
                    CTCIndex(k0) = "D" + Mid(s, 2) + "N"
                Case Else
                    ' Val drops leading zeros from the first three digits: "1000" gives 100 & "."
                    ' & "0" = "100.0", and "2541" gives "254.1".
                    CTCIndex(k0) = Val(Left(s, 3)) & "." & Right(s, 1)
            End Select
            ' If two indices share the same byte value, the higher index wins the key.
            CTCVV(Vv) = k0
        Next

        ' The same text list goes to all nine boxes, and each box is cleared first so item
        ' position equals index.
        For Each CB As ComboBox In {AFCH.CTCDCS, AFCHedit.CBdecode, AFCHedit.CBencode, AFCHbatch.CBdecode, AFCHbatch.CBencode,
                                    AFoptional.ComboBox15, AFoptional.ComboBox16, AFoptional.ComboBox38, AFoptional.ComboBox37}
            CB.Items.Clear()
            For k3 As Integer = 0 To ToneN
                CB.Items.Add(CTCIndex(k3))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes the 105 code names into DD twice, as "D" + code + "N" at P..P+104 and as "D" + code +
    ''' "I" at P+105..P+209. Unlike DCS_init0, it starts at P itself and leaves DCSnn unchanged. DD
    ''' needs an upper bound of at least P+209.
    ''' </summary>
    Public Sub DCS_init2(DD() As String, P As Integer, Optional s As String = "")
        ' The local list is used from 1..105 and slot 0 is never written, which is why the loop
        ' below reads k0 + 1.
        Dim DCS(105) As String
        DCS(1) = "023"
        DCS(2) = "025"
        DCS(3) = "026"
        DCS(4) = "031"
        DCS(5) = "032"
        DCS(6) = "036"
        DCS(7) = "043"
        DCS(8) = "047"
        DCS(9) = "051"
        DCS(10) = "053"
        DCS(11) = "054"
        DCS(12) = "065"
        DCS(13) = "071"
        DCS(14) = "072"
        DCS(15) = "073"
        DCS(16) = "074"
        DCS(17) = "114"
        DCS(18) = "115"
        DCS(19) = "116"
        DCS(20) = "122"
        DCS(21) = "125"
        DCS(22) = "131"
        DCS(23) = "132"
        DCS(24) = "134"
        DCS(25) = "143"
        DCS(26) = "145"
        DCS(27) = "152"
        DCS(28) = "155"
        DCS(29) = "156"
        DCS(30) = "162"
        DCS(31) = "165"
        DCS(32) = "172"
        DCS(33) = "174"
        DCS(34) = "205"
        DCS(35) = "212"
        DCS(36) = "223"
        DCS(37) = "225"
        DCS(38) = "226"
        DCS(39) = "243"
        DCS(40) = "244"
        DCS(41) = "245"
        DCS(42) = "246"
        DCS(43) = "251"
        DCS(44) = "252"
        DCS(45) = "255"
        DCS(46) = "261"
        DCS(47) = "263"
        DCS(48) = "265"
        DCS(49) = "266"
        DCS(50) = "271"
        DCS(51) = "274"
        DCS(52) = "306"
        DCS(53) = "311"
        DCS(54) = "315"
        DCS(55) = "325"
        DCS(56) = "331"
        DCS(57) = "332"
        DCS(58) = "343"
        DCS(59) = "346"
        DCS(60) = "351"
        DCS(61) = "356"
        DCS(62) = "364"
        DCS(63) = "365"
        DCS(64) = "371"
        DCS(65) = "411"
        DCS(66) = "412"
        DCS(67) = "413"
        DCS(68) = "423"
        DCS(69) = "431"
        DCS(70) = "432"
        DCS(71) = "445"
        DCS(72) = "446"
        DCS(73) = "452"
        DCS(74) = "454"
        DCS(75) = "455"
        DCS(76) = "462"
        DCS(77) = "464"
        DCS(78) = "465"
        DCS(79) = "466"
        DCS(80) = "503"
        DCS(81) = "506"
        DCS(82) = "516"
        DCS(83) = "523"
        DCS(84) = "526"
        DCS(85) = "532"
        DCS(86) = "546"
        DCS(87) = "565"
        DCS(88) = "606"
        DCS(89) = "612"
        DCS(90) = "624"
        DCS(91) = "627"
        DCS(92) = "631"
        DCS(93) = "632"
        DCS(94) = "645"
        DCS(95) = "654"
        DCS(96) = "662"
        DCS(97) = "664"
        DCS(98) = "703"
        DCS(99) = "712"
        DCS(100) = "723"
        DCS(101) = "731"
        DCS(102) = "732"
        DCS(103) = "734"
        DCS(104) = "743"
        DCS(105) = "754"

        For k0 As Integer = 0 To 104
            ' With P = 51, k0 = 0 writes "D023N" at 51 and "D023I" at 156.
            DD(P + k0) = "D" + DCS(k0 + 1) + "N"
            DD(P + k0 + 105) = "D" + DCS(k0 + 1) + "I"
        Next
    End Sub

    ''' <summary>
    ''' Fills CTCss(1..50) with the same 50 tone values that CTCSS_dataInit2 uses, all through
    ''' Format, so every entry follows the current culture's decimal mark; it also sets CTCSSnn to
    ''' 50 and leaves CTCIndex untouched.
    ''' </summary>
    Public Sub CTCindexload_data0()

        CTCss(1) = Format(67, "0.0")
        CTCss(2) = Format(69.3, "0.0")
        CTCss(3) = Format(71.9, "0.0")
        CTCss(4) = Format(74.4, "0.0")
        CTCss(5) = Format(77, "0.0")
        CTCss(6) = Format(79.7, "0.0")
        CTCss(7) = Format(82.5, "0.0")
        CTCss(8) = Format(85.4, "0.0")
        CTCss(9) = Format(88.5, "0.0")
        CTCss(10) = Format(91.5, "0.0")
        CTCss(11) = Format(94.8, "0.0")
        CTCss(12) = Format(97.4, "0.0")
        CTCss(13) = Format(100, "0.0")
        CTCss(14) = Format(103.5, "0.0")
        CTCss(15) = Format(107.2, "0.0")
        CTCss(16) = Format(110.9, "0.0")
        CTCss(17) = Format(114.8, "0.0")
        CTCss(18) = Format(118.8, "0.0")
        CTCss(19) = Format(123, "0.0")
        CTCss(20) = Format(127.3, "0.0")
        CTCss(21) = Format(131.8, "0.0")
        CTCss(22) = Format(136.5, "0.0")
        CTCss(23) = Format(141.3, "0.0")
        CTCss(24) = Format(146.2, "0.0")
        CTCss(25) = Format(151.4, "0.0")
        CTCss(26) = Format(156.7, "0.0")
        CTCss(27) = Format(159.8, "0.0")
        CTCss(28) = Format(162.2, "0.0")
        CTCss(29) = Format(165.5, "0.0")
        CTCss(30) = Format(167.9, "0.0")
        CTCss(31) = Format(171.3, "0.0")
        CTCss(32) = Format(173.8, "0.0")
        CTCss(33) = Format(177.3, "0.0")
        CTCss(34) = Format(179.9, "0.0")
        CTCss(35) = Format(183.5, "0.0")
        CTCss(36) = Format(186.2, "0.0")
        CTCss(37) = Format(189.9, "0.0")
        CTCss(38) = Format(192.8, "0.0")
        CTCss(39) = Format(196.6, "0.0")
        CTCss(40) = Format(199.5, "0.0")
        CTCss(41) = Format(203.5, "0.0")
        CTCss(42) = Format(206.5, "0.0")
        CTCss(43) = Format(210.7, "0.0")
        CTCss(44) = Format(218.1, "0.0")
        CTCss(45) = Format(225.7, "0.0")
        CTCss(46) = Format(229.1, "0.0")
        CTCss(47) = Format(233.6, "0.0")
        CTCss(48) = Format(241.8, "0.0")
        CTCss(49) = Format(250.3, "0.0")
        CTCss(50) = Format(254.1, "0.0")
        CTCSSnn = 50
    End Sub

    ''' <summary>
    ''' Fills D(1..105) with the three-digit codes, sets DCSnn to 105, then writes names into DD
    ''' starting one past P: "D" + code + "N" at P+1..P+105 and "D" + code + "I" at P+106..P+210. D
    ''' needs an upper bound of at least 105 and DD one of at least P+210.
    ''' </summary>
    Public Sub DCS_init0(D() As String, DD() As String, P As Integer, Optional s As String = "")
        D(1) = "023"
        D(2) = "025"
        D(3) = "026"
        D(4) = "031"
        D(5) = "032"
        D(6) = "036"
        D(7) = "043"
        D(8) = "047"
        D(9) = "051"
        D(10) = "053"
        D(11) = "054"
        D(12) = "065"
        D(13) = "071"
        D(14) = "072"
        D(15) = "073"
        D(16) = "074"
        D(17) = "114"
        D(18) = "115"
        D(19) = "116"
        D(20) = "122"
        D(21) = "125"
        D(22) = "131"
        D(23) = "132"
        D(24) = "134"
        D(25) = "143"
        D(26) = "145"
        D(27) = "152"
        D(28) = "155"
        D(29) = "156"
        D(30) = "162"
        D(31) = "165"
        D(32) = "172"
        D(33) = "174"
        D(34) = "205"
        D(35) = "212"
        D(36) = "223"
        D(37) = "225"
        D(38) = "226"
        D(39) = "243"
        D(40) = "244"
        D(41) = "245"
        D(42) = "246"
        D(43) = "251"
        D(44) = "252"
        D(45) = "255"
        D(46) = "261"
        D(47) = "263"
        D(48) = "265"
        D(49) = "266"
        D(50) = "271"
        D(51) = "274"
        D(52) = "306"
        D(53) = "311"
        D(54) = "315"
        D(55) = "325"
        D(56) = "331"
        D(57) = "332"
        D(58) = "343"
        D(59) = "346"
        D(60) = "351"
        D(61) = "356"
        D(62) = "364"
        D(63) = "365"
        D(64) = "371"
        D(65) = "411"
        D(66) = "412"
        D(67) = "413"
        D(68) = "423"
        D(69) = "431"
        D(70) = "432"
        D(71) = "445"
        D(72) = "446"
        D(73) = "452"
        D(74) = "454"
        D(75) = "455"
        D(76) = "462"
        D(77) = "464"
        D(78) = "465"
        D(79) = "466"
        D(80) = "503"
        D(81) = "506"
        D(82) = "516"
        D(83) = "523"
        D(84) = "526"
        D(85) = "532"
        D(86) = "546"
        D(87) = "565"
        D(88) = "606"
        D(89) = "612"
        D(90) = "624"
        D(91) = "627"
        D(92) = "631"
        D(93) = "632"
        D(94) = "645"
        D(95) = "654"
        D(96) = "662"
        D(97) = "664"
        D(98) = "703"
        D(99) = "712"
        D(100) = "723"
        D(101) = "731"
        D(102) = "732"
        D(103) = "734"
        D(104) = "743"
        D(105) = "754"
        DCSnn = 105

        For k0 As Integer = 1 To DCSnn
            ' With P = 1999, k0 = 1 writes "D023N" at 2000 and "D023I" at 2105.
            DD(P + k0) = "D" + D(k0) + "N"
            DD(P + k0 + DCSnn) = "D" + D(k0) + "I"
        Next
    End Sub

    ''' <summary>
    ''' Runs only CTCindexload_data0, so calling it fills CTCss and sets CTCSSnn, and nothing else.
    ''' </summary>
    Public Sub CTCIndexLoad()
        CTCindexload_data0()
    End Sub

    ''' <summary>
    ''' Fills CTCD00/CTCD11 at 1..85 with the same 85 byte pairs that CTC_D0D1_2 puts at 43..127,
    ''' with high bytes running from &amp;H80 to &amp;H87. Under CTCSS_INIT3's naming rule, index
    ''' 15's &amp;H81 &amp;H14 reads as "D114N". Index 0 is not written.
    ''' </summary>
    Public Sub CTC_d0d2_0()
        CTCD00(1) = &H23 : CTCD11(1) = &H80
        CTCD00(2) = &H25 : CTCD11(2) = &H80
        CTCD00(3) = &H26 : CTCD11(3) = &H80
        CTCD00(4) = &H31 : CTCD11(4) = &H80
        CTCD00(5) = &H32 : CTCD11(5) = &H80

        CTCD00(6) = &H43 : CTCD11(6) = &H80
        CTCD00(7) = &H47 : CTCD11(7) = &H80
        CTCD00(8) = &H51 : CTCD11(8) = &H80
        CTCD00(9) = &H54 : CTCD11(9) = &H80
        CTCD00(10) = &H65 : CTCD11(10) = &H80

        CTCD00(11) = &H71 : CTCD11(11) = &H80
        CTCD00(12) = &H72 : CTCD11(12) = &H80
        CTCD00(13) = &H73 : CTCD11(13) = &H80
        CTCD00(14) = &H74 : CTCD11(14) = &H80

        CTCD00(15) = &H14 : CTCD11(15) = &H81
        CTCD00(16) = &H15 : CTCD11(16) = &H81
        CTCD00(17) = &H16 : CTCD11(17) = &H81
        CTCD00(18) = &H25 : CTCD11(18) = &H81
        CTCD00(19) = &H31 : CTCD11(19) = &H81
        CTCD00(20) = &H32 : CTCD11(20) = &H81

        CTCD00(21) = &H34 : CTCD11(21) = &H81
        CTCD00(22) = &H43 : CTCD11(22) = &H81
        CTCD00(23) = &H52 : CTCD11(23) = &H81
        CTCD00(24) = &H55 : CTCD11(24) = &H81
        CTCD00(25) = &H56 : CTCD11(25) = &H81

        CTCD00(26) = &H62 : CTCD11(26) = &H81
        CTCD00(27) = &H65 : CTCD11(27) = &H81
        CTCD00(28) = &H72 : CTCD11(28) = &H81
        CTCD00(29) = &H74 : CTCD11(29) = &H81

        CTCD00(30) = &H5 : CTCD11(30) = &H82
        CTCD00(31) = &H23 : CTCD11(31) = &H82
        CTCD00(32) = &H26 : CTCD11(32) = &H82
        CTCD00(33) = &H43 : CTCD11(33) = &H82
        CTCD00(34) = &H44 : CTCD11(34) = &H82
        CTCD00(35) = &H45 : CTCD11(35) = &H82
        CTCD00(36) = &H51 : CTCD11(36) = &H82
        CTCD00(37) = &H61 : CTCD11(37) = &H82
        CTCD00(38) = &H63 : CTCD11(38) = &H82
        CTCD00(39) = &H65 : CTCD11(39) = &H82
        CTCD00(40) = &H71 : CTCD11(40) = &H82

        CTCD00(41) = &H6 : CTCD11(41) = &H83
        CTCD00(42) = &H11 : CTCD11(42) = &H83
        CTCD00(43) = &H15 : CTCD11(43) = &H83
        CTCD00(44) = &H31 : CTCD11(44) = &H83
        CTCD00(45) = &H43 : CTCD11(45) = &H83
        CTCD00(46) = &H46 : CTCD11(46) = &H83
        CTCD00(47) = &H51 : CTCD11(47) = &H83
        CTCD00(48) = &H64 : CTCD11(48) = &H83
        CTCD00(49) = &H65 : CTCD11(49) = &H83
        CTCD00(50) = &H71 : CTCD11(50) = &H83

        CTCD00(51) = &H11 : CTCD11(51) = &H84
        CTCD00(52) = &H12 : CTCD11(52) = &H84
        CTCD00(53) = &H13 : CTCD11(53) = &H84
        CTCD00(54) = &H23 : CTCD11(54) = &H84
        CTCD00(55) = &H31 : CTCD11(55) = &H84
        CTCD00(56) = &H32 : CTCD11(56) = &H84
        CTCD00(57) = &H45 : CTCD11(57) = &H84
        CTCD00(58) = &H64 : CTCD11(58) = &H84
        CTCD00(59) = &H65 : CTCD11(59) = &H84
        CTCD00(60) = &H66 : CTCD11(60) = &H84

        CTCD00(61) = &H3 : CTCD11(61) = &H85
        CTCD00(62) = &H6 : CTCD11(62) = &H85
        CTCD00(63) = &H16 : CTCD11(63) = &H85
        CTCD00(64) = &H25 : CTCD11(64) = &H85
        CTCD00(65) = &H32 : CTCD11(65) = &H85
        CTCD00(66) = &H46 : CTCD11(66) = &H85
        CTCD00(67) = &H65 : CTCD11(67) = &H85

        CTCD00(68) = &H6 : CTCD11(68) = &H86
        CTCD00(69) = &H12 : CTCD11(69) = &H86
        CTCD00(70) = &H24 : CTCD11(70) = &H86
        CTCD00(71) = &H27 : CTCD11(71) = &H86
        CTCD00(72) = &H31 : CTCD11(72) = &H86
        CTCD00(73) = &H32 : CTCD11(73) = &H86
        CTCD00(74) = &H45 : CTCD11(74) = &H86
        CTCD00(75) = &H54 : CTCD11(75) = &H86
        CTCD00(76) = &H62 : CTCD11(76) = &H86
        CTCD00(77) = &H64 : CTCD11(77) = &H86

        CTCD00(78) = &H3 : CTCD11(78) = &H87
        CTCD00(79) = &H12 : CTCD11(79) = &H87
        CTCD00(80) = &H23 : CTCD11(80) = &H87
        CTCD00(81) = &H31 : CTCD11(81) = &H87
        CTCD00(82) = &H32 : CTCD11(82) = &H87
        CTCD00(83) = &H34 : CTCD11(83) = &H87
        CTCD00(84) = &H43 : CTCD11(84) = &H87
        CTCD00(85) = &H54 : CTCD11(85) = &H87

    End Sub

    ''' <summary>
    ''' Byte table used by CTCSS_INIT3. It holds 42 tones at 1..42 with high bytes below &amp;H26,
    ''' 85 pairs at 43..127 with high bytes &amp;H80..&amp;H87, and the same 85 low bytes at
    ''' 128..212 with &amp;H40 added to the high byte. Tones store their tenths as four hex digits,
    ''' so &amp;H07 &amp;H19 reads as "71.9". Index 0 is left for the caller.
    ''' </summary>
    Public Sub CTC_D0D1_2()
        CTCD0(1) = &H70 : CTCD1(1) = &H6
        CTCD0(2) = &H93 : CTCD1(2) = &H6
        CTCD0(3) = &H19 : CTCD1(3) = &H7
        CTCD0(4) = &H44 : CTCD1(4) = &H7
        CTCD0(5) = &H70 : CTCD1(5) = &H7
        CTCD0(6) = &H97 : CTCD1(6) = &H7
        CTCD0(7) = &H25 : CTCD1(7) = &H8
        CTCD0(8) = &H54 : CTCD1(8) = &H8
        CTCD0(9) = &H85 : CTCD1(9) = &H8
        CTCD0(10) = &H15 : CTCD1(10) = &H9
        CTCD0(11) = &H48 : CTCD1(11) = &H9
        CTCD0(12) = &H74 : CTCD1(12) = &H9
        CTCD0(13) = &H0 : CTCD1(13) = &H10
        CTCD0(14) = &H35 : CTCD1(14) = &H10
        CTCD0(15) = &H72 : CTCD1(15) = &H10
        CTCD0(16) = &H9 : CTCD1(16) = &H11
        CTCD0(17) = &H48 : CTCD1(17) = &H11
        CTCD0(18) = &H88 : CTCD1(18) = &H11
        CTCD0(19) = &H30 : CTCD1(19) = &H12
        CTCD0(20) = &H73 : CTCD1(20) = &H12
        CTCD0(21) = &H18 : CTCD1(21) = &H13
        CTCD0(22) = &H65 : CTCD1(22) = &H13
        CTCD0(23) = &H13 : CTCD1(23) = &H14
        CTCD0(24) = &H62 : CTCD1(24) = &H14
        CTCD0(25) = &H14 : CTCD1(25) = &H15
        CTCD0(26) = &H67 : CTCD1(26) = &H15
        CTCD0(27) = &H22 : CTCD1(27) = &H16
        CTCD0(28) = &H79 : CTCD1(28) = &H16
        CTCD0(29) = &H38 : CTCD1(29) = &H17
        CTCD0(30) = &H99 : CTCD1(30) = &H17
        CTCD0(31) = &H62 : CTCD1(31) = &H18
        CTCD0(32) = &H28 : CTCD1(32) = &H19
        CTCD0(33) = &H35 : CTCD1(33) = &H20
        CTCD0(34) = &H65 : CTCD1(34) = &H20
        CTCD0(35) = &H7 : CTCD1(35) = &H21
        CTCD0(36) = &H81 : CTCD1(36) = &H21
        CTCD0(37) = &H57 : CTCD1(37) = &H22
        CTCD0(38) = &H91 : CTCD1(38) = &H22
        CTCD0(39) = &H36 : CTCD1(39) = &H23
        CTCD0(40) = &H18 : CTCD1(40) = &H24
        CTCD0(41) = &H3 : CTCD1(41) = &H25
        CTCD0(42) = &H41 : CTCD1(42) = &H25
        CTCD0(43) = &H23 : CTCD1(43) = &H80
        CTCD0(44) = &H25 : CTCD1(44) = &H80
        CTCD0(45) = &H26 : CTCD1(45) = &H80
        CTCD0(46) = &H31 : CTCD1(46) = &H80
        CTCD0(47) = &H32 : CTCD1(47) = &H80
        CTCD0(48) = &H43 : CTCD1(48) = &H80
        CTCD0(49) = &H47 : CTCD1(49) = &H80
        CTCD0(50) = &H51 : CTCD1(50) = &H80
        CTCD0(51) = &H54 : CTCD1(51) = &H80
        CTCD0(52) = &H65 : CTCD1(52) = &H80
        CTCD0(53) = &H71 : CTCD1(53) = &H80
        CTCD0(54) = &H72 : CTCD1(54) = &H80
        CTCD0(55) = &H73 : CTCD1(55) = &H80
        CTCD0(56) = &H74 : CTCD1(56) = &H80
        CTCD0(57) = &H14 : CTCD1(57) = &H81
        CTCD0(58) = &H15 : CTCD1(58) = &H81
        CTCD0(59) = &H16 : CTCD1(59) = &H81
        CTCD0(60) = &H25 : CTCD1(60) = &H81
        CTCD0(61) = &H31 : CTCD1(61) = &H81
        CTCD0(62) = &H32 : CTCD1(62) = &H81
        CTCD0(63) = &H34 : CTCD1(63) = &H81
        CTCD0(64) = &H43 : CTCD1(64) = &H81
        CTCD0(65) = &H52 : CTCD1(65) = &H81
        CTCD0(66) = &H55 : CTCD1(66) = &H81
        CTCD0(67) = &H56 : CTCD1(67) = &H81
        CTCD0(68) = &H62 : CTCD1(68) = &H81
        CTCD0(69) = &H65 : CTCD1(69) = &H81
        CTCD0(70) = &H72 : CTCD1(70) = &H81
        CTCD0(71) = &H74 : CTCD1(71) = &H81
        CTCD0(72) = &H5 : CTCD1(72) = &H82
        CTCD0(73) = &H23 : CTCD1(73) = &H82
        CTCD0(74) = &H26 : CTCD1(74) = &H82
        CTCD0(75) = &H43 : CTCD1(75) = &H82
        CTCD0(76) = &H44 : CTCD1(76) = &H82
        CTCD0(77) = &H45 : CTCD1(77) = &H82
        CTCD0(78) = &H51 : CTCD1(78) = &H82
        CTCD0(79) = &H61 : CTCD1(79) = &H82
        CTCD0(80) = &H63 : CTCD1(80) = &H82
        CTCD0(81) = &H65 : CTCD1(81) = &H82
        CTCD0(82) = &H71 : CTCD1(82) = &H82
        CTCD0(83) = &H6 : CTCD1(83) = &H83
        CTCD0(84) = &H11 : CTCD1(84) = &H83
        CTCD0(85) = &H15 : CTCD1(85) = &H83
        CTCD0(86) = &H31 : CTCD1(86) = &H83
        CTCD0(87) = &H43 : CTCD1(87) = &H83
        CTCD0(88) = &H46 : CTCD1(88) = &H83
        CTCD0(89) = &H51 : CTCD1(89) = &H83
        CTCD0(90) = &H64 : CTCD1(90) = &H83
        CTCD0(91) = &H65 : CTCD1(91) = &H83
        CTCD0(92) = &H71 : CTCD1(92) = &H83
        CTCD0(93) = &H11 : CTCD1(93) = &H84
        CTCD0(94) = &H12 : CTCD1(94) = &H84
        CTCD0(95) = &H13 : CTCD1(95) = &H84
        CTCD0(96) = &H23 : CTCD1(96) = &H84
        CTCD0(97) = &H31 : CTCD1(97) = &H84
        CTCD0(98) = &H32 : CTCD1(98) = &H84
        CTCD0(99) = &H45 : CTCD1(99) = &H84
        CTCD0(100) = &H64 : CTCD1(100) = &H84
        CTCD0(101) = &H65 : CTCD1(101) = &H84
        CTCD0(102) = &H66 : CTCD1(102) = &H84
        CTCD0(103) = &H3 : CTCD1(103) = &H85
        CTCD0(104) = &H6 : CTCD1(104) = &H85
        CTCD0(105) = &H16 : CTCD1(105) = &H85
        CTCD0(106) = &H25 : CTCD1(106) = &H85
        CTCD0(107) = &H32 : CTCD1(107) = &H85
        CTCD0(108) = &H46 : CTCD1(108) = &H85
        CTCD0(109) = &H65 : CTCD1(109) = &H85
        CTCD0(110) = &H6 : CTCD1(110) = &H86
        CTCD0(111) = &H12 : CTCD1(111) = &H86
        CTCD0(112) = &H24 : CTCD1(112) = &H86
        CTCD0(113) = &H27 : CTCD1(113) = &H86
        CTCD0(114) = &H31 : CTCD1(114) = &H86
        CTCD0(115) = &H32 : CTCD1(115) = &H86
        CTCD0(116) = &H45 : CTCD1(116) = &H86
        CTCD0(117) = &H54 : CTCD1(117) = &H86
        CTCD0(118) = &H62 : CTCD1(118) = &H86
        CTCD0(119) = &H64 : CTCD1(119) = &H86
        CTCD0(120) = &H3 : CTCD1(120) = &H87
        CTCD0(121) = &H12 : CTCD1(121) = &H87
        CTCD0(122) = &H23 : CTCD1(122) = &H87
        CTCD0(123) = &H31 : CTCD1(123) = &H87
        CTCD0(124) = &H32 : CTCD1(124) = &H87
        CTCD0(125) = &H34 : CTCD1(125) = &H87
        CTCD0(126) = &H43 : CTCD1(126) = &H87
        CTCD0(127) = &H54 : CTCD1(127) = &H87
        CTCD0(128) = &H23 : CTCD1(128) = &HC0
        CTCD0(129) = &H25 : CTCD1(129) = &HC0
        CTCD0(130) = &H26 : CTCD1(130) = &HC0
        CTCD0(131) = &H31 : CTCD1(131) = &HC0
        CTCD0(132) = &H32 : CTCD1(132) = &HC0
        CTCD0(133) = &H43 : CTCD1(133) = &HC0
        CTCD0(134) = &H47 : CTCD1(134) = &HC0
        CTCD0(135) = &H51 : CTCD1(135) = &HC0
        CTCD0(136) = &H54 : CTCD1(136) = &HC0
        CTCD0(137) = &H65 : CTCD1(137) = &HC0
        CTCD0(138) = &H71 : CTCD1(138) = &HC0
        CTCD0(139) = &H72 : CTCD1(139) = &HC0
        CTCD0(140) = &H73 : CTCD1(140) = &HC0
        CTCD0(141) = &H74 : CTCD1(141) = &HC0
        CTCD0(142) = &H14 : CTCD1(142) = &HC1
        CTCD0(143) = &H15 : CTCD1(143) = &HC1
        CTCD0(144) = &H16 : CTCD1(144) = &HC1
        CTCD0(145) = &H25 : CTCD1(145) = &HC1
        CTCD0(146) = &H31 : CTCD1(146) = &HC1
        CTCD0(147) = &H32 : CTCD1(147) = &HC1
        CTCD0(148) = &H34 : CTCD1(148) = &HC1
        CTCD0(149) = &H43 : CTCD1(149) = &HC1
        CTCD0(150) = &H52 : CTCD1(150) = &HC1
        CTCD0(151) = &H55 : CTCD1(151) = &HC1
        CTCD0(152) = &H56 : CTCD1(152) = &HC1
        CTCD0(153) = &H62 : CTCD1(153) = &HC1
        CTCD0(154) = &H65 : CTCD1(154) = &HC1
        CTCD0(155) = &H72 : CTCD1(155) = &HC1
        CTCD0(156) = &H74 : CTCD1(156) = &HC1
        CTCD0(157) = &H5 : CTCD1(157) = &HC2
        CTCD0(158) = &H23 : CTCD1(158) = &HC2
        CTCD0(159) = &H26 : CTCD1(159) = &HC2
        CTCD0(160) = &H43 : CTCD1(160) = &HC2
        CTCD0(161) = &H44 : CTCD1(161) = &HC2
        CTCD0(162) = &H45 : CTCD1(162) = &HC2
        CTCD0(163) = &H51 : CTCD1(163) = &HC2
        CTCD0(164) = &H61 : CTCD1(164) = &HC2
        CTCD0(165) = &H63 : CTCD1(165) = &HC2
        CTCD0(166) = &H65 : CTCD1(166) = &HC2
        CTCD0(167) = &H71 : CTCD1(167) = &HC2
        CTCD0(168) = &H6 : CTCD1(168) = &HC3
        CTCD0(169) = &H11 : CTCD1(169) = &HC3
        CTCD0(170) = &H15 : CTCD1(170) = &HC3
        CTCD0(171) = &H31 : CTCD1(171) = &HC3
        CTCD0(172) = &H43 : CTCD1(172) = &HC3
        CTCD0(173) = &H46 : CTCD1(173) = &HC3
        CTCD0(174) = &H51 : CTCD1(174) = &HC3
        CTCD0(175) = &H64 : CTCD1(175) = &HC3
        CTCD0(176) = &H65 : CTCD1(176) = &HC3
        CTCD0(177) = &H71 : CTCD1(177) = &HC3
        CTCD0(178) = &H11 : CTCD1(178) = &HC4
        CTCD0(179) = &H12 : CTCD1(179) = &HC4
        CTCD0(180) = &H13 : CTCD1(180) = &HC4
        CTCD0(181) = &H23 : CTCD1(181) = &HC4
        CTCD0(182) = &H31 : CTCD1(182) = &HC4
        CTCD0(183) = &H32 : CTCD1(183) = &HC4
        CTCD0(184) = &H45 : CTCD1(184) = &HC4
        CTCD0(185) = &H64 : CTCD1(185) = &HC4
        CTCD0(186) = &H65 : CTCD1(186) = &HC4
        CTCD0(187) = &H66 : CTCD1(187) = &HC4
        CTCD0(188) = &H3 : CTCD1(188) = &HC5
        CTCD0(189) = &H6 : CTCD1(189) = &HC5
        CTCD0(190) = &H16 : CTCD1(190) = &HC5
        CTCD0(191) = &H25 : CTCD1(191) = &HC5
        CTCD0(192) = &H32 : CTCD1(192) = &HC5
        CTCD0(193) = &H46 : CTCD1(193) = &HC5
        CTCD0(194) = &H65 : CTCD1(194) = &HC5
        CTCD0(195) = &H6 : CTCD1(195) = &HC6
        CTCD0(196) = &H12 : CTCD1(196) = &HC6
        CTCD0(197) = &H24 : CTCD1(197) = &HC6
        CTCD0(198) = &H27 : CTCD1(198) = &HC6
        CTCD0(199) = &H31 : CTCD1(199) = &HC6
        CTCD0(200) = &H32 : CTCD1(200) = &HC6
        CTCD0(201) = &H45 : CTCD1(201) = &HC6
        CTCD0(202) = &H54 : CTCD1(202) = &HC6
        CTCD0(203) = &H62 : CTCD1(203) = &HC6
        CTCD0(204) = &H64 : CTCD1(204) = &HC6
        CTCD0(205) = &H3 : CTCD1(205) = &HC7
        CTCD0(206) = &H12 : CTCD1(206) = &HC7
        CTCD0(207) = &H23 : CTCD1(207) = &HC7
        CTCD0(208) = &H31 : CTCD1(208) = &HC7
        CTCD0(209) = &H32 : CTCD1(209) = &HC7
        CTCD0(210) = &H34 : CTCD1(210) = &HC7
        CTCD0(211) = &H43 : CTCD1(211) = &HC7
        CTCD0(212) = &H54 : CTCD1(212) = &HC7

    End Sub

    Public Sub CTC_D0D1()
        CTCD0(0) = &HFF : CTCD1(0) = &HFF
        CTCD0(1) = &H70 : CTCD1(1) = &H6
        CTCD0(2) = &H93 : CTCD1(2) = &H6
        CTCD0(3) = &H19 : CTCD1(3) = &H7
        CTCD0(4) = &H44 : CTCD1(4) = &H7
        CTCD0(5) = &H70 : CTCD1(5) = &H7
        CTCD0(6) = &H97 : CTCD1(6) = &H7
        CTCD0(7) = &H25 : CTCD1(7) = &H8
        CTCD0(8) = &H54 : CTCD1(8) = &H8
        CTCD0(9) = &H85 : CTCD1(9) = &H8
        CTCD0(10) = &H15 : CTCD1(10) = &H9
        CTCD0(11) = &H48 : CTCD1(11) = &H9
        CTCD0(12) = &H74 : CTCD1(12) = &H9
        CTCD0(13) = &H0 : CTCD1(13) = &H10
        CTCD0(14) = &H35 : CTCD1(14) = &H10
        CTCD0(15) = &H72 : CTCD1(15) = &H10
        CTCD0(16) = &H9 : CTCD1(16) = &H11
        CTCD0(17) = &H48 : CTCD1(17) = &H11
        CTCD0(18) = &H88 : CTCD1(18) = &H11
        CTCD0(19) = &H30 : CTCD1(19) = &H12
        CTCD0(20) = &H73 : CTCD1(20) = &H12
        CTCD0(21) = &H18 : CTCD1(21) = &H13
        CTCD0(22) = &H65 : CTCD1(22) = &H13
        CTCD0(23) = &H13 : CTCD1(23) = &H14
        CTCD0(24) = &H62 : CTCD1(24) = &H14
        CTCD0(25) = &H14 : CTCD1(25) = &H15
        CTCD0(26) = &H67 : CTCD1(26) = &H15
        CTCD0(27) = &H98 : CTCD1(27) = &H15
        CTCD0(28) = &H22 : CTCD1(28) = &H16
        CTCD0(29) = &H55 : CTCD1(29) = &H16
        CTCD0(30) = &H79 : CTCD1(30) = &H16
        CTCD0(31) = &H13 : CTCD1(31) = &H17
        CTCD0(32) = &H38 : CTCD1(32) = &H17
        CTCD0(33) = &H73 : CTCD1(33) = &H17
        CTCD0(34) = &H99 : CTCD1(34) = &H17
        CTCD0(35) = &H35 : CTCD1(35) = &H18
        CTCD0(36) = &H62 : CTCD1(36) = &H18
        CTCD0(37) = &H99 : CTCD1(37) = &H18
        CTCD0(38) = &H28 : CTCD1(38) = &H19
        CTCD0(39) = &H66 : CTCD1(39) = &H19
        CTCD0(40) = &H95 : CTCD1(40) = &H19
        CTCD0(41) = &H35 : CTCD1(41) = &H20
        CTCD0(42) = &H65 : CTCD1(42) = &H20
        CTCD0(43) = &H7 : CTCD1(43) = &H21
        CTCD0(44) = &H81 : CTCD1(44) = &H21
        CTCD0(45) = &H57 : CTCD1(45) = &H22
        CTCD0(46) = &H91 : CTCD1(46) = &H22
        CTCD0(47) = &H36 : CTCD1(47) = &H23
        CTCD0(48) = &H18 : CTCD1(48) = &H24
        CTCD0(49) = &H3 : CTCD1(49) = &H25
        CTCD0(50) = &H41 : CTCD1(50) = &H25
        CTCD0(51) = &H23 : CTCD1(51) = &H80
        CTCD0(52) = &H25 : CTCD1(52) = &H80
        CTCD0(53) = &H26 : CTCD1(53) = &H80
        CTCD0(54) = &H31 : CTCD1(54) = &H80
        CTCD0(55) = &H32 : CTCD1(55) = &H80
        CTCD0(56) = &H36 : CTCD1(56) = &H80
        CTCD0(57) = &H43 : CTCD1(57) = &H80
        CTCD0(58) = &H47 : CTCD1(58) = &H80
        CTCD0(59) = &H51 : CTCD1(59) = &H80
        CTCD0(60) = &H53 : CTCD1(60) = &H80
        CTCD0(61) = &H54 : CTCD1(61) = &H80
        CTCD0(62) = &H65 : CTCD1(62) = &H80
        CTCD0(63) = &H71 : CTCD1(63) = &H80
        CTCD0(64) = &H72 : CTCD1(64) = &H80
        CTCD0(65) = &H73 : CTCD1(65) = &H80
        CTCD0(66) = &H74 : CTCD1(66) = &H80
        CTCD0(67) = &H14 : CTCD1(67) = &H81
        CTCD0(68) = &H15 : CTCD1(68) = &H81
        CTCD0(69) = &H16 : CTCD1(69) = &H81
        CTCD0(70) = &H22 : CTCD1(70) = &H81
        CTCD0(71) = &H25 : CTCD1(71) = &H81
        CTCD0(72) = &H31 : CTCD1(72) = &H81
        CTCD0(73) = &H32 : CTCD1(73) = &H81
        CTCD0(74) = &H34 : CTCD1(74) = &H81
        CTCD0(75) = &H43 : CTCD1(75) = &H81
        CTCD0(76) = &H45 : CTCD1(76) = &H81
        CTCD0(77) = &H52 : CTCD1(77) = &H81
        CTCD0(78) = &H55 : CTCD1(78) = &H81
        CTCD0(79) = &H56 : CTCD1(79) = &H81
        CTCD0(80) = &H62 : CTCD1(80) = &H81
        CTCD0(81) = &H65 : CTCD1(81) = &H81
        CTCD0(82) = &H72 : CTCD1(82) = &H81
        CTCD0(83) = &H74 : CTCD1(83) = &H81
        CTCD0(84) = &H5 : CTCD1(84) = &H82
        CTCD0(85) = &H12 : CTCD1(85) = &H82
        CTCD0(86) = &H23 : CTCD1(86) = &H82
        CTCD0(87) = &H25 : CTCD1(87) = &H82
        CTCD0(88) = &H26 : CTCD1(88) = &H82
        CTCD0(89) = &H43 : CTCD1(89) = &H82
        CTCD0(90) = &H44 : CTCD1(90) = &H82
        CTCD0(91) = &H45 : CTCD1(91) = &H82
        CTCD0(92) = &H46 : CTCD1(92) = &H82
        CTCD0(93) = &H51 : CTCD1(93) = &H82
        CTCD0(94) = &H52 : CTCD1(94) = &H82
        CTCD0(95) = &H55 : CTCD1(95) = &H82
        CTCD0(96) = &H61 : CTCD1(96) = &H82
        CTCD0(97) = &H63 : CTCD1(97) = &H82
        CTCD0(98) = &H65 : CTCD1(98) = &H82
        CTCD0(99) = &H66 : CTCD1(99) = &H82
        CTCD0(100) = &H71 : CTCD1(100) = &H82
        CTCD0(101) = &H74 : CTCD1(101) = &H82
        CTCD0(102) = &H6 : CTCD1(102) = &H83
        CTCD0(103) = &H11 : CTCD1(103) = &H83
        CTCD0(104) = &H15 : CTCD1(104) = &H83
        CTCD0(105) = &H25 : CTCD1(105) = &H83
        CTCD0(106) = &H31 : CTCD1(106) = &H83
        CTCD0(107) = &H32 : CTCD1(107) = &H83
        CTCD0(108) = &H43 : CTCD1(108) = &H83
        CTCD0(109) = &H46 : CTCD1(109) = &H83
        CTCD0(110) = &H51 : CTCD1(110) = &H83
        CTCD0(111) = &H56 : CTCD1(111) = &H83
        CTCD0(112) = &H64 : CTCD1(112) = &H83
        CTCD0(113) = &H65 : CTCD1(113) = &H83
        CTCD0(114) = &H71 : CTCD1(114) = &H83
        CTCD0(115) = &H11 : CTCD1(115) = &H84
        CTCD0(116) = &H12 : CTCD1(116) = &H84
        CTCD0(117) = &H13 : CTCD1(117) = &H84
        CTCD0(118) = &H23 : CTCD1(118) = &H84
        CTCD0(119) = &H31 : CTCD1(119) = &H84
        CTCD0(120) = &H32 : CTCD1(120) = &H84
        CTCD0(121) = &H45 : CTCD1(121) = &H84
        CTCD0(122) = &H46 : CTCD1(122) = &H84
        CTCD0(123) = &H52 : CTCD1(123) = &H84
        CTCD0(124) = &H54 : CTCD1(124) = &H84
        CTCD0(125) = &H55 : CTCD1(125) = &H84
        CTCD0(126) = &H62 : CTCD1(126) = &H84
        CTCD0(127) = &H64 : CTCD1(127) = &H84
        CTCD0(128) = &H65 : CTCD1(128) = &H84
        CTCD0(129) = &H66 : CTCD1(129) = &H84
        CTCD0(130) = &H3 : CTCD1(130) = &H85
        CTCD0(131) = &H6 : CTCD1(131) = &H85
        CTCD0(132) = &H16 : CTCD1(132) = &H85
        CTCD0(133) = &H23 : CTCD1(133) = &H85
        CTCD0(134) = &H26 : CTCD1(134) = &H85
        CTCD0(135) = &H32 : CTCD1(135) = &H85
        CTCD0(136) = &H46 : CTCD1(136) = &H85
        CTCD0(137) = &H65 : CTCD1(137) = &H85
        CTCD0(138) = &H6 : CTCD1(138) = &H86
        CTCD0(139) = &H12 : CTCD1(139) = &H86
        CTCD0(140) = &H24 : CTCD1(140) = &H86
        CTCD0(141) = &H27 : CTCD1(141) = &H86
        CTCD0(142) = &H31 : CTCD1(142) = &H86
        CTCD0(143) = &H32 : CTCD1(143) = &H86
        CTCD0(144) = &H45 : CTCD1(144) = &H86
        CTCD0(145) = &H54 : CTCD1(145) = &H86
        CTCD0(146) = &H62 : CTCD1(146) = &H86
        CTCD0(147) = &H64 : CTCD1(147) = &H86
        CTCD0(148) = &H3 : CTCD1(148) = &H87
        CTCD0(149) = &H12 : CTCD1(149) = &H87
        CTCD0(150) = &H23 : CTCD1(150) = &H87
        CTCD0(151) = &H31 : CTCD1(151) = &H87
        CTCD0(152) = &H32 : CTCD1(152) = &H87
        CTCD0(153) = &H34 : CTCD1(153) = &H87
        CTCD0(154) = &H43 : CTCD1(154) = &H87
        CTCD0(155) = &H54 : CTCD1(155) = &H87
        CTCD0(156) = &H23 : CTCD1(156) = &HC0
        CTCD0(157) = &H25 : CTCD1(157) = &HC0
        CTCD0(158) = &H26 : CTCD1(158) = &HC0
        CTCD0(159) = &H31 : CTCD1(159) = &HC0
        CTCD0(160) = &H32 : CTCD1(160) = &HC0
        CTCD0(161) = &H36 : CTCD1(161) = &HC0
        CTCD0(162) = &H43 : CTCD1(162) = &HC0
        CTCD0(163) = &H47 : CTCD1(163) = &HC0
        CTCD0(164) = &H51 : CTCD1(164) = &HC0
        CTCD0(165) = &H53 : CTCD1(165) = &HC0
        CTCD0(166) = &H54 : CTCD1(166) = &HC0
        CTCD0(167) = &H65 : CTCD1(167) = &HC0
        CTCD0(168) = &H71 : CTCD1(168) = &HC0
        CTCD0(169) = &H72 : CTCD1(169) = &HC0
        CTCD0(170) = &H73 : CTCD1(170) = &HC0
        CTCD0(171) = &H74 : CTCD1(171) = &HC0
        CTCD0(172) = &H14 : CTCD1(172) = &HC1
        CTCD0(173) = &H15 : CTCD1(173) = &HC1
        CTCD0(174) = &H16 : CTCD1(174) = &HC1
        CTCD0(175) = &H22 : CTCD1(175) = &HC1
        CTCD0(176) = &H25 : CTCD1(176) = &HC1
        CTCD0(177) = &H31 : CTCD1(177) = &HC1
        CTCD0(178) = &H32 : CTCD1(178) = &HC1
        CTCD0(179) = &H34 : CTCD1(179) = &HC1
        CTCD0(180) = &H43 : CTCD1(180) = &HC1
        CTCD0(181) = &H45 : CTCD1(181) = &HC1
        CTCD0(182) = &H52 : CTCD1(182) = &HC1
        CTCD0(183) = &H55 : CTCD1(183) = &HC1
        CTCD0(184) = &H56 : CTCD1(184) = &HC1
        CTCD0(185) = &H62 : CTCD1(185) = &HC1
        CTCD0(186) = &H65 : CTCD1(186) = &HC1
        CTCD0(187) = &H72 : CTCD1(187) = &HC1
        CTCD0(188) = &H74 : CTCD1(188) = &HC1
        CTCD0(189) = &H5 : CTCD1(189) = &HC2
        CTCD0(190) = &H12 : CTCD1(190) = &HC2
        CTCD0(191) = &H23 : CTCD1(191) = &HC2
        CTCD0(192) = &H25 : CTCD1(192) = &HC2
        CTCD0(193) = &H26 : CTCD1(193) = &HC2
        CTCD0(194) = &H43 : CTCD1(194) = &HC2
        CTCD0(195) = &H44 : CTCD1(195) = &HC2
        CTCD0(196) = &H45 : CTCD1(196) = &HC2
        CTCD0(197) = &H46 : CTCD1(197) = &HC2
        CTCD0(198) = &H51 : CTCD1(198) = &HC2
        CTCD0(199) = &H52 : CTCD1(199) = &HC2
        CTCD0(200) = &H55 : CTCD1(200) = &HC2
        CTCD0(201) = &H61 : CTCD1(201) = &HC2
        CTCD0(202) = &H63 : CTCD1(202) = &HC2
        CTCD0(203) = &H65 : CTCD1(203) = &HC2
        CTCD0(204) = &H66 : CTCD1(204) = &HC2
        CTCD0(205) = &H71 : CTCD1(205) = &HC2
        CTCD0(206) = &H74 : CTCD1(206) = &HC2
        CTCD0(207) = &H6 : CTCD1(207) = &HC3
        CTCD0(208) = &H11 : CTCD1(208) = &HC3
        CTCD0(209) = &H15 : CTCD1(209) = &HC3
        CTCD0(210) = &H25 : CTCD1(210) = &HC3
        CTCD0(211) = &H31 : CTCD1(211) = &HC3
        CTCD0(212) = &H32 : CTCD1(212) = &HC3
        CTCD0(213) = &H43 : CTCD1(213) = &HC3
        CTCD0(214) = &H46 : CTCD1(214) = &HC3
        CTCD0(215) = &H51 : CTCD1(215) = &HC3
        CTCD0(216) = &H56 : CTCD1(216) = &HC3
        CTCD0(217) = &H64 : CTCD1(217) = &HC3
        CTCD0(218) = &H65 : CTCD1(218) = &HC3
        CTCD0(219) = &H71 : CTCD1(219) = &HC3
        CTCD0(220) = &H11 : CTCD1(220) = &HC4
        CTCD0(221) = &H12 : CTCD1(221) = &HC4
        CTCD0(222) = &H13 : CTCD1(222) = &HC4
        CTCD0(223) = &H23 : CTCD1(223) = &HC4
        CTCD0(224) = &H31 : CTCD1(224) = &HC4
        CTCD0(225) = &H32 : CTCD1(225) = &HC4
        CTCD0(226) = &H45 : CTCD1(226) = &HC4
        CTCD0(227) = &H46 : CTCD1(227) = &HC4
        CTCD0(228) = &H52 : CTCD1(228) = &HC4
        CTCD0(229) = &H54 : CTCD1(229) = &HC4
        CTCD0(230) = &H55 : CTCD1(230) = &HC4
        CTCD0(231) = &H62 : CTCD1(231) = &HC4
        CTCD0(232) = &H64 : CTCD1(232) = &HC4
        CTCD0(233) = &H65 : CTCD1(233) = &HC4
        CTCD0(234) = &H66 : CTCD1(234) = &HC4
        CTCD0(235) = &H3 : CTCD1(235) = &HC5
        CTCD0(236) = &H6 : CTCD1(236) = &HC5
        CTCD0(237) = &H16 : CTCD1(237) = &HC5
        CTCD0(238) = &H23 : CTCD1(238) = &HC5
        CTCD0(239) = &H26 : CTCD1(239) = &HC5
        CTCD0(240) = &H32 : CTCD1(240) = &HC5
        CTCD0(241) = &H46 : CTCD1(241) = &HC5
        CTCD0(242) = &H65 : CTCD1(242) = &HC5
        CTCD0(243) = &H6 : CTCD1(243) = &HC6
        CTCD0(244) = &H12 : CTCD1(244) = &HC6
        CTCD0(245) = &H24 : CTCD1(245) = &HC6
        CTCD0(246) = &H27 : CTCD1(246) = &HC6
        CTCD0(247) = &H31 : CTCD1(247) = &HC6
        CTCD0(248) = &H32 : CTCD1(248) = &HC6
        CTCD0(249) = &H45 : CTCD1(249) = &HC6
        CTCD0(250) = &H54 : CTCD1(250) = &HC6
        CTCD0(251) = &H62 : CTCD1(251) = &HC6
        CTCD0(252) = &H64 : CTCD1(252) = &HC6
        CTCD0(253) = &H3 : CTCD1(253) = &HC7
        CTCD0(254) = &H12 : CTCD1(254) = &HC7
        CTCD0(255) = &H23 : CTCD1(255) = &HC7
        CTCD0(256) = &H31 : CTCD1(256) = &HC7
        CTCD0(257) = &H32 : CTCD1(257) = &HC7
        CTCD0(258) = &H34 : CTCD1(258) = &HC7
        CTCD0(259) = &H43 : CTCD1(259) = &HC7
        CTCD0(260) = &H54 : CTCD1(260) = &HC7

    End Sub
    ''' <summary>
    ''' Fixed reverse table whose keys are the four hex digits of CTC_D0D1's pairs, so &amp;H670
    ''' gives 1, &amp;H8023 gives 51 and &amp;HC023 gives 156; it covers indices 1..213. Every key,
    ''' 65535 included, is first set to -1, then 65535 is set to 0, and key 0 stays -1.
    ''' </summary>
    Public Sub CTCVV_index_load_2()
        For k0 As Integer = 0 To 65535
            CTCVV(k0) = -1
        Next
        CTCVV(65535) = 0        ' 空码

        CTCVV(&H670) = 1
        CTCVV(&H693) = 2
        CTCVV(&H719) = 3
        CTCVV(&H744) = 4
        CTCVV(&H770) = 5
        CTCVV(&H797) = 6
        CTCVV(&H825) = 7
        CTCVV(&H854) = 8
        CTCVV(&H885) = 9
        CTCVV(&H915) = 10
        CTCVV(&H948) = 11
        CTCVV(&H974) = 12
        CTCVV(&H1000) = 13
        CTCVV(&H1035) = 14
        CTCVV(&H1072) = 15
        CTCVV(&H1109) = 16
        CTCVV(&H1148) = 17
        CTCVV(&H1188) = 18
        CTCVV(&H1230) = 19
        CTCVV(&H1273) = 20
        CTCVV(&H1318) = 21
        CTCVV(&H1365) = 22
        CTCVV(&H1413) = 23
        CTCVV(&H1462) = 24
        CTCVV(&H1514) = 25
        CTCVV(&H1567) = 26
        CTCVV(&H1598) = 27
        CTCVV(&H1622) = 28
        CTCVV(&H1655) = 29
        CTCVV(&H1679) = 30
        CTCVV(&H1713) = 31
        CTCVV(&H1738) = 32
        CTCVV(&H1773) = 33
        CTCVV(&H1799) = 34
        CTCVV(&H1835) = 35
        CTCVV(&H1862) = 36
        CTCVV(&H1899) = 37
        CTCVV(&H1928) = 38
        CTCVV(&H1966) = 39
        CTCVV(&H1995) = 40
        CTCVV(&H2035) = 41
        CTCVV(&H2065) = 42
        CTCVV(&H2107) = 43
        CTCVV(&H2181) = 44
        CTCVV(&H2257) = 45
        CTCVV(&H2291) = 46
        CTCVV(&H2336) = 47
        CTCVV(&H2418) = 48
        CTCVV(&H2503) = 49
        CTCVV(&H2541) = 50
        ' The N block runs from &H8023 to &H8754 and gives 51..155 in the same order as CTC_D0D1.
        CTCVV(&H8023) = 51
        CTCVV(&H8025) = 52
        CTCVV(&H8026) = 53
        CTCVV(&H8031) = 54
        CTCVV(&H8032) = 55
        CTCVV(&H8036) = 56
        CTCVV(&H8043) = 57
        CTCVV(&H8047) = 58
        CTCVV(&H8051) = 59
        CTCVV(&H8053) = 60
        CTCVV(&H8054) = 61
        CTCVV(&H8065) = 62
        CTCVV(&H8071) = 63
        CTCVV(&H8072) = 64
        CTCVV(&H8073) = 65
        CTCVV(&H8074) = 66
        CTCVV(&H8114) = 67
        CTCVV(&H8115) = 68
        CTCVV(&H8116) = 69
        CTCVV(&H8122) = 70
        CTCVV(&H8125) = 71
        CTCVV(&H8131) = 72
        CTCVV(&H8132) = 73
        CTCVV(&H8134) = 74
        CTCVV(&H8143) = 75
        CTCVV(&H8145) = 76
        CTCVV(&H8152) = 77
        CTCVV(&H8155) = 78
        CTCVV(&H8156) = 79
        CTCVV(&H8162) = 80
        CTCVV(&H8165) = 81
        CTCVV(&H8172) = 82
        CTCVV(&H8174) = 83
        CTCVV(&H8205) = 84
        CTCVV(&H8212) = 85
        CTCVV(&H8223) = 86
        CTCVV(&H8225) = 87
        CTCVV(&H8226) = 88
        CTCVV(&H8243) = 89
        CTCVV(&H8244) = 90
        CTCVV(&H8245) = 91
        CTCVV(&H8246) = 92
        CTCVV(&H8251) = 93
        CTCVV(&H8252) = 94
        CTCVV(&H8255) = 95
        CTCVV(&H8261) = 96
        CTCVV(&H8263) = 97
        CTCVV(&H8265) = 98
        CTCVV(&H8266) = 99
        CTCVV(&H8271) = 100
        CTCVV(&H8274) = 101
        CTCVV(&H8306) = 102
        CTCVV(&H8311) = 103
        CTCVV(&H8315) = 104
        CTCVV(&H8325) = 105
        CTCVV(&H8331) = 106
        CTCVV(&H8332) = 107
        CTCVV(&H8343) = 108
        CTCVV(&H8346) = 109
        CTCVV(&H8351) = 110
        CTCVV(&H8356) = 111
        CTCVV(&H8364) = 112
        CTCVV(&H8365) = 113
        CTCVV(&H8371) = 114
        CTCVV(&H8411) = 115
        CTCVV(&H8412) = 116
        CTCVV(&H8413) = 117
        CTCVV(&H8423) = 118
        CTCVV(&H8431) = 119
        CTCVV(&H8432) = 120
        CTCVV(&H8445) = 121
        CTCVV(&H8446) = 122
        CTCVV(&H8452) = 123
        CTCVV(&H8454) = 124
        CTCVV(&H8455) = 125
        CTCVV(&H8462) = 126
        CTCVV(&H8464) = 127
        CTCVV(&H8465) = 128
        CTCVV(&H8466) = 129
        CTCVV(&H8503) = 130
        CTCVV(&H8506) = 131
        CTCVV(&H8516) = 132
        CTCVV(&H8523) = 133
        CTCVV(&H8526) = 134
        CTCVV(&H8532) = 135
        CTCVV(&H8546) = 136
        CTCVV(&H8565) = 137
        CTCVV(&H8606) = 138
        CTCVV(&H8612) = 139
        CTCVV(&H8624) = 140
        CTCVV(&H8627) = 141
        CTCVV(&H8631) = 142
        CTCVV(&H8632) = 143
        CTCVV(&H8645) = 144
        CTCVV(&H8654) = 145
        CTCVV(&H8662) = 146
        CTCVV(&H8664) = 147
        CTCVV(&H8703) = 148
        CTCVV(&H8712) = 149
        CTCVV(&H8723) = 150
        CTCVV(&H8731) = 151
        CTCVV(&H8732) = 152
        CTCVV(&H8734) = 153
        CTCVV(&H8743) = 154
        CTCVV(&H8754) = 155
        CTCVV(&HC023) = 156
        CTCVV(&HC025) = 157
        CTCVV(&HC026) = 158
        CTCVV(&HC031) = 159
        CTCVV(&HC032) = 160
        CTCVV(&HC036) = 161
        CTCVV(&HC043) = 162
        CTCVV(&HC047) = 163
        CTCVV(&HC051) = 164
        CTCVV(&HC053) = 165
        CTCVV(&HC054) = 166
        CTCVV(&HC065) = 167
        CTCVV(&HC071) = 168
        CTCVV(&HC072) = 169
        CTCVV(&HC073) = 170
        CTCVV(&HC074) = 171
        CTCVV(&HC114) = 172
        CTCVV(&HC115) = 173
        CTCVV(&HC116) = 174
        CTCVV(&HC122) = 175
        CTCVV(&HC125) = 176
        CTCVV(&HC131) = 177
        CTCVV(&HC132) = 178
        CTCVV(&HC134) = 179
        CTCVV(&HC143) = 180
        CTCVV(&HC145) = 181
        CTCVV(&HC152) = 182
        CTCVV(&HC155) = 183
        CTCVV(&HC156) = 184
        CTCVV(&HC162) = 185
        CTCVV(&HC165) = 186
        CTCVV(&HC172) = 187
        CTCVV(&HC174) = 188
        CTCVV(&HC205) = 189
        CTCVV(&HC212) = 190
        CTCVV(&HC223) = 191
        CTCVV(&HC225) = 192
        CTCVV(&HC226) = 193
        CTCVV(&HC243) = 194
        CTCVV(&HC244) = 195
        CTCVV(&HC245) = 196
        CTCVV(&HC246) = 197
        CTCVV(&HC251) = 198
        CTCVV(&HC252) = 199
        CTCVV(&HC255) = 200
        CTCVV(&HC261) = 201
        CTCVV(&HC263) = 202
        CTCVV(&HC265) = 203
        CTCVV(&HC266) = 204
        CTCVV(&HC271) = 205
        CTCVV(&HC274) = 206
        CTCVV(&HC306) = 207
        CTCVV(&HC311) = 208
        CTCVV(&HC315) = 209
        CTCVV(&HC325) = 210
        CTCVV(&HC331) = 211
        CTCVV(&HC332) = 212
        CTCVV(&HC343) = 213

    End Sub
    ''' <summary>
    ''' Reverse table for a layout with code keys 1..208 and tone keys 510..2509: key k in 1..208
    ''' maps to 2000 + k, and key 509 + k maps to k, so key 670 gives 161 and key 510 gives 1. The
    ''' two key ranges do not overlap, and key 0 stays -1.
    ''' </summary>
    Public Sub CTCVV_index_load()
        For k0 As Integer = 0 To 65534
            CTCVV(k0) = -1
        Next
        CTCVV(65535) = 0        ' 空码
        For k0 As Integer = 1 To 208
            CTCVV(k0) = 2000 + k0
        Next
        For k0 As Integer = 1 To 2000
            CTCVV(509 + k0) = k0
        Next

    End Sub

    '按序列保存CTCSS
    Public Sub CTCSS_str_D0D1(L As Integer)
        ' Turns texts 0..L of CTCIndex back into hex-digit byte pairs and writes one line per
        ' index in the same form as CTC_D0D1_2's assignments, with the text appended as a trailing
        ' comment.
        Dim s1 As String
        Dim s5, s6, w4, w7 As String
        ' Has room for indices 0..258, so both L and ToneN must stay within that bound.
        Dim s3(258) As String
        Dim aF As Single
        Dim SW1 As System.IO.StreamWriter

        For k0 As Integer = 0 To L
            s1 = CTCIndex(k0)

            Try
                ' Val reads only the leading number, so a tone text gives its value, while a code
                ' name starting with "D" gives 0 and goes to the code branch.
                aF = Val(s1)
            Catch ex As Exception
                aF = 0
            End Try

            If aF > 0 Then
                ' Tone path: "67.0" gives 67, then "670", which is padded to "0670"; the last two
                ' digits become the low byte "70" and the first two the high byte "06", and a
                ' four-digit value such as "2541" needs no padding.
                s5 = (aF * 10).ToString
                If s5.Length = 3 Then s5 = "0" + s5
                w7 = "CTCD0(" + k0.ToString + ")=&H" + Mid(s5, 3, 2) + ":CTCD1( " + k0.ToString + ")=&H" + Mid(s5, 1, 2)
                s3(k0) = w7
            Else
                w4 = Mid(s1, 5, 1)
                Select Case w4

                    Case "I"
                        s6 = "C" + Mid(s1, 2, 1)
                        w4 = Mid(s1, 3, 2)
                        s3(k0) = "CTCD0(" + k0.ToString + ")=&H" + w4 + ":CTCD1(" + k0.ToString + ")=&H" + s6

                    Case "N"
                        s6 = "8" + Mid(s1, 2, 1)
                        w4 = Mid(s1, 3, 2)
                        s3(k0) = "CTCD0(" + k0.ToString + ")=&H" + w4 + ":CTCD1(" + k0.ToString + ")=&H" + s6

                End Select
            End If

            s3(k0) += "  '" + s1

        Next
        ' Writes to a fixed path once all of s3 has been built, so a failure to create the file
        ' raises to the caller after that work is done.
        SW1 = New System.IO.StreamWriter("D:\CTCSS.TXT")
        ' The write loop runs to ToneN, not L: indices above L were never built and come out as
        ' empty lines, and when L is above ToneN the lines past ToneN are not written at all.
        For k0 As Integer = 0 To ToneN
            SW1.WriteLine(s3(k0))
            ' Flushing after each line puts every finished line in the file even if a later write
            ' fails.
            SW1.Flush()
        Next
        SW1.Close()
    End Sub

    '从D0D1转化到VV的表。用于查表时使用。
    Public Sub CTCVVtoindex()
        ' Rebuilds CTCVV from the current CTCD0/CTCD1 for indices 0..ToneN and writes one line per
        ' index, like CTCVV_index_load_2's lines but with a decimal key; &H06 &H70 gives the line
        ' "CTCVV(1648)= 1    '67.0".
        Dim s1 As String
        Dim Vv As Integer
        Dim SW1 As System.IO.StreamWriter

        ' Key 65535 is not reset here; it receives index 0 when CTCD0(0) and CTCD1(0) are both
        ' 255.
        For k0 As Integer = 0 To 65534
            CTCVV(k0) = -1
        Next

        ' The CTCVV fill runs in the same loop as the file output. If the file cannot be created,
        ' nothing is filled and CTCVV stays -1 from 0 to 65534. An error partway through leaves the
        ' table partly filled. Either error goes on to the caller.
        SW1 = New System.IO.StreamWriter("D:\CTCSSV1.TXT")
        For k0 As Integer = 0 To ToneN
            ' High byte 6 and low byte &H70 give 6*256 + 112 = 1648; the pair 255/255 gives 65535.
            Vv = CTCD1(k0) * 256 + CTCD0(k0)
            ' If two indices share the same pair, the later one wins, and an index whose bytes are
            ' both still 0 claims key 0.
            CTCVV(Vv) = k0
            s1 = "CTCVV(" + Vv.ToString + ")= " + k0.ToString + "    '" + CTCIndex(k0)
            SW1.WriteLine(s1)
            SW1.Flush()
        Next
        SW1.Close()

    End Sub
End Module
