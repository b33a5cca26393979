''' <summary>
''' Drives the "ReLoad Ini File" button through the MainWindow harness, answering the browse dialog
''' from the Answers queue and checking the main form afterwards. Each test checks Unanswered, so an
''' unexpected message box fails the test instead of blocking it.
''' </summary>
Public Class IniFileTests
    <Fact>
    Public Sub ChosenIniFileOpensTheBoardAndShowsItsValues()
        Using window As New MainWindow()
            window.LoadIni(MainWindow.SampleIni)

            Assert.True(window.Board.IsOpen)
            Assert.Equal(16D, window.Find(Of NumericUpDown)("NumericUpDownOffsetCH0").Value)
            Assert.Equal(-24D, window.Find(Of NumericUpDown)("NumericUpDownOffsetCH1").Value)
            Assert.Equal(96D, window.Find(Of NumericUpDown)("NumericUpDownThresholdCH0").Value)
            Assert.Equal(160D, window.Find(Of NumericUpDown)("NumericUpDownThresholdCH1").Value)
            ' Any error box after the load would have been closed by the timer and recorded here.
            Assert.Empty(window.Unanswered)
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheIniDialogClosesTheMainForm()
        Using window As New MainWindow()
            ' The browse dialog is cancelled instead of given a path, so no file is loaded.
            window.Answers.Enqueue(Sub(browse) MainWindow.Click(browse, "Cancel_Button"))
            window.Click("ButtonReLoadIni")

            Assert.True(window.Form.IsDisposed)
            Assert.Empty(window.Unanswered)
        End Using
    End Sub

    <Fact>
    Public Sub AMissingIniFileShowsTheBoardsErrorCodeAndKeepsTheForm()
        Using window As New MainWindow()
            ' A new GUID name under the temp folder gives a path that does not exist.
            window.LoadIni(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini"))

            Dim message As String = Assert.Single(window.Unanswered)
            Assert.StartsWith("ErrorCode= ", message)
            ' Only a non-zero code is required, not a particular value.
            Assert.NotEqual("0", message.Substring("ErrorCode= ".Length))
            Assert.False(window.Form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub ReloadingStopsARunAndUnlocksTheMemory()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            ' StartContinue returns once more than two frames are counted, so the run is live
            ' before the reload.
            window.StartContinue("0")

            window.LoadIni(MainWindow.SampleIni)

            Assert.False(window.IsRunning())
            Assert.False(window.Board.ContinuousGrab.IsMemoryLocked)
            Assert.True(window.Board.IsOpen)
            Assert.Empty(window.Unanswered)
        End Using
    End Sub
End Class
