''' <summary>
''' Drives the About box and AFMsg, the message dialog. A caller stores a mode in MMsgBox.MsgKey
''' before showing AFMsg (1 Yes/No, 51 and 52 OK), and activation reads it. Each button or key then
''' leaves its answer in MsgKey, and some also set A_dim.FormMsgBoxbuttoncode or FormMsgBoxbutton1.
''' A dialog closed or left without an answer reads -1.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub MenuOpensAboutBox()
        UI.Run(Sub()
                   UI.Start()
                   Dim texts As String = "", picture As Image = Nothing
                   ' ShowDialog blocks in its own message loop, so the checks run from a timer
                   ' tick inside that loop and close the box to let PerformClick return.
                   UI.WhenShown(UI.Forms.AFabout, Sub()
                                                      With UI.Forms.AFabout
                                                          texts = .Text & "|" & .LB1.Text & "|" & .LB2.Text & "|" & .LB4.Text
                                                          picture = .PictureBox1.Image
                                                          .Close()
                                                      End With
                                                  End Sub)
                   UI.Forms.A.MenuAbout.PerformClick()
                   Assert.Equal("B63S|B63S|Version : V1.0|CopyRight (C): Quaravio", texts)
                   Assert.Null(picture)
               End Sub)
    End Sub

    <Fact>
    Public Sub YesNoDialogTakesLanguageCaptionsAndReportsAnswer()
        UI.Run(Sub()
                   UI.Start()
                   Dim captions As String = ""
                   MMsgBox.MsgKey = 1
                   UI.WhenShown(UI.Forms.AFMsg, Sub()
                                                    ' Captions are set on activation, so it is raised
                                                    ' before the button texts are read.
                                                    UI.Raise(UI.Forms.AFMsg, "OnActivated", EventArgs.Empty)
                                                    captions = UI.Forms.AFMsg.BNyes.Text & "/" & UI.Forms.AFMsg.BNno.Text
                                                    UI.Forms.AFMsg.BNno.PerformClick()
                                                End Sub)
                   UI.Forms.AFMsg.ShowDialog()
                   Assert.Equal("Yes/No", captions)
                   Assert.Equal(2, MMsgBox.MsgKey)
                   Assert.Equal(2, A_dim.FormMsgBoxbuttoncode)
               End Sub)
    End Sub

    ' Shows the dialog as a caller does with MsgKey set, and raises its activation.
    Private Shared Function ShowMsg(key As Integer) As AFMsg
        MMsgBox.MsgKey = key
        ' 99 marks a global that no button wrote, so each case can tell which ones its button set.
        A_dim.FormMsgBoxbutton1 = 99
        A_dim.FormMsgBoxbuttoncode = 99
        UI.Forms.AFMsg.Show()
        UI.Raise(UI.Forms.AFMsg, "OnActivated", EventArgs.Empty)
        Return UI.Forms.AFMsg
    End Function

    ''' <summary>
    ''' BNcancel answers -1 in MsgKey yet 0 as the button code, while BNcancel4 gives 0 for both.
    ''' Button1 sets FormMsgBoxbutton1 instead of the code, and Button1ng touches only MsgKey, with
    ''' 70.
    ''' </summary>
    <Theory>
    <InlineData("BNyes", 1, 1, 99)>
    <InlineData("BNReTry", 5, 5, 99)>
    <InlineData("BNcancel4", 0, 0, 99)>
    <InlineData("BNcancel", -1, 0, 99)>
    <InlineData("Button1", 1, 99, 1)>
    <InlineData("Button1ng", 70, 99, 99)>
    Public Sub EachButtonReportsItsAnswer(button As String, key As Integer, code As Integer, button1 As Integer)
        UI.Run(Sub()
                   Dim M As AFMsg = ShowMsg(1)
                   CType(M.Controls.Find(button, True)(0), Button).PerformClick()
                   Assert.False(M.Visible)
                   Assert.Equal(key, MMsgBox.MsgKey)
                   Assert.Equal(code, A_dim.FormMsgBoxbuttoncode)
                   Assert.Equal(button1, A_dim.FormMsgBoxbutton1)
               End Sub)
    End Sub

    ''' <summary>
    ''' Keys go to the focused button. Y and N pick Yes (1) or No (2) on BNyes, and Space picks the
    ''' focused button's own answer. Y on BNno gives no answer, so MsgKey reads -1 and the window
    ''' stays open.
    ''' </summary>
    <Theory>
    <InlineData("BNyes", Keys.Y, 1)>
    <InlineData("BNyes", Keys.N, 2)>
    <InlineData("BNyes", Keys.Space, 1)>
    <InlineData("BNno", Keys.N, 2)>
    <InlineData("BNno", Keys.Space, 2)>
    <InlineData("BNno", Keys.Y, -1)>
    Public Sub KeysAnswerFromTheFocusedButton(button As String, key As Keys, answer As Integer)
        UI.Run(Sub()
                   Dim M As AFMsg = ShowMsg(1)
                   UI.Raise(M.Controls.Find(button, True)(0), "OnKeyDown", New KeyEventArgs(key))
                   Assert.Equal(answer, MMsgBox.MsgKey)
                   Assert.Equal(answer = -1, M.Visible)
                   M.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Mode 51 focuses Button1 and 52 focuses Button1ng. Closing either without a button leaves
    ''' MsgKey at -1 and the button code at 99.
    ''' </summary>
    <Theory>
    <InlineData(51, "Button1")>
    <InlineData(52, "Button1ng")>
    Public Sub OkModesFocusTheirButtonAndClosingUnansweredReadsMinusOne(key As Integer, button As String)
        UI.Run(Sub()
                   Dim M As AFMsg = ShowMsg(key)
                   Assert.Equal(button, M.ActiveControl.Name)
                   M.Close()
                   Assert.Equal(-1, MMsgBox.MsgKey)
                   Assert.Equal(99, A_dim.FormMsgBoxbuttoncode)
               End Sub)
    End Sub
End Class
