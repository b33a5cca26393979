''' <summary>
''' Runs the main form with Application.Run without raising Load first, so the licence dialog opens
''' and takes the queued answer. That answer types a key and presses OK, queueing a second answer
''' that records and closes the refusal message, then presses Cancel.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LicenceDialogRefusesAKeyAndCancelEndsTheProgram()
        Using window As New MainWindow(raiseLoad:=False)
            Dim refusals As New List(Of String)
            Dim openAfterRefusal As Boolean
            window.Answers.Enqueue(Sub(licence)
                                       MainWindow.Find(Of TextBox)(licence, "TextBoxKey").Text = "ABCD-1234-EFGH"
                                       window.Answers.Enqueue(Sub(message)
                                                                  refusals.Add(MainWindow.DialogText(message))
                                                                  message.Close()
                                                              End Sub)
                                       MainWindow.Click(licence, "OK_Button")
                                       ' Checked after OK, so a refused key must leave the licence
                                       ' dialog open.
                                       openAfterRefusal = licence.Visible
                                       MainWindow.Click(licence, "Cancel_Button")
                                   End Sub)

            ' Returns once the form closes, which the Cancel answer brings about.
            Application.Run(window.Form)

            Assert.Equal({"ライセンスキーが認証されませんでした。"}, refusals)
            Assert.True(openAfterRefusal)
            Assert.True(window.Form.IsDisposed)
            Assert.Empty(window.Unanswered)
        End Using
    End Sub
End Class
