''' <summary>
''' A dialog form that takes its setup from the shared MMsgBox.MsgKey and leaves the user's choice
''' in shared state before closing. On activation, MsgKey picks the button that gets focus, and for
''' key 1 the Yes/No captions too; MsgKey is then reset to -1. Each button writes its own code into
''' MsgKey, an A_dim field, or both, then closes the form. The Y, N and Space keys act as shortcuts
''' for Yes and No.
''' </summary>
Public Class AFMsg





    Private Sub AFMsg_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load



    End Sub

   
    Private Sub AFMsg_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

      
        ' MsgKey 1 focuses Yes and loads its captions from LS entries 1436 and 1437, 51 focuses
        ' Button1, 52 focuses Button1ng, and any other value leaves focus as it is.
        Select Case MMsgBox.MsgKey
            Case 1
                BNyes.Focus()
                BNyes.Text = G_LangLoad.LS(1436, G_LangLoad.LSp)
                BNno.Text = G_LangLoad.LS(1437, G_LangLoad.LSp)

            Case 51
                Button1.Focus()
            Case 52
                Button1ng.Focus()

        End Select

        ' The request code is cleared so that a later activation changes nothing, and a click then
        ' overwrites it with the result.
        MMsgBox.MsgKey = -1

    End Sub

    Private Sub AFMsg_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Label1.Focus()

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        ' This button sets FormMsgBoxbutton1, not the FormMsgBoxbuttoncode field that the other
        ' buttons use.
        A_dim.FormMsgBoxbutton1 = 1
        MMsgBox.MsgKey = 1

        Me.Close()

    End Sub


    Private Sub BNyes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BNyes.KeyDown

        Select Case e.KeyCode

            Case Keys.Y
                BNyes_Click(sender, e)

            ' N on the focused Yes button still answers No, so N works whichever button has focus.
            Case Keys.N
                BNno_Click(sender, e)

            Case Keys.Space
                BNyes_Click(sender, e)

        End Select


    End Sub

    Private Sub BNyes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNyes.Click
        A_dim.FormMsgBoxbuttoncode = 1
        MMsgBox.MsgKey = 1


        Me.Close()


    End Sub

    Private Sub BNno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BNno.KeyDown

        Select Case e.KeyCode
            Case Keys.N
                BNno_Click(sender, e)

            Case Keys.Space
                BNno_Click(sender, e)
        End Select


    End Sub

    Private Sub BNno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BNno.Click
        A_dim.FormMsgBoxbuttoncode = 2
        MMsgBox.MsgKey = 2

        Me.Close()


    End Sub


    Private Sub BNcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNcancel.Click
        ' Only the button code is set here, so MsgKey keeps its value (-1 after activation),
        ' whereas BNcancel4 also sets it to 0.
        A_dim.FormMsgBoxbuttoncode = 0

        Me.Close()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub BNReTry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNReTry.Click
        A_dim.FormMsgBoxbuttoncode = 5
        MMsgBox.MsgKey = 5

        Me.Close()

    End Sub

    Private Sub BNcancel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BNcancel4.Click
        A_dim.FormMsgBoxbuttoncode = 0
        MMsgBox.MsgKey = 0
        Me.Close()

    End Sub

  
    Private Sub Button1ng_Click(sender As Object, e As EventArgs) Handles Button1ng.Click
        ' Only MsgKey is set, to 70, and FormMsgBoxbuttoncode keeps its earlier value.
        MMsgBox.MsgKey = 70
        Me.Close()
    End Sub
End Class
