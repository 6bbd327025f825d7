''' <summary>
''' Checks SC_CTCSS's tone tables, which map a tone index to its name (CTCIndex), to a byte pair
''' split into CTCD1 high and CTCD0 low, and a pair back to its index (CTCVV). The builders share
''' these arrays but lay them out differently: CTCSS_INIT3, run by A's Load, gives 213 entries,
''' CTCSS_INIT with DCSnn 105 gives 2210, and CTCSS_INIT2 gives 261. Each builder overwrites what
''' the last one left, so a check holds only right after the call before it.
''' </summary>
Public Class TableTests
    Private Shared Function Pair(k As Integer) As Integer
        Return SC_CTCSS.CTCD1(k) * 256 + SC_CTCSS.CTCD0(k)
    End Function

    <Fact>
    Public Sub EveryTableBuilderFillsItsTablesAndBoxes()
        UI.Run(Sub()
                   UI.Start()
                   ' With DCSnn at 105, CTCSS_INIT lays out 2000 CTCSS entries (0 to 1999), then
                   ' 105 DCS-N and 105 DCS-I entries, 2210 in all.
                   A_dim.DCSnn = 105
                   SC_CTCSS.CTCSS_INIT()
                   For Each CB As ComboBox In {UI.Forms.AFCH.CTCDCS, UI.Forms.AFCHedit.CBdecode, UI.Forms.AFCHbatch.CBencode, UI.Forms.AFoptional.ComboBox37}
                       Assert.Equal(2210, CB.Items.Count)
                   Next
                   Assert.Equal("67.0", SC_CTCSS.CTCIndex(70))
                   Assert.Equal(70, SC_CTCSS.CTCVV(670))
                   Assert.Equal("OFF", UI.Forms.AFoptional.ComboBox15.Items(0))
                   Assert.Equal("D754I", UI.Forms.AFCHbatch.CBdecode.Items(2209))

                   SC_CTCSS.CTCSS_INIT2()
                   Assert.Equal(A_dim.ToneN + 1, UI.Forms.AFCHedit.CBencode.Items.Count)
                   Assert.Equal("254.1", UI.Forms.AFoptional.ComboBox38.Items(50))
                   Assert.Equal("D023N", UI.Forms.AFoptional.ComboBox16.Items(51))

                   SC_CTCSS.CTCIndexLoad()
                   Assert.Equal("254.1", SC_CTCSS.CTCss(50))
                   Dim D(105), DD(300) As String
                   SC_CTCSS.DCS_init0(D, DD, 10)
                   Assert.Equal("754", D(105))
                   Assert.Equal("D023N", DD(11))
                   SC_CTCSS.DCS_init2(DD, 10)
                   Assert.Equal({"D023N", "D023I"}, {DD(10), DD(115)})
                   ' CTC_D0D1 fills the pairs of the 261-entry layout, CTC_D0D1_2 those of the
                   ' 213-entry one, and CTC_d0d2_0 fills the separate CTCD00 and CTCD11 arrays.
                   SC_CTCSS.CTC_D0D1()
                   Assert.Equal(&HC754, Pair(260))
                   SC_CTCSS.CTC_D0D1_2()
                   Assert.Equal(&HC754, Pair(212))
                   SC_CTCSS.CTC_d0d2_0()
                   Assert.Equal(&H54, SC_CTCSS.CTCD00(85))
                   Assert.Equal(&H87, SC_CTCSS.CTCD11(85))
                   ' The two index loaders key CTCVV by different pairs: one by values such as 510
                   ' and 208, the other by pairs such as &H670 and &H8023. Here &H8023 reads 51,
                   ' D023N's index in the 261-entry layout.
                   SC_CTCSS.CTCVV_index_load()
                   Assert.Equal(1, SC_CTCSS.CTCVV(510))
                   Assert.Equal(2208, SC_CTCSS.CTCVV(208))
                   SC_CTCSS.CTCVV_index_load_2()
                   Assert.Equal(1, SC_CTCSS.CTCVV(&H670))
                   Assert.Equal(51, SC_CTCSS.CTCVV(&H8023))
                   SC_CTCSS.CTC_D0D1()
                   For k As Integer = 1 To 213
                       Assert.Equal(k, SC_CTCSS.CTCVV(Pair(k)))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ListingsWriteBytePairsAndReverseTable()
        UI.Run(Sub()
                   UI.Start()
                   ' Writes one line per index up to its argument, as CTCD0 and CTCD1 assignments
                   ' with the name as a trailing remark; index 0 carries only its name.
                   SC_CTCSS.CTCSS_str_D0D1(A_dim.ToneN)
                   Dim L() As String = IO.File.ReadAllLines("D:\CTCSS.TXT")
                   IO.File.Delete("D:\CTCSS.TXT")
                   Assert.Equal(213, L.Length)
                   Assert.Equal("  'OFF", L(0))
                   Assert.Equal("CTCD0(1)=&H70:CTCD1( 1)=&H06  '67.0", L(1))
                   Assert.Equal("CTCD0(13)=&H00:CTCD1( 13)=&H10  '100.0", L(13))
                   Assert.Equal("CTCD0(43)=&H23:CTCD1(43)=&H80  'D023N", L(43))
                   Assert.Equal("CTCD0(212)=&H54:CTCD1(212)=&HC7  'D754I", L(212))

                   SC_CTCSS.CTCVV_index_load()
                   ' CTCVVtoindex rebuilds CTCVV from the current pairs and lists it, so 510, set
                   ' by CTCVV_index_load just before, reads -1 afterwards. 1648 in the listing is
                   ' &H670.
                   SC_CTCSS.CTCVVtoindex()
                   L = IO.File.ReadAllLines("D:\CTCSSV1.TXT")
                   IO.File.Delete("D:\CTCSSV1.TXT")
                   Assert.Equal("CTCVV(1648)= 1    '67.0", L(1))
                   Assert.Equal(1, SC_CTCSS.CTCVV(&H670))
                   Assert.Equal(212, SC_CTCSS.CTCVV(&HC754))
                   Assert.Equal(-1, SC_CTCSS.CTCVV(510))

                   ' A listing that cannot be written is reported to the caller.
                   IO.Directory.CreateDirectory("D:\CTCSSV1.TXT")
                   Try
                       Assert.Throws(Of UnauthorizedAccessException)(Sub() SC_CTCSS.CTCVVtoindex())
                   Finally
                       ' Removing the blocking directory lets later runs write the listing again.
                       IO.Directory.Delete("D:\CTCSSV1.TXT")
                   End Try
               End Sub)
    End Sub

    ' Every entry of a builder reads back through CTCVV, unknown pairs read -1 and the off pairs 0.
    <Fact>
    Public Sub ReverseTablesReadEveryEntryBack()
        UI.Run(Sub()
                   UI.Start()
                   For k As Integer = 0 To A_dim.ToneN
                       Assert.Equal(k, SC_CTCSS.CTCVV(Pair(k)))
                   Next
                   ' Index 0 is stored as &HFFFF, yet a zero pair also reads 0, so cleared channel
                   ' bytes show as OFF.
                   Assert.Equal(&HFFFF, Pair(0))
                   Assert.Equal(0, SC_CTCSS.CTCVV(0))
                   Assert.Equal(-1, SC_CTCSS.CTCVV(&H671))

                   A_dim.DCSnn = 105
                   SC_CTCSS.CTCSS_INIT()
                   For k As Integer = 0 To 2209
                       Assert.Equal(k, SC_CTCSS.CTCVV(Pair(k)))
                   Next
                   Assert.Equal(&HFFFF, Pair(0))
                   Assert.Equal(0, SC_CTCSS.CTCVV(0))
                   Assert.Equal(-1, SC_CTCSS.CTCVV(600))
               End Sub)
    End Sub

    <Fact>
    Public Sub NamesAndDcsPositionsOfEachLayout()
        UI.Run(Sub()
                   UI.Start()
                   Dim C() As String = SC_CTCSS.CTCIndex
                   Assert.Equal({"OFF", "67.0", "100.0", "254.1", "D023N", "D754N", "D023I", "D754I"}, {C(0), C(1), C(13), C(42), C(43), C(127), C(128), C(212)})

                   A_dim.DCSnn = 105
                   SC_CTCSS.CTCSS_INIT()
                   Assert.Equal({"60.1", "100.0", "100.1", "259.9", "D023N", "D754N", "D023I", "D754I"}, {C(1), C(400), C(401), C(1999), C(2000), C(2104), C(2105), C(2209)})
                   Assert.Equal({1, 106}, {Pair(2000), Pair(2105)})

                   SC_CTCSS.CTCSS_INIT2()
                   Assert.Equal({"67.0", "254.1", "D023N", "D754N", "D023I", "D754I"}, {C(1), C(50), C(51), C(155), C(156), C(260)})
                   Assert.Equal({670, 2541, 1, 106}, {Pair(1), Pair(50), Pair(51), Pair(156)})
                   Assert.Equal(1, SC_CTCSS.CTCVV(670))
                   Assert.Equal(156, SC_CTCSS.CTCVV(106))
               End Sub)
    End Sub
End Class
