''' <summary>
''' Lets the user pick a CTCSS or DCS tone for the two tone columns (3 and 4) of a row in AFCH.DGV,
''' reading and writing the tone as two bytes in F_OpenFile.WD. Activated or Tone_setup decodes the
''' stored word into a tone index through SC_CTCSS.CTCVV and opens the matching tab: 1–42 CTC lists,
''' 43–127 DCSN lists, 128 up to A_dim.ToneN DCSI lists. Any list choice turns back into that same
''' index and goes through Tone_DGV_Setup, which writes the bytes, the grid cell and the DGV3/DGV4
''' mirror lists. All methods share the cursor in A_dim (ToneRI, ToneCI, ToneWDL, ToneWDC, ToneIP),
''' so it must be set before Tone_DGV_Setup runs. A_dim.Forminit is raised during programmatic
''' changes so that the ToneFF and DGV3/DGV4 handlers ignore them.
''' </summary>
Public Class AFTone
    Private Sub AFTone_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub AFTone_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Places this window at a fixed offset from A.Location each time it is activated.
        Me.Location = New Point(A.Location.X + 442, A.Location.Y + 90)

        ' The tone cursor comes from whatever cell is current in AFCH.DGV.
        A_dim.ToneRI = AFCH.DGV.CurrentCell.RowIndex
        A_dim.ToneCI = AFCH.DGV.CurrentCell.ColumnIndex
        ' Each grid row maps to an odd WD row, for example ToneRI 0 gives 3 and ToneRI 5 gives 13.
        A_dim.ToneWDL = (A_dim.ToneRI + 1) * 2
        A_dim.ToneWDL += 1
        Dim WDC As Integer
        ' Refreshes the mirror lists from the first 16 rows of grid columns 3 and 4. This assumes
        ' DGV3 and DGV4 already hold at least 16 items.
        For i As Integer = 0 To 15
            DGV3.Items(i) = AFCH.DGV(3, i).Value
            DGV4.Items(i) = AFCH.DGV(4, i).Value
        Next
        TabTone.Enabled = False
        ' Column 3 reads the WD byte pair at 4/5 and column 4 the pair at 6/7. In any other column
        ' the tab control stays disabled and nothing is decoded.
        Select Case A_dim.ToneCI
            Case 3
                WDC = 4
            Case 4
                WDC = 6
            Case Else
                Exit Sub
        End Select
        TabTone.Enabled = True
        ' The low byte sits at WDC and the high byte at WDC+1. For example, 1 and 44 combine to
        ' 1*256+44 = 300.
        A_dim.ToneVV = F_OpenFile.WD(WDC + 1, A_dim.ToneWDL) * 256 + F_OpenFile.WD(WDC, A_dim.ToneWDL)
        A_dim.ToneIP = SC_CTCSS.CTCVV(A_dim.ToneVV)
        A_dim.ToneWDC = WDC
        ' An index outside 1..ToneN, such as 0, leaves the current tab and list selections as they
        ' were.
        Select Case A_dim.ToneIP
            Case 1 To 42
                Me.TabTone.SelectedIndex = 0
                TabTone1_SELECT(A_dim.ToneIP)
            Case 43 To 127
                Me.TabTone.SelectedIndex = 1
                TabTone2_SELECT(A_dim.ToneIP)
            Case 128 To A_dim.ToneN
                Me.TabTone.SelectedIndex = 2
                TabTone3_SELECT(A_dim.ToneIP)
        End Select
    End Sub
    ''' <summary>
    ''' Clears every list on the CTCSS tab except the one numbered Mode (0 = ToneFF1, 1–3 =
    ''' CTC1–CTC3); -1 clears all of them. Setting an index to -1 fires the CTC handlers with -1,
    ''' which they ignore.
    ''' </summary>
    Public Sub TabTone1_ListOFF(Mode As Integer) '初始化
        A_dim.Forminit = True
        If Mode <> 0 Then ToneFF1.SelectedIndex = -1
        If Mode <> 1 Then CTC1.SelectedIndex = -1
        If Mode <> 2 Then CTC2.SelectedIndex = -1
        If Mode <> 3 Then CTC3.SelectedIndex = -1
        A_dim.Forminit = False

    End Sub

    ''' <summary>
    ''' P is the global tone index. CTC1 holds 1–16, CTC2 holds 17–32 and CTC3 holds 33–42, so P 20
    ''' selects item 3 of CTC2. Selecting the item also fires that list's handler.
    ''' </summary>
    Public Sub TabTone1_SELECT(P As Integer)
        TabTone1_ListOFF(-1)
        Select Case P
            Case 0
                ToneFF1.SelectedIndex = 0
            Case 1 To 16
                CTC1.SelectedIndex = P - 1
            Case 17 To 32
                CTC2.SelectedIndex = P - 17
            Case 33 To 42
                CTC3.SelectedIndex = P - 33
            Case Else
        End Select
        Tone_DGV_Setup(P)
    End Sub
    '----------------TONE2
    Public Sub TabTone2_ListOFF(mode As Integer) '初始化
        A_dim.Forminit = True
        If mode <> 0 Then ToneFF2.SelectedIndex = -1
        If mode <> 1 Then DCSN1.SelectedIndex = -1
        If mode <> 2 Then DCSN2.SelectedIndex = -1
        If mode <> 3 Then DCSN3.SelectedIndex = -1
        If mode <> 4 Then DCSN4.SelectedIndex = -1
        If mode <> 5 Then DCSN5.SelectedIndex = -1
        A_dim.Forminit = False
    End Sub

    ''' <summary>
    ''' Same pattern for the DCSN tab. Here the global index is shifted down by 42 before the five
    ''' lists are chosen.
    ''' </summary>
    Public Sub TabTone2_SELECT(PP As Integer)
        Dim P As Integer
        TabTone2_ListOFF(-1)
        ' For example, PP 87 gives P 45, which falls in 41–60 and selects item 4 of DCSN3.
        P = PP - 42
        Select Case P
            Case 0
                ToneFF2.SelectedIndex = 0
            Case 1 To 20
                DCSN1.SelectedIndex = P - 1
            Case 21 To 40
                DCSN2.SelectedIndex = P - 21
            Case 41 To 60
                DCSN3.SelectedIndex = P - 41
            Case 61 To 80
                DCSN4.SelectedIndex = P - 61
            Case 81 To 85
                DCSN5.SelectedIndex = P - 81
            Case Else
        End Select
        Tone_DGV_Setup(PP)
    End Sub
    '----------------TONE3
    Public Sub TabTone3_ListOFF(mode As Integer)
        A_dim.Forminit = True
        If mode <> 0 Then ToneFF3.SelectedIndex = -1
        If mode <> 1 Then DCSI1.SelectedIndex = -1
        If mode <> 2 Then DCSI2.SelectedIndex = -1
        If mode <> 3 Then DCSI3.SelectedIndex = -1
        If mode <> 4 Then DCSI4.SelectedIndex = -1
        If mode <> 5 Then DCSI5.SelectedIndex = -1
        A_dim.Forminit = False
    End Sub

    ''' <summary>
    ''' Same pattern for the DCSI tab, with a shift of 127. Any P above 85 returns before anything
    ''' is written.
    ''' </summary>
    Public Sub TabTone3_SELECT(PP As Integer)
        Dim P As Integer
        TabTone3_ListOFF(-1)
        P = PP - 127
        Select Case P
            Case 0
                ToneFF3.SelectedIndex = 0
            Case 1 To 20
                DCSI1.SelectedIndex = P - 1
            Case 21 To 40
                DCSI2.SelectedIndex = P - 21
            Case 41 To 60
                DCSI3.SelectedIndex = P - 41
            Case 61 To 80
                DCSI4.SelectedIndex = P - 61
            Case 81 To 85
                DCSI5.SelectedIndex = P - 81
            Case Else
                Exit Sub
        End Select
        Tone_DGV_Setup(PP)
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Choosing the ToneFF entry stores index 0 and then clears the other lists on the tab.
    ''' </summary>
    Private Sub ToneFF1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToneFF1.SelectedIndexChanged
        If A_dim.Forminit Then Exit Sub
        Tone_DGV_Setup(0)
        TabTone1_ListOFF(0)
    End Sub

    ''' <summary>
    ''' SK is the first global index of the list that fired. A cleared list reports -1 and is
    ''' skipped, so clearing never writes anything. For example, CTC2 item 3 gives 3+17 = 20.
    ''' </summary>
    Public Sub CTCSS_SIC(P As Integer, SK As Integer, TabN As Integer)
        If P = -1 Then Exit Sub
        Tone_DGV_Setup(P + SK)
        TabTone1_ListOFF(TabN)
    End Sub

    Private Sub CTC1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CTC1.SelectedIndexChanged
        CTCSS_SIC(CTC1.SelectedIndex, 1, 1)
    End Sub

    Private Sub CTC2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CTC2.SelectedIndexChanged
        CTCSS_SIC(CTC2.SelectedIndex, 17, 2)
    End Sub

    Private Sub CTC3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CTC3.SelectedIndexChanged
        CTCSS_SIC(CTC3.SelectedIndex, 33, 3)
    End Sub

    Private Sub ToneFF2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToneFF2.SelectedIndexChanged
        If A_dim.Forminit Then Exit Sub
        Tone_DGV_Setup(0)
        TabTone2_ListOFF(0)
    End Sub

    ''' <summary>
    ''' The extra 42 skips the CTCSS block. For example, DCSN3 item 4 gives 4+41+42 = 87, the
    ''' inverse of TabTone2_SELECT.
    ''' </summary>
    Public Sub DCSN_SIC(P As Integer, SK As Integer, TabN As Integer)
        If P = -1 Then Exit Sub
        Tone_DGV_Setup(P + SK + 42)
        TabTone2_ListOFF(TabN)
    End Sub

    Private Sub DCSN1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSN1.SelectedIndexChanged
        DCSN_SIC(DCSN1.SelectedIndex, 1, 1)
    End Sub

    Private Sub DCSN2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSN2.SelectedIndexChanged
        DCSN_SIC(DCSN2.SelectedIndex, 21, 2)
    End Sub

    Private Sub DCSN3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSN3.SelectedIndexChanged
        DCSN_SIC(DCSN3.SelectedIndex, 41, 3)
    End Sub

    Private Sub DCSN4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSN4.SelectedIndexChanged
        DCSN_SIC(DCSN4.SelectedIndex, 61, 4)
    End Sub

    Private Sub DCSN5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSN5.SelectedIndexChanged
        DCSN_SIC(DCSN5.SelectedIndex, 81, 5)
    End Sub

    Private Sub ToneFF3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToneFF3.SelectedIndexChanged
        If A_dim.Forminit Then Exit Sub
        Tone_DGV_Setup(0)
        TabTone3_ListOFF(0)
    End Sub

    ''' <summary>
    ''' Adds 42+85 = 127 to move past both lower blocks. For example, DCSI3 item 4 gives 172.
    ''' </summary>
    Public Sub DCSI_SIC(P As Integer, SK As Integer, TabN As Integer)
        If P = -1 Then Exit Sub
        Tone_DGV_Setup(P + SK + 42 + 85)
        TabTone3_ListOFF(TabN)
    End Sub

    Private Sub DCSI1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSI1.SelectedIndexChanged
        DCSI_SIC(DCSI1.SelectedIndex, 1, 1)
    End Sub

    Private Sub DCSI2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSI2.SelectedIndexChanged
        DCSI_SIC(DCSI2.SelectedIndex, 21, 2)
    End Sub

    Private Sub DCSI3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSI3.SelectedIndexChanged
        DCSI_SIC(DCSI3.SelectedIndex, 41, 3)
    End Sub

    Private Sub DCSI4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSI4.SelectedIndexChanged
        DCSI_SIC(DCSI4.SelectedIndex, 61, 4)
    End Sub

    Private Sub DCSI5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DCSI5.SelectedIndexChanged
        DCSI_SIC(DCSI5.SelectedIndex, 81, 5)
    End Sub

    ''' <summary>
    ''' Writes tone index IP1 into WD at the current cursor, then updates the grid cell, AFCH.CTCDCS
    ''' and the mirror lists to match.
    ''' </summary>
    Public Sub Tone_DGV_Setup(IP1 As Integer)
        A_dim.ToneIP = IP1
        ' CTCD0 goes into the slot that is read back as the low byte, and CTCD1 into the high-byte
        ' slot.
        F_OpenFile.WD(A_dim.ToneWDC, A_dim.ToneWDL) = SC_CTCSS.CTCD0(IP1)
        F_OpenFile.WD(A_dim.ToneWDC + 1, A_dim.ToneWDL) = SC_CTCSS.CTCD1(IP1)
        Dim C As Integer
        ' Recomputes the column pair from ToneCI: column 3 uses 4/5 and any other column uses 6/7.
        C = 6
        If A_dim.ToneCI = 3 Then C = 4
        F_OpenFile.WD(C, A_dim.ToneWDL) = SC_CTCSS.CTCD0(IP1)
        F_OpenFile.WD(C + 1, A_dim.ToneWDL) = SC_CTCSS.CTCD1(IP1)
        ' With CodeSync checked, a change in column 3 is copied to the column 4 bytes, so both
        ' tones stay equal.
        If A_dim.ToneCI = 3 And CodeSync.Checked Then
            F_OpenFile.WD(6, A_dim.ToneWDL) = SC_CTCSS.CTCD0(IP1)
            F_OpenFile.WD(7, A_dim.ToneWDL) = SC_CTCSS.CTCD1(IP1)
        End If
        ' Forminit is held up while the grid and the mirror lists change, so the DGV3/DGV4
        ' handlers do not call Tone_setup again.
        A_dim.Forminit = True
        AFCH.DGV(A_dim.ToneCI, A_dim.ToneRI).Value = SC_CTCSS.CTCIndex(IP1)
        AFCH.CTCDCS.SelectedIndex = IP1
        ' The DGV3 entry is first refreshed from the grid, then set from CTCIndex when column 3 is
        ' being edited.
        DGV3.Items(A_dim.ToneRI) = AFCH.DGV(3, A_dim.ToneRI).Value
        Select Case A_dim.ToneCI
            Case 3
                DGV3.Items(A_dim.ToneRI) = SC_CTCSS.CTCIndex(IP1)
                If CodeSync.Checked Then AFCH.DGV(4, A_dim.ToneRI).Value = SC_CTCSS.CTCIndex(IP1)
                If CodeSync.Checked Then DGV4.Items(A_dim.ToneRI) = SC_CTCSS.CTCIndex(IP1)
            Case 4
                DGV4.Items(A_dim.ToneRI) = SC_CTCSS.CTCIndex(IP1)
            Case Else
        End Select

        A_dim.Forminit = False

    End Sub

    ''' <summary>
    ''' Sets the tone cursor for grid column CI and row RI without reading AFCH.DGV.CurrentCell,
    ''' then decodes the stored word and opens the matching tab just as Activated does.
    ''' </summary>
    Public Sub Tone_setup(CI As Integer, RI As Integer) ' CTC DCS 
        A_dim.ToneCI = CI
        A_dim.ToneRI = RI
        A_dim.ToneWDL = (A_dim.ToneRI + 1) * 2
        A_dim.ToneWDL += 1
        A_dim.ToneWDC = 4
        ' Any CI other than 4 falls back to the byte pair at 4/5.
        If A_dim.ToneCI = 4 Then A_dim.ToneWDC = 6
        A_dim.ToneVV = F_OpenFile.WD(A_dim.ToneWDC + 1, A_dim.ToneWDL) * 256 + F_OpenFile.WD(A_dim.ToneWDC, A_dim.ToneWDL)
        A_dim.ToneIP = SC_CTCSS.CTCVV(A_dim.ToneVV)
        Select Case A_dim.ToneIP
            Case 1 To 42
                Me.TabTone.SelectedIndex = 0
                TabTone1_SELECT(A_dim.ToneIP)
            Case 43 To 127
                Me.TabTone.SelectedIndex = 1
                TabTone2_SELECT(A_dim.ToneIP)
            Case 128 To A_dim.ToneN
                Me.TabTone.SelectedIndex = 2
                TabTone3_SELECT(A_dim.ToneIP)
        End Select
    End Sub

    ''' <summary>
    ''' Picking a row in the column 3 mirror list moves the grid's current cell to that row and
    ''' loads its tone for editing.
    ''' </summary>
    Private Sub DGV3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DGV3.SelectedIndexChanged
        If A_dim.Forminit Then Exit Sub
        If DGV3.SelectedIndex > -1 Then
            AFCH.DGV.CurrentCell = AFCH.DGV(0, DGV3.SelectedIndex)
            TabTone.Enabled = True
            Tone_setup(3, DGV3.SelectedIndex)
            CHlist.SelectedIndex = DGV3.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Clearing the DGV4 selection keeps only one column list active at a time.
    ''' </summary>
    Private Sub DGV3_GotFocus(sender As Object, e As EventArgs) Handles DGV3.GotFocus
        DGV4.SelectedIndex = -1
        CHlist.SelectedIndex = DGV3.SelectedIndex
    End Sub

    ''' <summary>
    ''' Column 4 counterpart of the DGV3 handler.
    ''' </summary>
    Private Sub DGV4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DGV4.SelectedIndexChanged
        If A_dim.Forminit Then Exit Sub

        If DGV4.SelectedIndex > -1 Then
            AFCH.DGV.CurrentCell = AFCH.DGV(0, DGV4.SelectedIndex)
            TabTone.Enabled = True
            Tone_setup(4, DGV4.SelectedIndex)
            CHlist.SelectedIndex = DGV4.SelectedIndex
        End If
    End Sub

    Private Sub DGV4_GotFocus(sender As Object, e As EventArgs) Handles DGV4.GotFocus
        DGV3.SelectedIndex = -1
        CHlist.SelectedIndex = DGV3.SelectedIndex
    End Sub

    ''' <summary>
    ''' Forces CHlist to follow whichever mirror list has a selection. If both have one, DGV4 is
    ''' applied last and wins.
    ''' </summary>
    Private Sub CHlist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CHlist.SelectedIndexChanged
        If DGV3.SelectedIndex <> -1 Then CHlist.SelectedIndex = DGV3.SelectedIndex
        If DGV4.SelectedIndex <> -1 Then CHlist.SelectedIndex = DGV4.SelectedIndex
    End Sub

    Private Sub CHlist_GotFocus(sender As Object, e As EventArgs) Handles CHlist.GotFocus
    End Sub

End Class
