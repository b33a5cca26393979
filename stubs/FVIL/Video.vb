' Stand-in for the FVC05 capture board of the vision library FVIL, which can't be had here. It
' has no hardware behind it: every frame comes from its simulated camera, a test pattern that
' moves with the frame number and is shifted down by the channel's VideoOffset.
Imports System.Threading
Imports FVIL.Data

Namespace FVIL.Video
    Public Structure CFviFBufConfigNum
        Public Channel As UInteger
        Public Num As UInteger
        Public ChannelGray0 As Boolean
        Public ChannelGray1 As Boolean
        Public ChannelBin0 As Boolean
        Public ChannelBin1 As Boolean
    End Structure

    Public Structure CFviVideoBinarize
        Public Threshold As Integer
    End Structure

    Public Structure CFviCaptureNo
        ''' <summary>Frames taken by the current grab.</summary>
        Public TotalFrameCount As UInteger
        ''' <summary>Ring index of the newest frame.</summary>
        Public LastFrameNo As Integer
    End Structure

    Public Class CFviVideoFVC05
        Private m_errorCode As ErrorCode
        Private m_isOpen As Boolean
        Private m_imageHorz As Integer = 640
        Private m_imageVert As Integer = 480

        Public Sub New()
            ContinuousGrab = New CFviContinuousGrab(Me)
        End Sub

        Public ReadOnly Property ContinuousGrab As CFviContinuousGrab
        Public Property SimGrab As Integer
        Public Property VideoOffsetCH0 As Integer
        Public Property VideoOffsetCH1 As Integer
        Public Property Binarize As CFviVideoBinarize
        Public Property BinarizeCH0 As CFviVideoBinarize
        Public Property BinarizeCH1 As CFviVideoBinarize
        Public Property FBufConfigNum As CFviFBufConfigNum

        ''' <summary>The last error; SUCCESS after a good call.</summary>
        Public ReadOnly Property ErrorCode As ErrorCode
            Get
                Return m_errorCode
            End Get
        End Property

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return m_isOpen
            End Get
        End Property

        Public ReadOnly Property ImageHorz As Integer
            Get
                Return m_imageHorz
            End Get
        End Property

        Public ReadOnly Property ImageVert As Integer
            Get
                Return m_imageVert
            End Get
        End Property

        Public Sub Open(ByVal board As Integer, ByVal channel As Integer)
            m_isOpen = True
            m_errorCode = ErrorCode.SUCCESS
        End Sub

        Public Sub Close()
            m_isOpen = False
            m_errorCode = ErrorCode.SUCCESS
        End Sub

        ''' <summary>
        ''' Reads the stand-in's own ini file: key=value lines naming ImageHorz, ImageVert,
        ''' VideoOffsetCH0, VideoOffsetCH1, ThresholdCH0 and ThresholdCH1; ";" comments and lines
        ''' without "=" are skipped, and a missing key keeps its value.
        ''' </summary>
        Public Sub LoadIniFile(ByVal path As String)
            Dim values As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Try
                For Each line As String In IO.File.ReadAllLines(path)
                    Dim pair As String() = line.Split("="c)
                    If pair.Length = 2 AndAlso Not line.StartsWith(";") Then values(pair(0).Trim()) = Integer.Parse(pair(1).Trim())
                Next
            Catch ex As Exception
                m_errorCode = ErrorCode.ERR_INIFILE_LOAD
                Throw New CFviException(m_errorCode, "LoadIniFile")
            End Try
            values.TryGetValue("ImageHorz", m_imageHorz)
            values.TryGetValue("ImageVert", m_imageVert)
            If values.ContainsKey("VideoOffsetCH0") Then VideoOffsetCH0 = values("VideoOffsetCH0")
            If values.ContainsKey("VideoOffsetCH1") Then VideoOffsetCH1 = values("VideoOffsetCH1")
            If values.ContainsKey("ThresholdCH0") Then BinarizeCH0 = New CFviVideoBinarize With {.Threshold = values("ThresholdCH0")}
            If values.ContainsKey("ThresholdCH1") Then BinarizeCH1 = New CFviVideoBinarize With {.Threshold = values("ThresholdCH1")}
            m_errorCode = ErrorCode.SUCCESS
        End Sub
    End Class

    Public Class CFviContinuousGrab
        ''' <summary>The simulated camera's frame period, about 30 frames a second.</summary>
        Private Const FRAME_PERIOD_MS As Integer = 33
        Private ReadOnly m_video As CFviVideoFVC05
        Private ReadOnly m_sync As New Object
        Private ReadOnly m_stop As New ManualResetEvent(False)
        Private m_thread As Thread
        Private m_ringSize As Integer
        Private m_captureNo As CFviCaptureNo
        ''' <summary>Frames the camera has taken since start-up; the pattern moves with it.</summary>
        Private m_frameNo As Integer

        Friend Sub New(ByVal video As CFviVideoFVC05)
            m_video = video
        End Sub

        Public Property Gray0Images As List(Of CFviImage)
        Public Property Gray1Images As List(Of CFviImage)
        Public Property Bin0Images As List(Of CFviImage)
        Public Property Bin1Images As List(Of CFviImage)

        Public ReadOnly Property IsMemoryLocked As Boolean
            Get
                Return m_ringSize > 0
            End Get
        End Property

        ''' <summary>Locks a ring of the first n images of each channel's list.</summary>
        Public Sub MemoryLock(ByVal n As Integer)
            m_ringSize = n
        End Sub

        Public Sub MemoryUnlock()
            m_ringSize = 0
        End Sub

        ''' <summary>Captures n frames now.</summary>
        Public Sub GrabSync(ByVal n As Integer)
            m_captureNo = New CFviCaptureNo
            For i As Integer = 1 To n
                CaptureFrame()
            Next
        End Sub

        ''' <summary>Captures at the camera's frame rate until count frames are taken; 0: until StopCapture.</summary>
        Public Sub GrabASync(ByVal count As UInteger)
            StopCapture()
            m_captureNo = New CFviCaptureNo
            m_stop.Reset()
            m_thread = New Thread(Sub() RunCapture(count)) With {.IsBackground = True}
            m_thread.Start()
        End Sub

        Public Sub StopCapture()
            If m_thread Is Nothing Then Return
            m_stop.Set()
            m_thread.Join()
            m_thread = Nothing
        End Sub

        Public Function QueryCaptureNo() As CFviCaptureNo
            SyncLock m_sync
                Return m_captureNo
            End SyncLock
        End Function

        Private Sub RunCapture(ByVal count As UInteger)
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Do While count = 0 OrElse m_captureNo.TotalFrameCount < count
                ' Frame k arrives k frame periods after the start.
                Dim wait As Long = (m_captureNo.TotalFrameCount + 1L) * FRAME_PERIOD_MS - clock.ElapsedMilliseconds
                If m_stop.WaitOne(CInt(Math.Max(wait, 0))) Then Return
                CaptureFrame()
            Loop
        End Sub

        ''' <summary>
        ''' Fills the next ring image of each channel that FBufConfigNum selects. With the memory
        ''' unlocked the frame is counted but written nowhere.
        ''' </summary>
        Private Sub CaptureFrame()
            Dim config As CFviFBufConfigNum = m_video.FBufConfigNum
            Dim ringSize As Integer = m_ringSize
            Dim index As Integer = 0
            If ringSize > 0 Then
                index = CInt(m_captureNo.TotalFrameCount Mod CUInt(ringSize))
                If config.ChannelGray0 Then TakeFrame(Gray0Images(index), m_video.VideoOffsetCH0, -1)
                If config.ChannelGray1 Then TakeFrame(Gray1Images(index), m_video.VideoOffsetCH1, -1)
                If config.ChannelBin0 Then TakeFrame(Bin0Images(index), m_video.VideoOffsetCH0, m_video.BinarizeCH0.Threshold)
                If config.ChannelBin1 Then TakeFrame(Bin1Images(index), m_video.VideoOffsetCH1, m_video.BinarizeCH1.Threshold)
            End If
            SyncLock m_sync
                m_frameNo += 1
                m_captureNo.TotalFrameCount += 1UI
                m_captureNo.LastFrameNo = index
            End SyncLock
        End Sub

        ''' <summary>
        ''' The camera's picture: a ramp across each 128-pixel cell that runs 4 pixels a frame to the
        ''' left, plus a ramp down each 128 rows, moved down by offset. A threshold of 0 or more
        ''' cuts it into a binary frame: 1 above the threshold, 0 elsewhere.
        ''' </summary>
        Private Sub TakeFrame(ByVal image As CFviImage, ByVal offset As Integer, ByVal threshold As Integer)
            For y As Integer = 0 To image.Height - 1
                Dim rowLevel As Integer = (y - offset) And 127
                For x As Integer = 0 To image.Width - 1
                    Dim level As Integer = ((x + 4 * m_frameNo) And 127) + rowLevel
                    If threshold >= 0 Then level = If(level > threshold, 1, 0)
                    image.Pixels(y * image.Width + x) = CByte(level)
                Next
            Next
        End Sub
    End Class
End Namespace
