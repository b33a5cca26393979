Imports FVIL.Forms

Public Class CaptureTests
    ''' <summary>
    ''' The four view names in the order CH0, CH1, CH0BIN, CH1BIN;
    ''' DisplaySizeButtonsZoomAllFourViews relies on index 0 being CH0.
    ''' </summary>
    Private Shared ReadOnly Views As String() = {"CFviImageViewCH0", "CFviImageViewCH1", "CFviImageViewCH0BIN", "CFviImageViewCH1BIN"}

    ''' <summary>
    ''' A view counts as blank when every level is the same value; an empty array has no distinct
    ''' value and so is not blank.
    ''' </summary>
    Private Shared Function IsBlank(ByVal levels As Integer(,)) As Boolean
        Return levels.Cast(Of Integer).Distinct().Count() = 1
    End Function

    <Fact>
    Public Sub CheckedChannelsSizeTheLocalBufferAndHoldTheConfigNumberUnderIt()
        Using window As New MainWindow()
            window.LoadIni(MainWindow.SampleIni)
            Dim maximum As TextBox = window.Find(Of TextBox)("TextBoxMaxImgNum")
            Dim config As NumericUpDown = window.Find(Of NumericUpDown)("NumericUpDownBufConfigNum")

            window.Check("CheckBoxCH0Gray", "CheckBoxCH1Gray")
            ' With both gray channels checked and the sample ini loaded, the local buffer maximum
            ' comes out at 27; asking for 100 leaves the config number held at that 27.
            Assert.Equal("27", maximum.Text)
            config.Value = 100
            Assert.Equal(27D, config.Value)

            ' Unchecking every channel brings the maximum to 0, and the config number drops with
            ' it.
            window.Find(Of CheckBox)("CheckBoxCH0Gray").Checked = False
            window.Find(Of CheckBox)("CheckBoxCH1Gray").Checked = False
            Assert.Equal("0", maximum.Text)
            Assert.Equal(0D, config.Value)
        End Using
    End Sub

    <Fact>
    Public Sub GrabOneShowsAFrameInEachCheckedViewAndTheTimeItTook()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray", "CheckBoxCH1Bin")
            ' In the simulated frame each pixel is a horizontal ramp plus a vertical ramp, so a
            ' captured gray frame is never uniform. A binary frame cut from it holds both 0s and
            ' 1s. A view whose channel was not checked keeps a single level.
            Assert.False(IsBlank(window.Levels("CFviImageViewCH0")))
            Assert.False(IsBlank(window.Levels("CFviImageViewCH1BIN")))
            Assert.True(IsBlank(window.Levels("CFviImageViewCH1")))
            Assert.True(IsBlank(window.Levels("CFviImageViewCH0BIN")))
            ' The time shown comes from CFviTimeCounter, whose Stop returns elapsed milliseconds
            ' as a Double, so a real grab gives more than 0.
            Assert.True(Double.Parse(window.Find(Of TextBox)("TextBoxTime").Text) > 0)
            Assert.Empty(window.Unanswered)
        End Using
    End Sub

    <Fact>
    Public Sub GrabContinueStopsByItselfAtTheCaptureNumber()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            ' GrabASync stops its loop once TotalFrameCount reaches the count. At one frame every
            ' 33 ms, 5 frames take about 165 ms, and the run ends without a Stop click.
            window.StartContinue("5")
            Assert.False(window.Find(Of Button)("ButtonGrabOne").Enabled)

            Assert.True(MainWindow.WaitUntil(Function() Not window.IsRunning()))
            ' Five frames are taken and no more, so the frame box ends on exactly 5.
            Assert.Equal("5", window.Find(Of TextBox)("TextBoxFrame").Text)
            For Each name As String In {"ButtonGrabOne", "ButtonLeft", "ButtonRight", "NumericUpDownLockImgNum"}
                Assert.True(window.Find(Of Control)(name).Enabled, name)
            Next
            Assert.Empty(window.Unanswered)
        End Using
    End Sub

    <Fact>
    Public Sub GrabContinueWithCaptureNumberZeroRunsUntilStop()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            ' A count of 0 makes the capture loop run until it is stopped.
            window.StartContinue("0")
            ' More than 12 frames means the run has gone on for roughly 400 ms or more, showing it
            ' does not end by itself.
            Assert.True(MainWindow.WaitUntil(Function() CInt(window.Find(Of TextBox)("TextBoxFrame").Text) > 12))
            Assert.True(window.IsRunning())

            window.Click("ButtonGrabContinue")
            ' The count read here must not grow afterwards, which holds only once the capture
            ' thread has ended.
            Dim taken As UInteger = window.Board.ContinuousGrab.QueryCaptureNo().TotalFrameCount
            ' The condition never holds, so this call only lets time pass before the count is read
            ' again.
            MainWindow.WaitUntil(Function() False, 200)
            Assert.False(window.IsRunning())
            Assert.Equal(taken, window.Board.ContinuousGrab.QueryCaptureNo().TotalFrameCount)
            Assert.Empty(window.Unanswered)
        End Using
    End Sub

    <Fact>
    Public Sub CaptureNumberBoxTurnsANegativeIntoZeroAndTextIntoTen()
        Using window As New MainWindow()
            Dim box As TextBox = window.Find(Of TextBox)("TextBoxCaptureNumber")
            ' A negative count is turned into 0, which elsewhere in these tests means capture
            ' until stopped.
            box.Text = "-3"
            Assert.Equal("0", box.Text)
            box.Text = "abc"
            Assert.Equal("10", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArrowsStepThroughTheLockedFramesWithWrapAround()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            window.SetValue("NumericUpDownLockImgNum", 3)
            window.StartContinue("5")
            MainWindow.WaitUntil(Function() Not window.IsRunning())
            Dim view As CFviImageView = window.Find(Of CFviImageView)("CFviImageViewCH0")
            Dim index As TextBox = window.Find(Of TextBox)("TextBoxBufImgIndex")

            Dim shown As New List(Of Object)
            ' With a lock count of 3 the ring holds indices 0 to 2, so stepping right from 2 wraps
            ' round to 0.
            For Each expected As String In {"1", "2", "0"}
                window.Click("ButtonRight")
                Assert.Equal(expected, index.Text)
                shown.Add(view.Image)
            Next
            window.Click("ButtonLeft")
            ' Stepping left from 0 wraps to 2, the same ring image that the second right step
            ' showed.
            Assert.Equal("2", index.Text)
            Assert.Same(shown(1), view.Image)
            ' Each of the three ring slots is a separate image object.
            Assert.Equal(3, shown.Distinct().Count())

            ' A single grab locks one frame even with the lock count at 3.
            window.Click("ButtonGrabOne")
            ' With a ring of one image, both arrows wrap onto index 0.
            For Each arrow As String In {"ButtonLeft", "ButtonRight", "ButtonRight"}
                window.Click(arrow)
                Assert.Equal("0", index.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ChangedOffsetMovesTheGrayPicture()
        Using window As New MainWindow()
            window.LoadIni(MainWindow.SampleIni)
            window.SetValue("NumericUpDownOffsetCH0", 0)
            window.SetValue("NumericUpDownOffsetCH1", 40)
            window.Check("CheckBoxCH0Gray", "CheckBoxCH1Gray")
            window.Click("ButtonGrabOne")

            ' Both channels see the same frame; CH1's is 40 rows lower.
            Dim ch0 As Integer(,) = window.Levels("CFviImageViewCH0")
            Dim ch1 As Integer(,) = window.Levels("CFviImageViewCH1")
            ' TakeFrame takes each row's level from (y - offset) And 127 and gives both channels
            ' the same frame number. So CH1's row y with offset 40 matches CH0's row y - 40 with
            ' offset 0.
            For y As Integer = 40 To ch1.GetLength(1) - 1
                For x As Integer = 0 To ch1.GetLength(0) - 1
                    Assert.Equal(ch0(x, y - 40), ch1(x, y))
                Next
            Next
            ' At the top-left both rows share the x part, but CH0's row part is 0 And 127 = 0
            ' while CH1's is (0 - 40) And 127 = 88, so the two levels differ.
            Assert.NotEqual(ch0(0, 0), ch1(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub ChangedThresholdCutsTheNextBinaryFrame()
        Using window As New MainWindow()
            window.LoadIni(MainWindow.SampleIni)
            window.Check("CheckBoxCH0Bin")
            ' A binary 1 reads as level 255, so this counts the pixels above the threshold.
            Dim white As Func(Of Integer) = Function() window.Levels("CFviImageViewCH0BIN").Cast(Of Integer).Count(Function(level) level = 255)

            window.SetValue("NumericUpDownThresholdCH0", 50)
            window.Click("ButtonGrabOne")
            Dim whiteAt50 As Integer = white()
            window.SetValue("NumericUpDownThresholdCH0", 200)
            window.Click("ButtonGrabOne")

            ' Each pixel level is the sum of two ramps running 0 to 127. About 92% of the (x, y)
            ' level pairs sum to more than 50, but only about 9% (1485 of 16384) sum to more than
            ' 200. The white count therefore falls far more than the factor of 2 checked here.
            Assert.True(whiteAt50 > white() * 2)
        End Using
    End Sub

    <Fact>
    Public Sub DisplaySizeButtonsZoomAllFourViews()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            Dim imageViews As CFviImageView() = Views.Select(Function(name) window.Find(Of CFviImageView)(name)).ToArray()
            ' The distinct set has a single member only when all four views share the same
            ' magnification.
            Dim magnifications As Func(Of Double()) = Function() imageViews.Select(Function(view) view.Display.Magnification).Distinct().ToArray()

            ' Plus goes from 1 to 1.5. Each Minus steps down until 0.1, where a second Minus
            ' leaves it at 0.1, and Mag1 returns it to 1.
            For Each step1 As Tuple(Of String, Double) In {Tuple.Create("ButtonPlus", 1.5), Tuple.Create("ButtonMinus", 1.0),
                    Tuple.Create("ButtonMinus", 0.5), Tuple.Create("ButtonMinus", 0.1), Tuple.Create("ButtonMinus", 0.1), Tuple.Create("ButtonMag1", 1.0)}
                window.Click(step1.Item1)
                Assert.Equal({step1.Item2}, magnifications())
            Next

            window.Click("ButtonFit")
            Dim ch0 As CFviImageView = imageViews(0)
            ' FitImageSize takes the smaller of the two fits for the stub's default 640 by 480
            ' image. A 320 by 300 view, for example, gives Min(0.5, 0.625) = 0.5. The comparison
            ' is to 6 decimal places.
            Assert.Equal(Math.Min(ch0.ClientSize.Width / 640, ch0.ClientSize.Height / 480), ch0.Display.Magnification, 6)
        End Using
    End Sub

    <Fact>
    Public Sub AscopeDrawsOverTheViewsAndOffRestoresThem()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            Dim ascope As CheckBox = window.Find(Of CheckBox)("CheckBoxAscope")
            Dim plain As Integer(,) = window.Levels("CFviImageViewCH0")

            ascope.Checked = True
            ' When Enable and Active are both set, the stub view draws the middle row's gray
            ' profile over the image as a line, so some pixel levels change.
            Assert.NotEqual(plain, window.Levels("CFviImageViewCH0"))
            Assert.All(Views, Sub(name) Assert.True(window.Find(Of CFviImageView)(name).Display.OverlayAscope.Active))
            ascope.Checked = False
            ' Turning the overlay off must give back exactly the plain pixels, with no trace of
            ' the line.
            Assert.Equal(plain, window.Levels("CFviImageViewCH0"))
        End Using
    End Sub

    <Fact>
    Public Sub ClosingDuringARunStopsTheCaptureAndClosesTheBoard()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray")
            window.StartContinue("0")
            Dim board As FVIL.Video.CFviVideoFVC05 = window.Board

            window.Form.Close()
            ' Once the form is closed the count must stay where it is during the 200 ms sleep.
            Dim taken As UInteger = board.ContinuousGrab.QueryCaptureNo().TotalFrameCount
            Threading.Thread.Sleep(200)

            Assert.Equal(taken, board.ContinuousGrab.QueryCaptureNo().TotalFrameCount)
            ' IsMemoryLocked is true only while a ring size above 0 is set, so false here means
            ' the memory was unlocked on close.
            Assert.False(board.ContinuousGrab.IsMemoryLocked)
            Assert.False(board.IsOpen)
            Assert.Empty(window.Unanswered)
        End Using
    End Sub
End Class
