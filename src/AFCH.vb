''' <summary>
''' Shows the 16 channels in a grid. Each row's decode and encode byte pairs are read from WD and
''' turned into a tone name through CTCVV and then CTCIndex, so the tone tables must be built before
''' it loads. A double-click in a tone column opens AFTone.
''' </summary>
Public Class AFCH
    Private Sub AFCH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim L As Integer
        DGV.Rows.Add(16)
        For i As Integer = 0 To 15
            ' Channel row i has its tones on WD line (i + 1) * 2 + 1, low byte first.
            L = (i + 1) * 2 + 1
            DGV(0, i).Value = i + 1
            DGV(3, i).Value = SC_CTCSS.CTCIndex(SC_CTCSS.CTCVV(F_OpenFile.WD(5, L) * 256 + F_OpenFile.WD(4, L)))
            DGV(4, i).Value = SC_CTCSS.CTCIndex(SC_CTCSS.CTCVV(F_OpenFile.WD(7, L) * 256 + F_OpenFile.WD(6, L)))
        Next
    End Sub

    Private Sub DGV_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGV.CellDoubleClick
        Select Case e.ColumnIndex
            Case 3, 4
                AFTone.Show()
                AFTone.Activate()
        End Select
    End Sub
End Class
