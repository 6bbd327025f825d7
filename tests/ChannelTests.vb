''' <summary>
''' Checks the start-up path and the channel grid. Starting A must load the language file, build the
''' 213-entry tone table and show AFCH as A's MDI child. AFCH must then name each row's stored byte
''' pairs and open AFTone only from a tone column. Every body runs on the forms' thread through
''' UI.Run.
''' </summary>
Public Class ChannelTests
    <Fact>
    Public Sub StartLoadsLanguageBuildsToneTableAndShowsChannels()
        UI.Run(Sub()
                   UI.Start()
                   Assert.Equal("OFF", G_LangLoad.LS(1431, G_LangLoad.LSp))
                   Assert.Equal(212, A_dim.ToneN)
                   Assert.Equal("67.0", SC_CTCSS.CTCIndex(1))
                   Assert.Equal("D023N", SC_CTCSS.CTCIndex(43))
                   Assert.Equal("D023I", SC_CTCSS.CTCIndex(128))
                   Assert.Equal(213, UI.Forms.AFCH.CTCDCS.Items.Count)
                   Assert.True(UI.Forms.AFCH.Visible)
                   Assert.Same(UI.Forms.A, UI.Forms.AFCH.MdiParent)
               End Sub)
    End Sub

    <Fact>
    Public Sub ChannelRowsShowStoredTonesAndDoubleClickOpensToneWindow()
        UI.Run(Sub()
                   UI.Start()
                   ' Channel 2 (line 5): decode &H2035 (203.5), encode &HC754 (D754I), low byte first.
                   F_OpenFile.WD(4, 5) = &H35 : F_OpenFile.WD(5, 5) = &H20
                   F_OpenFile.WD(6, 5) = &H54 : F_OpenFile.WD(7, 5) = &HC7
                   ' Closing the child lets My.Forms make a fresh AFCH, so its Load reads the
                   ' bytes just written.
                   UI.Forms.AFCH.Close()
                   UI.Forms.AFCH.MdiParent = UI.Forms.A
                   UI.Forms.AFCH.Show()
                   Dim G As DataGridView = UI.Forms.AFCH.DGV
                   Assert.Equal(16, G.Rows.Count)
                   Assert.Equal(16, G(0, 15).Value)
                   Assert.Equal("203.5", G(3, 1).Value)
                   Assert.Equal("D754I", G(4, 1).Value)
                   ' Row 0 was zeroed by UI.Start, and pair 0 reads back as index 0, which is
                   ' named OFF.
                   Assert.Equal("OFF", G(3, 0).Value)

                   UI.Forms.AFTone.Close()
                   UI.Raise(G, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 1))
                   Assert.False(UI.Forms.AFTone.Visible)
                   UI.Raise(G, "OnCellDoubleClick", New DataGridViewCellEventArgs(4, 1))
                   Assert.True(UI.Forms.AFTone.Visible)
                   UI.Forms.AFTone.Close()
               End Sub)
    End Sub
End Class
