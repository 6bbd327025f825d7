''' <summary>
''' Drives AFTone, which picks a tone for one channel cell and writes its byte pair into WD. On
''' activation the window takes the cell from AFCH's current grid cell and shows the stored tone on
''' tab 0 (CTCSS), 1 (DCS-N) or 2 (DCS-I). Each tab has a none list (ToneFF). A list choice writes
''' the pair low byte first and renames the grid cell. With CodeSync on, a decode choice is copied
''' to encode.
''' </summary>
Public Class ToneTests
    ' Opens the tone window as a double-click on the grid cell does, and raises its activation.
    Private Shared Function OpenTone(column As Integer, row As Integer) As AFTone
        Dim G As DataGridView = UI.Forms.AFCH.DGV
        G.CurrentCell = G(column, row)
        ' The handler only checks for column 3 or 4, so 3 is always passed; AFTone takes the cell
        ' to edit from CurrentCell, set just above.
        UI.Raise(G, "OnCellDoubleClick", New DataGridViewCellEventArgs(3, row))
        UI.Raise(UI.Forms.AFTone, "OnActivated", EventArgs.Empty)
        Return UI.Forms.AFTone
    End Function

    Private Shared Function Pair(C As Integer, L As Integer) As Integer
        Return F_OpenFile.WD(C + 1, L) * 256 + F_OpenFile.WD(C, L)
    End Function

    <Fact>
    Public Sub ChoosingToneWritesChannelAndReopenedWindowShowsIt()
        UI.Run(Sub()
                   UI.Start()
                   Dim T As AFTone = OpenTone(3, 1)
                   Assert.True(T.TabTone.Enabled)
                   T.CTC3.SelectedIndex = 0
                   Assert.Equal(&H2035, Pair(4, 5))
                   Assert.Equal(&H2035, Pair(6, 5))
                   Assert.Equal("203.5", UI.Forms.AFCH.DGV(3, 1).Value)
                   Assert.Equal("203.5", UI.Forms.AFCH.DGV(4, 1).Value)
                   ' 33 is 203.5's index in the tone table, so CTC1 and CTC2 together hold indices
                   ' 1 to 32.
                   Assert.Equal(33, UI.Forms.AFCH.CTCDCS.SelectedIndex)
                   T.Close()

                   T = OpenTone(3, 1)
                   Assert.Equal(0, T.TabTone.SelectedIndex)
                   Assert.Equal(0, T.CTC3.SelectedIndex)
                   Assert.Equal("203.5", T.DGV4.Items(1))
                   T.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryListItemWritesTheToneItNames()
        UI.Run(Sub()
                   UI.Start()
                   Dim T As AFTone = OpenTone(3, 0)
                   ' Taken in this order, the 13 lists hold tone indices 1 to ToneN one after
                   ' another, so an item's index is first plus its position. first ends at ToneN +
                   ' 1, which covers every tone but OFF once.
                   Dim first As Integer = 1
                   For Each LB As ListBox In {T.CTC1, T.CTC2, T.CTC3, T.DCSN1, T.DCSN2, T.DCSN3, T.DCSN4, T.DCSN5,
                                              T.DCSI1, T.DCSI2, T.DCSI3, T.DCSI4, T.DCSI5}
                       For i As Integer = 0 To LB.Items.Count - 1
                           LB.SelectedIndex = i
                           ' Words in an item are split by one or two spaces, and the second word
                           ' is the tone name.
                           Dim name As String = Split(Replace(LB.Items(i), "  ", " "), " ")(1)
                           Assert.Equal(first + i, SC_CTCSS.CTCVV(Pair(4, 3)))
                           Assert.Equal(name, SC_CTCSS.CTCIndex(first + i))
                           Assert.Equal(name, UI.Forms.AFCH.DGV(3, 0).Value)
                       Next
                       first += LB.Items.Count
                   Next
                   Assert.Equal(A_dim.ToneN + 1, first)
                   T.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ActivationShowsStoredToneOnItsTab()
        UI.Run(Sub()
                   UI.Start()
                   F_OpenFile.WD(6, 9) = &H54 : F_OpenFile.WD(7, 9) = &HC7   ' channel 4 encode D754I
                   F_OpenFile.WD(4, 11) = &H23 : F_OpenFile.WD(5, 11) = &H80 ' channel 5 decode D023N
                   ' D754I is item 4 of DCSI5, the last DCS-I list, so tab 2 opens with that item
                   ' chosen and DCSI1 has none.
                   Dim T As AFTone = OpenTone(4, 3)
                   Assert.Equal(2, T.TabTone.SelectedIndex)
                   Assert.Equal(4, T.DCSI5.SelectedIndex)
                   Assert.Equal(-1, T.DCSI1.SelectedIndex)

                   T = OpenTone(3, 4)
                   Assert.Equal(1, T.TabTone.SelectedIndex)
                   Assert.Equal(0, T.DCSN1.SelectedIndex)

                   T = OpenTone(0, 4)
                   Assert.False(T.TabTone.Enabled)
                   T.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SynchronizationCopiesOnlyDecodeChoices()
        UI.Run(Sub()
                   UI.Start()
                   Dim T As AFTone = OpenTone(3, 2)
                   ' With CodeSync off, a decode choice leaves the encode pair zero, which the
                   ' grid shows as OFF.
                   T.CodeSync.Checked = False
                   T.CTC1.SelectedIndex = 0
                   Assert.Equal(&H670, Pair(4, 7))
                   Assert.Equal(0, Pair(6, 7))
                   Assert.Equal("OFF", UI.Forms.AFCH.DGV(4, 2).Value)

                   T.CodeSync.Checked = True
                   ' With CodeSync on, an encode choice is still written to encode only, and the
                   ' decode tone stays 67.0.
                   T = OpenTone(4, 2)
                   T.CTC2.SelectedIndex = 0
                   Assert.Equal(&H1148, Pair(6, 7))
                   Assert.Equal(&H670, Pair(4, 7))
                   Assert.Equal("114.8", T.DGV4.Items(2))
                   Assert.Equal("67.0", UI.Forms.AFCH.DGV(3, 2).Value)
                   T.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NoneWritesOffPairOnEachTab()
        UI.Run(Sub()
                   UI.Start()
                   Dim T As AFTone = OpenTone(3, 0)
                   ' Each pair is a tab's none list and one tone list on that tab. Choosing index
                   ' 3 first stores a real tone, so the none choice can be seen to replace it.
                   For Each Tab As ListBox() In {({T.ToneFF1, T.CTC1}), ({T.ToneFF2, T.DCSN2}), ({T.ToneFF3, T.DCSI5})}
                       Tab(1).SelectedIndex = 3
                       Assert.NotEqual("OFF", UI.Forms.AFCH.DGV(3, 0).Value)
                       ' None writes &HFFFF to decode and, through CodeSync, to encode, and it
                       ' clears the tab's tone list.
                       Tab(0).SelectedIndex = 0
                       Assert.Equal(&HFFFF, Pair(4, 3))
                       Assert.Equal(&HFFFF, Pair(6, 3))
                       Assert.Equal("OFF", UI.Forms.AFCH.DGV(3, 0).Value)
                       Assert.Equal(-1, Tab(1).SelectedIndex)
                   Next
                   T.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DecodeAndEncodeListsSwitchTheChannel()
        UI.Run(Sub()
                   UI.Start()
                   Dim T As AFTone = OpenTone(3, 0)
                   ' A click on a list focuses it first, which clears the other list.
                   UI.Raise(T.DGV4, "OnGotFocus", EventArgs.Empty)
                   T.DGV4.SelectedIndex = 5
                   Assert.Equal(5, UI.Forms.AFCH.DGV.CurrentCell.RowIndex)
                   Assert.Equal(5, T.CHlist.SelectedIndex)
                   T.DCSI1.SelectedIndex = 0
                   Assert.Equal(&HC023, Pair(6, 13))
                   Assert.Equal(0, Pair(4, 13))
                   Assert.Equal("D023I", UI.Forms.AFCH.DGV(4, 5).Value)

                   UI.Raise(T.DGV3, "OnGotFocus", EventArgs.Empty)
                   Assert.Equal(-1, T.DGV4.SelectedIndex)
                   T.DGV3.SelectedIndex = 7
                   Assert.Equal(7, T.CHlist.SelectedIndex)
                   ' CHlist follows the chosen list, so a direct change to it is put back to 7.
                   T.CHlist.SelectedIndex = 2
                   Assert.Equal(7, T.CHlist.SelectedIndex)
                   ' Focusing the encode list clears the decode list, and the channel stays the chosen one.
                   UI.Raise(T.DGV4, "OnGotFocus", EventArgs.Empty)
                   ' Focusing DGV4 alone does not switch the cell, so this tone still goes to row
                   ' 7's decode pair, line (7 + 1) * 2 + 1 = 17.
                   T.CTC1.SelectedIndex = 1
                   Assert.Equal(&H693, Pair(4, 17))
                   Assert.Equal("69.3", UI.Forms.AFCH.DGV(3, 7).Value)
                   T.Close()
               End Sub)
    End Sub
End Class
