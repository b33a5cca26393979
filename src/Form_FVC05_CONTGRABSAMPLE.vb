' Drives an FVC05 capture board from a form: after a licence dialog and an ini choice it opens the
' board, then grabs one frame or runs a timed continuous capture into per-channel image lists
' (CH0/CH1, gray and binarized). Each grab first unlocks any earlier lock, then fnSetBufConfig
' sets the board's buffer count and fnMemLock builds the lists, hands them to ContinuousGrab and
' locks them. During free run, Timer1 polls the capture position and shows the newest frame until
' the requested count is reached. The four channel check boxes decide which lists exist, and
' fnCalcMaxImgNum turns them into the largest frame count that fits local memory.
Imports FVIL
Imports FVIL.Data
Imports FVIL.GDI
Imports FVIL.Video

Partial Public Class Form_FVC05_CONTGRABSAMPLE
    ''' <summary>CH0グレー画像格納リスト</summary>
    Private m_image_CH0 As New List(Of CFviImage)
    ''' <summary>CH1グレー画像格納リスト</summary>
    Private m_image_CH1 As New List(Of CFviImage)
    ''' <summary>CH0二値化画像格納リスト</summary>
    Private m_image_CH0BIN As New List(Of CFviImage)
    ''' <summary>CH1二値化画像格納リスト</summary>
    Private m_image_CH1BIN As New List(Of CFviImage)
    ''' <summary>FVC05ビデオオブジェクト</summary>
    Private m_video As New CFviVideoFVC05
    ''' <summary>計測用タイム</summary>
    Private m_timer As New CFviTimeCounter
    ''' <summary>ローカルメモリのイメージインデックス</summary>
    Private m_intBufImgIndex As Integer
    ''' <summary>最後にロックした画像枚数</summary>
    Private m_intLockImgNum As Integer
    ''' <summary>関数からの返り値（error code）</summary>
    Private intErr As Integer
    ''' <summary>ini ファイルパス</summary>
    Public m_strIniFilePath As String
    ''' <summary>FVC05のオープン状態</summary>
    Private m_flgVideoOpened As Boolean
    ''' <summary>フリーラン状態</summary>
    Private m_flgFreerun As Boolean
    ''' <summary>FVC05ローカルメモリサイズ</summary>
    Const FVC05_LOCALMEM_SIZE As Integer = &H1000000
    ''' <summary>ローカルメモリのイメージインデックス境界値</summary>
    Const LOCAL_BUFFER_BOUNDARY As Integer = &H40000
    ''' <summary>ローカルメモリのマスク</summary>
    Const LOCAL_BUFFER_MASK As Integer = (LOCAL_BUFFER_BOUNDARY - 1)

    ''' <summary>
    ''' Runs before the form is shown, so the board is not open yet; it only sets the vision library
    ''' up and puts the flags and display boxes in their idle state.
    ''' </summary>
    Private Sub formMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        'FVIL ライブラリの初期化
        FVIL._SetUp.InitVisionLibrary()
        'フラグ初期化
        m_flgVideoOpened = False
        m_flgFreerun = False
        'タイムとフレームの初期化
        TextBoxTime.Text = "0.000"
        TextBoxFrame.Text = "0"
        ' Default capture sequence count; Timer1_Tick treats 0 as "run until stopped by hand".
        TextBoxCaptureNumber.Text = "10"
        TextBoxBufImgIndex.Text = "0"
        ' TextBoxMaxImgNum must hold a number before NumericUpDownBufConfigNum is touched, because
        ' that control's ValueChanged handler parses this text with Integer.Parse.
        TextBoxMaxImgNum.Text = "0"
        '入力チャンネル設定
        NumericUpDownBufConfigNum.Value = 0

    End Sub

    ''' <summary>
    ''' Shown runs after Load, so the licence check and the ini choice happen with the form visible
    ''' and the library already initialized.
    ''' </summary>
    Private Sub formMain_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        'ライセンスキー確認をする
        Dim dialog As New dialogLicence
        ' Any result but OK closes the form before the board is opened, so FormClosing finds
        ' m_flgVideoOpened still False and skips Close.
        If dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            Me.Close()
            Return
        End If
        '初期化時は ini ファイル選択ボタン押す
        fnSetIniFile()
    End Sub

    ''' <summary>
    ''' Capture is stopped before the memory is unlocked and the board is closed, the same
    ''' stop-then-unlock order ButtonGrabOne and ButtonReLoadIni keep.
    ''' </summary>
    Private Sub formMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'フリーラン中なら停止する
            If m_video.ContinuousGrab.IsMemoryLocked Then
                m_video.ContinuousGrab.StopCapture()
                m_video.ContinuousGrab.MemoryUnlock()
            End If
            'FVC05のオープン状態ならクローズする
            If m_flgVideoOpened Then
                m_video.Close()
                m_flgVideoOpened = False
            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the first Shown event and ButtonReLoadIni; it reopens the board from scratch and
    ''' copies the ini's offsets and thresholds into the controls.
    ''' </summary>
    Private Sub fnSetIniFile()
        'ini ファイルパス選択ダイアログ
        m_strIniFilePath = ""
        If Form_BROWSEINI.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            m_strIniFilePath = Form_BROWSEINI.strIniFilePath
        End If

        ' An empty path, from Cancel or an empty choice, closes the whole form because no grab can
        ' work without an ini file.
        If m_strIniFilePath.Length > 0 Then
            Try
                'ini ファイルをロードされてあるなら閉じる
                If m_video.IsOpen Then
                    ' A board left open from an earlier ini is closed first so Open starts from a
                    ' known state.
                    m_video.Close()
                    m_flgVideoOpened = False
                End If
                'FVC05のオープン
                m_video.Open(-1, 0)
                m_flgVideoOpened = True
                System.Threading.Thread.Sleep(350)
                'シミュレーションカメラの生成
                m_video.SimGrab = 2
                'ini ファイルのロード
                If m_strIniFilePath.Length > 0 Then m_video.LoadIniFile(m_strIniFilePath)
                ' Setting these controls raises their ValueChanged handlers, and since
                ' m_flgVideoOpened is already True those handlers write the same values straight
                ' back to the board.
                NumericUpDownOffsetCH0.Value = m_video.VideoOffsetCH0
                NumericUpDownThresholdCH0.Value = m_video.BinarizeCH0.Threshold
                NumericUpDownOffsetCH1.Value = m_video.VideoOffsetCH1
                NumericUpDownThresholdCH1.Value = m_video.BinarizeCH1.Threshold
            Catch ex As Exception
                intErr = m_video.ErrorCode
                MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Else
            'ini ファイル選択せずに終了する時
            Me.Close()
            Return
        End If

    End Sub

    ''' <summary>
    ''' Single grab: unlock, reconfigure buffers, lock one frame per checked channel, then time a
    ''' synchronous GrabSync(1).
    ''' </summary>
    Private Sub ButtonGrabOne_Click(sender As System.Object, e As System.EventArgs) Handles ButtonGrabOne.Click
        Try
            '前回のキャプチャデータが残れば、メモリアンロックする
            If m_video.ContinuousGrab.IsMemoryLocked Then
                ' fnMemLock cannot lock over an existing lock, so a lock left by an earlier grab
                ' or free run is released first.
                m_video.ContinuousGrab.MemoryUnlock()
            End If
            fnSetBufConfig()
            '１枚キャプチャメモリロックする
            If Not fnMemLock(1) Then
                ' fnStopFreerun here just restores the buttons and stops capture; fnMemLock has
                ' already shown the error.
                fnStopFreerun()
                Return
            End If
            '検査時間の計測をスタート
            Dim tim As Double
            ' The measured time covers only GrabSync, not the unlock, configuration or lock steps
            ' above.
            m_timer.Start()
            'シングルキャプチャ
            m_video.ContinuousGrab.GrabSync(1)
            '検査時間の計測をストップ
            tim = m_timer.Stop
            '検査時間の表示
            TextBoxTime.Text = tim.ToString("0.000")
            '画像格納に画像表示を反映
            CFviImageViewCH0.Refresh()
            CFviImageViewCH1.Refresh()
            CFviImageViewCH0BIN.Refresh()
            CFviImageViewCH1BIN.Refresh()
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The same button toggles: while m_flgFreerun is True it stops, otherwise it starts a new
    ''' asynchronous capture.
    ''' </summary>
    Private Sub ButtonGrabContinue_Click(sender As System.Object, e As System.EventArgs) Handles ButtonGrabContinue.Click
        If m_flgFreerun Then
            'フリーランを停止する
            fnStopFreerun()
        Else
            Try
                'タイムとフレームの初期化
                TextBoxTime.Text = "0.000"
                TextBoxFrame.Text = "0"
                '停止ボタンに名前換え
                ButtonGrabContinue.Text = "Stop"
                '他のボタンは押せないように
                ButtonGrabOne.Enabled = False
                ' Single grab, frame browsing and the lock count are blocked while the board
                ' writes into the locked lists, and fnStopFreerun turns them back on.
                ButtonLeft.Enabled = False
                ButtonRight.Enabled = False
                NumericUpDownLockImgNum.Enabled = False
                '前回のキャプチャデータが残れば、メモリアンロックする
                If m_video.ContinuousGrab.IsMemoryLocked Then
                    m_video.ContinuousGrab.MemoryUnlock()
                End If
                fnSetBufConfig()
                'NumericUpDownLockImgNum.Value分の１枚キャプチャメモリロックする
                If Not fnMemLock(NumericUpDownLockImgNum.Value) Then
                    fnStopFreerun()
                    Return
                End If
                'フリーランフラグを成立する
                m_flgFreerun = True
                'フリーラン中の画面更新のタイマー設定
                Timer1.Interval = 50
                ' Every 50 ms the tick handler reads the capture position and shows the latest
                ' frame; GrabASync returns at once, so the timer is the only thing updating the
                ' views.
                Timer1.Start()
                'フリーランスタート
                m_video.ContinuousGrab.GrabASync(TextBoxCaptureNumber.Text)
            Catch ex As Exception
                ' Stopping first restores the button text and enabled controls before the error
                ' message blocks the UI.
                fnStopFreerun()
                intErr = m_video.ErrorCode
                MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        'アプリケーション スレッド
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' タイマーInterval ミリ秒ごとに発生するイベント
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped while a tick runs so a slow refresh is not entered again; it is
        ' restarted only when the capture should go on.
        Timer1.Stop()
        Try
            'フリーラン中の時
            If m_flgFreerun Then
                '現在の進行中シーケンス情報の取得
                TextBoxFrame.Text = m_video.ContinuousGrab.QueryCaptureNo().TotalFrameCount
                'キャプチャされた最新の画像のイメージインデックスにより、カレントフレームにCH0グレー画像をセットする
                If CheckBoxCH0Gray.Checked Then
                    ' LastFrameNo is used directly as the index into the list fnMemLock built, so
                    ' the view shows the buffer the board filled last.
                    CFviImageViewCH0.Image = m_image_CH0(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
                Else
                    CFviImageViewCH0.Image = Nothing
                End If
                'キャプチャされた最新の画像のイメージインデックスにより、カレントフレームにCH1グレー画像をセットする
                If CheckBoxCH1Gray.Checked Then
                    CFviImageViewCH1.Image = m_image_CH1(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
                Else
                    CFviImageViewCH1.Image = Nothing
                End If
                'キャプチャされた最新の画像のイメージインデックスにより、カレントフレームにCH0二値化画像をセットする
                If CheckBoxCH0Bin.Checked Then
                    CFviImageViewCH0BIN.Image = m_image_CH0BIN(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
                Else
                    CFviImageViewCH0BIN.Image = Nothing
                End If
                'キャプチャされた最新の画像のイメージインデックスにより、カレントフレームにCH1二値化画像をセットする
                If CheckBoxCH1Bin.Checked Then
                    CFviImageViewCH1BIN.Image = m_image_CH1BIN(m_video.ContinuousGrab.QueryCaptureNo.LastFrameNo)
                Else
                    CFviImageViewCH1BIN.Image = Nothing
                End If
                '新たれたイメージを画面描画する
                CFviImageViewCH0.Refresh()
                CFviImageViewCH1.Refresh()
                CFviImageViewCH0BIN.Refresh()
                CFviImageViewCH1BIN.Refresh()
                '新たれたシーケンス数>=設定されたキャプチャシーケンス数になった時、フリーランを停止する
                If TextBoxCaptureNumber.Text > m_video.ContinuousGrab.QueryCaptureNo().TotalFrameCount Or _
                                            TextBoxCaptureNumber.Text = 0 Then
                    ' With a capture count of 10 the timer keeps going while TotalFrameCount is 0
                    ' to 9 and free run stops once it reaches 10; a count of 0 never stops on its
                    ' own.
                    Timer1.Start()
                Else
                    fnStopFreerun()
                End If
            End If
            Timer1.Enabled = True
        Catch ex As Exception
            fnStopFreerun()
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the board's buffer layout from the check boxes; it must run before fnMemLock so the
    ''' lock matches the configured channels.
    ''' </summary>
    Private Sub fnSetBufConfig()
        Dim result As CFviFBufConfigNum

        ' Channel 0 means both CH0 and CH1 are configured, so the four input flags below apply to
        ' both channels.
        result.Channel = 0     'ビデオチャンネルを設定する。０：CH0 と CH1 他：CH0 のみ設定する。

        ' The buffer count comes from the control that fnCalcMaxImgNum and its own handlers cap at
        ' the computed maximum.
        result.Num = NumericUpDownBufConfigNum.Value
        If CheckBoxCH0Gray.Checked Then
            result.ChannelGray0 = True      'CH0・グレー入力バッファー
        End If
        If CheckBoxCH1Gray.Checked Then
            result.ChannelGray1 = True      'CH1・グレー入力バッファー
        End If
        If CheckBoxCH0Bin.Checked Then
            result.ChannelBin0 = True      'CH0・二値化入力バッファー
        End If
        If CheckBoxCH1Bin.Checked Then
            result.ChannelBin1 = True      'CH1・二値化入力バッファー
        End If

        ' Channels left unchecked keep their default flags in result, so only checked inputs are
        ' enabled on the board.
        m_video.FBufConfigNum = result
    End Sub

    ''' <summary>ローカルメモリにロック</summary>
    ''' <return> 無事：True, 例外：False </return>
    Private Function fnMemLock(ByVal LockImgNum As Integer) As Boolean
        ' Returns False instead of throwing so callers can restore the UI; the error code is shown
        ' here.
        Try
            '前回のメモリロックデータをクリアする
            m_image_CH0.Clear()
            m_image_CH1.Clear()
            m_image_CH0BIN.Clear()
            m_image_CH1BIN.Clear()
            ' The arrows step within this count from frame 0, which the views show after the lock.
            m_intLockImgNum = LockImgNum
            TextBoxBufImgIndex.Text = "0"

            'ロックするグレー画像0ch枚数のローカルメモリを生成する
            If CheckBoxCH0Gray.Checked Then
                For intCnt As Integer = 0 To LockImgNum   '幾枚ロック
                    'ロック画像枚数に応じてバッファサイズを設定する(画像サイズと等しい)
                    m_image_CH0.Add(New CFviImage(CInt(m_video.ImageHorz), CInt(m_video.ImageVert), ImageType.IMAGETYPE_MONO8, 1))
                Next intCnt
                'ローカルメモリをロックする
                m_video.ContinuousGrab.Gray0Images = m_image_CH0
                ' After a lock the view points at frame 0, which matches TextBoxBufImgIndex being
                ' reset to "0" above.
                CFviImageViewCH0.Image = m_image_CH0(0)
            Else
                ' An unchecked channel gets Nothing so ContinuousGrab has no list for it and its
                ' view goes blank.
                m_video.ContinuousGrab.Gray0Images = Nothing
                CFviImageViewCH0.Image = Nothing
            End If

            'ロックするグレー画像1ch枚数のローカルメモリを生成する
            If CheckBoxCH1Gray.Checked Then
                For intCnt As Integer = 0 To LockImgNum
                    'ロック画像枚数に応じてバッファサイズを設定する(画像サイズと等しい)
                    m_image_CH1.Add(New CFviImage(CInt(m_video.ImageHorz), CInt(m_video.ImageVert), ImageType.IMAGETYPE_MONO8, 1))
                Next intCnt
                'ローカルメモリをロックする
                m_video.ContinuousGrab.Gray1Images = m_image_CH1
                CFviImageViewCH1.Image = m_image_CH1(0)
            Else
                m_video.ContinuousGrab.Gray1Images = Nothing
                CFviImageViewCH1.Image = Nothing
            End If

            'ロックする二値化画像0ch枚数のローカルメモリを生成する
            If CheckBoxCH0Bin.Checked Then
                For intCnt As Integer = 0 To LockImgNum
                    'ロック画像枚数に応じてバッファサイズを設定する(画像サイズの８分の１)
                    m_image_CH0BIN.Add(New CFviImage(CInt(m_video.ImageHorz), CInt(m_video.ImageVert), ImageType.IMAGETYPE_BINARY, 1))
                Next intCnt
                'ローカルメモリをロックする
                m_video.ContinuousGrab.Bin0Images = m_image_CH0BIN
                CFviImageViewCH0BIN.Image = m_image_CH0BIN(0)
            Else
                m_video.ContinuousGrab.Bin0Images = Nothing
                CFviImageViewCH0BIN.Image = Nothing
            End If

            'ロックする二値化画像1ch枚数のローカルメモリを生成する
            If CheckBoxCH1Bin.Checked Then
                For intCnt As Integer = 0 To LockImgNum
                    'ロック画像枚数に応じてバッファサイズを設定する(画像サイズの８分の１)
                    m_image_CH1BIN.Add(New CFviImage(CInt(m_video.ImageHorz), CInt(m_video.ImageVert), ImageType.IMAGETYPE_BINARY, 1))
                Next intCnt
                'ローカルメモリをロックする
                m_video.ContinuousGrab.Bin1Images = m_image_CH1BIN
                CFviImageViewCH1BIN.Image = m_image_CH1BIN(0)
            Else
                m_video.ContinuousGrab.Bin1Images = Nothing
                CFviImageViewCH1BIN.Image = Nothing
            End If

            'メモリロック
            m_video.ContinuousGrab.MemoryLock(LockImgNum)
            ' The lock comes last, after every channel's list has been assigned, so it covers
            ' exactly the checked inputs.
            Return True
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' A failed lock leaves m_intLockImgNum already set and the lists partly filled;
            ' callers react only to the False.
            Return False
        End Try
    End Function

    ''' <summary>フリーランを停止する</summary>
    Private Sub fnStopFreerun()
        Try
            '画面更新のタイマー停止
            Timer1.Stop()
            ' Both Stop and Enabled = False are set so no further tick runs after free run ends.
            Timer1.Enabled = False
            'フリーラン停止
            m_video.ContinuousGrab.StopCapture()
            'フリーランフラグ初期化
            m_flgFreerun = False
            '停止ボタンの名前は元に戻す
            ButtonGrabContinue.Text = "Grab Continue"
            'フリーラン中に押せないボタンを押せるように設定する
            ButtonGrabOne.Enabled = True
            ButtonLeft.Enabled = True
            ButtonRight.Enabled = True
            NumericUpDownLockImgNum.Enabled = True
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>ローカルメモリのイメージインデックスを戻す（テキスト）</summary>
    Private Sub ButtonLeft_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLeft.Click
        ' With 5 frames locked, index 0 steps back to 4; with no lock count (0) the result -1 is
        ' clamped to 0.
        m_intBufImgIndex = CInt(TextBoxBufImgIndex.Text - 1)
        If m_intBufImgIndex < 0 Then m_intBufImgIndex = m_intLockImgNum - 1
        If m_intBufImgIndex < 0 Then m_intBufImgIndex = 0
        TextBoxBufImgIndex.Text = m_intBufImgIndex.ToString
        If m_image_CH0.Count > 0 Then
            ' The index is read back from the text box, which was just set from m_intBufImgIndex,
            ' and each list is used only if it holds images.
            CFviImageViewCH0.Image = m_image_CH0(TextBoxBufImgIndex.Text)
            CFviImageViewCH0.Refresh()
        End If
        If m_image_CH1.Count > 0 Then
            CFviImageViewCH1.Image = m_image_CH1(TextBoxBufImgIndex.Text)
            CFviImageViewCH1.Refresh()
        End If
        If m_image_CH0BIN.Count > 0 Then
            CFviImageViewCH0BIN.Image = m_image_CH0BIN(TextBoxBufImgIndex.Text)
            CFviImageViewCH0BIN.Refresh()
        End If
        If m_image_CH1BIN.Count > 0 Then
            CFviImageViewCH1BIN.Image = m_image_CH1BIN(TextBoxBufImgIndex.Text)
            CFviImageViewCH1BIN.Refresh()
        End If
    End Sub

    ''' <summary>ローカルメモリのイメージインデックスを進む（テキスト）</summary>
    Private Sub ButtonRight_Click(sender As System.Object, e As System.EventArgs) Handles ButtonRight.Click
        ' Steps forward, wrapping to 0 at the count of the last lock, not the current
        ' NumericUpDownLockImgNum value, which a single grab or a later change may not match.
        m_intBufImgIndex = CInt(TextBoxBufImgIndex.Text + 1)
        ' With 5 frames locked, index 4 steps to 5, which is not below 5, so it wraps to 0.
        If m_intBufImgIndex >= m_intLockImgNum Then m_intBufImgIndex = 0
        TextBoxBufImgIndex.Text = m_intBufImgIndex.ToString
        If m_image_CH0.Count > 0 Then
            CFviImageViewCH0.Image = m_image_CH0(TextBoxBufImgIndex.Text)
            CFviImageViewCH0.Refresh()
        End If
        If m_image_CH1.Count > 0 Then
            CFviImageViewCH1.Image = m_image_CH1(TextBoxBufImgIndex.Text)
            CFviImageViewCH1.Refresh()
        End If
        If m_image_CH0BIN.Count > 0 Then
            CFviImageViewCH0BIN.Image = m_image_CH0BIN(TextBoxBufImgIndex.Text)
            CFviImageViewCH0BIN.Refresh()
        End If
        If m_image_CH1BIN.Count > 0 Then
            CFviImageViewCH1BIN.Image = m_image_CH1BIN(TextBoxBufImgIndex.Text)
            CFviImageViewCH1BIN.Refresh()
        End If
    End Sub

    ''' <summary>CH0・垂直オフセット[-512～511]</summary>
    Private Sub NumericUpDownOffsetCH0_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDownOffsetCH0.ValueChanged
        ' Before the board is opened the value is only kept in the control; fnSetIniFile later
        ' overwrites it from the board.
        Try
            'FVC05のオープン状態ならば垂直オフセットを反映する
            If m_flgVideoOpened Then m_video.VideoOffsetCH0 = CInt(NumericUpDownOffsetCH0.Value)
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>CH1・垂直オフセット[-512～511]</summary>
    Private Sub NumericUpDownOffsetCH1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDownOffsetCH1.ValueChanged
        Try
            'FVC05のオープン状態ならば垂直オフセットを反映する
            If m_flgVideoOpened Then m_video.VideoOffsetCH1 = CInt(NumericUpDownOffsetCH1.Value)
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>CH0・二値化しきい値[0～255]</summary>
    Private Sub NumericUpDownThresholdCH0_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDownThresholdCH0.ValueChanged
        Try
            'FVC05のオープン状態ならば二値化しきい値を反映する
            If m_flgVideoOpened Then
                ' The other binarize settings are taken from m_video.Binarize; only the threshold
                ' comes from this control.
                Dim result As CFviVideoBinarize = m_video.Binarize
                result.Threshold = NumericUpDownThresholdCH0.Value
                m_video.BinarizeCH0 = result
            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>CH1・二値化しきい値[0～255]</summary>
    Private Sub NumericUpDownThresholdCH1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDownThresholdCH1.ValueChanged
        Try
            'FVC05のオープン状態ならば二値化しきい値を反映する
            If m_flgVideoOpened Then
                Dim result As CFviVideoBinarize = m_video.Binarize
                result.Threshold = NumericUpDownThresholdCH1.Value
                m_video.BinarizeCH1 = result
            End If
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>イニファイルをリロードする</summary>
    Private Sub ButtonReLoadIni_Click(sender As System.Object, e As System.EventArgs) Handles ButtonReLoadIni.Click
        ' Stops free run and releases the lock before fnSetIniFile closes and reopens the board,
        ' and a Cancel in that dialog closes the form.
        Try
            'フリーランが実行中なら停止する
            If m_flgFreerun Then fnStopFreerun()
            'ローカルメモリのロックが残っていたらクリアする
            If m_video.ContinuousGrab.IsMemoryLocked Then m_video.ContinuousGrab.MemoryUnlock()
            'イニファイルのファイル選択
            fnSetIniFile()
        Catch ex As Exception
            intErr = m_video.ErrorCode
            MessageBox.Show("ErrorCode= " & intErr.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>イメージキャプチャボードの画像格納データをローカルに落とす</summary>
    Private Sub ButtonSaveImage_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSaveImage.Click
        ' Saves whatever each checked view shows now, so after browsing with the arrows it writes
        ' the selected frame, not always the newest.
        Dim dialog As New SaveFileDialog()

        'フィルタを設定する 
        dialog.Filter = _
            "画像ファイル(*.bmp;*.dib;*.png;*.jpg;*.jpeg;*.tif;*.tiff;*.raw;*.pat)|*.bmp;*.dib;*.png;*.jpg;*.jpeg;*.tif;*.tiff;*.raw;*.pat"
        dialog.Filter += "|Bitmap ファイル (*.bmp;*.dib)|*.bmp;*.dib"
        dialog.Filter += "|Png ファイル (*.png)|*.png"
        dialog.Filter += "|Jpeg ファイル (*.jpg;*.jpeg)|*.jpg;*.jpeg"
        dialog.Filter += "|Tiff ファイル (*.tif;*.tiff)|*.tif;*.tiff"
        dialog.Filter += "|Raw ファイル (*.raw)|*.raw"
        dialog.Filter += "|すべてのファイル (*.*)|*.*"

        '[上書き保存の確認]チェックボックスをオンにする 
        dialog.OverwritePrompt = True

        Try
            '小数点位置とファイル名の設定
            If dialog.ShowDialog(Me) = DialogResult.OK Then
                Dim lenInsert As Integer
                Dim strPath As String

                'ファイル名生成のポジション設定
                lenInsert = dialog.FileName.Length - dialog.FileName.LastIndexOfAny(".".ToCharArray())
                ' The two steps give the index of the last dot: for "C:\img.bmp" (length 10, dot
                ' at 6) lenInsert becomes 10 - 4 = 6, so "_0Ch" yields "C:\img_0Ch.bmp".
                lenInsert = dialog.FileName.Length - lenInsert

                '入力色設定チェックを行う
                If CheckBoxCH0Gray.Checked Then         'CH0グレー画像
                    ' Each channel adds its own suffix before the extension, so one dialog choice
                    ' writes up to four files.
                    strPath = dialog.FileName.Insert(lenInsert, "_0Ch")
                    FVIL.File.[Function].SaveImageFile(strPath, CFviImageViewCH0.Image)
                End If
                If CheckBoxCH1Gray.Checked Then         'CH1グレー画像
                    strPath = dialog.FileName.Insert(lenInsert, "_1Ch")
                    FVIL.File.[Function].SaveImageFile(strPath, CFviImageViewCH1.Image)
                End If
                If CheckBoxCH0Bin.Checked Then          'CH0二値化画像
                    strPath = dialog.FileName.Insert(lenInsert, "_0ChBin")
                    FVIL.File.[Function].SaveImageFile(strPath, CFviImageViewCH0BIN.Image)
                End If
                If CheckBoxCH1Bin.Checked Then          'CH1二値化画像
                    strPath = dialog.FileName.Insert(lenInsert, "_1ChBin")
                    FVIL.File.[Function].SaveImageFile(strPath, CFviImageViewCH1BIN.Image)
                End If
            End If
        Catch ex As CFviException
            ' Library errors get the code and function name; unsupported-type and raw-save codes
            ' add a hint to save in Raw format.
            Dim msg As String = String.Format("ライブラリが例外を発行しました。code={0} func={1}", ex.ErrorCode, ex.Function)
            Select Case ex.ErrorCode
                Case ErrorCode.ERR_IMAGE_CANNOT_RAWSAVE, ErrorCode.ERR_IMAGEFILE_TYPE_UNSUPPORTED
                    msg &= vbCrLf & "サポートされていない画像オブジェクトです。"
                    msg &= vbCrLf & "Raw 形式で保存してください。"
            End Select
            MessageBox.Show(msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Catch ex As Exception
            ' Other failures, such as a file name Insert cannot handle, show only the exception
            ' message.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub ButtonMag1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMag1.Click
        '表示画像拡大率を1にする
        CFviImageViewCH0.Display.Magnification = 1
        CFviImageViewCH1.Display.Magnification = 1
        CFviImageViewCH0BIN.Display.Magnification = 1
        CFviImageViewCH1BIN.Display.Magnification = 1
        CFviImageViewCH0.Refresh()
        CFviImageViewCH1.Refresh()
        CFviImageViewCH0BIN.Refresh()
        CFviImageViewCH1BIN.Refresh()
    End Sub

    Private Sub ButtonFit_Click(sender As System.Object, e As System.EventArgs) Handles ButtonFit.Click
        '画像に合わせて表示画像サイズを拡大する
        CFviImageViewCH0.FitImageSize()
        CFviImageViewCH1.FitImageSize()
        CFviImageViewCH0BIN.FitImageSize()
        CFviImageViewCH1BIN.FitImageSize()
        CFviImageViewCH0.Refresh()
        CFviImageViewCH1.Refresh()
        CFviImageViewCH0BIN.Refresh()
        CFviImageViewCH1BIN.Refresh()
    End Sub

    Private Sub ButtonPlus_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPlus.Click
        '表示画像拡大率に0.5を足す
        Dim num As Double = CFviImageViewCH0.Display.Magnification
        ' CH0's magnification is the shared base, so all four views end up at the same zoom even
        ' if they differed before.
        num += 0.5
        CFviImageViewCH0.Display.Magnification = num
        CFviImageViewCH1.Display.Magnification = num
        CFviImageViewCH0BIN.Display.Magnification = num
        CFviImageViewCH1BIN.Display.Magnification = num
        CFviImageViewCH0.Refresh()
        CFviImageViewCH1.Refresh()
        CFviImageViewCH0BIN.Refresh()
        CFviImageViewCH1BIN.Refresh()
    End Sub

    Private Sub ButtonMinus_Click(sender As System.Object, e As System.EventArgs) Handles ButtonMinus.Click
        '表示画像拡大率を0.5を引く
        Dim num As Double = CFviImageViewCH0.Display.Magnification
        num -= 0.5
        ' The zoom never drops to zero or below: 0.5 - 0.5 = 0 becomes 0.1, and 0.1 - 0.5 = -0.4
        ' also becomes 0.1.
        If (num <= 0.0) Then num = 0.1
        CFviImageViewCH0.Display.Magnification = num
        CFviImageViewCH1.Display.Magnification = num
        CFviImageViewCH0BIN.Display.Magnification = num
        CFviImageViewCH1BIN.Display.Magnification = num
        CFviImageViewCH0.Refresh()
        CFviImageViewCH1.Refresh()
        CFviImageViewCH0BIN.Refresh()
        CFviImageViewCH1BIN.Refresh()
    End Sub

    Private Sub CheckBoxAscope_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxAscope.CheckedChanged
        'Ascope表示の可否
        If CheckBoxAscope.CheckState Then
            CFviImageViewCH0.Display.OverlayAscope.Enable = True
            CFviImageViewCH0.Display.OverlayAscope.Active = True
            CFviImageViewCH1.Display.OverlayAscope.Enable = True
            CFviImageViewCH1.Display.OverlayAscope.Active = True
            CFviImageViewCH0BIN.Display.OverlayAscope.Enable = True
            CFviImageViewCH0BIN.Display.OverlayAscope.Active = True
            CFviImageViewCH1BIN.Display.OverlayAscope.Enable = True
            CFviImageViewCH1BIN.Display.OverlayAscope.Active = True
        Else
            CFviImageViewCH0.Display.OverlayAscope.Enable = False
            CFviImageViewCH0.Display.OverlayAscope.Active = False
            CFviImageViewCH1.Display.OverlayAscope.Enable = False
            CFviImageViewCH1.Display.OverlayAscope.Active = False
            CFviImageViewCH0BIN.Display.OverlayAscope.Enable = False
            CFviImageViewCH0BIN.Display.OverlayAscope.Active = False
            CFviImageViewCH1BIN.Display.OverlayAscope.Enable = False
            CFviImageViewCH1BIN.Display.OverlayAscope.Active = False
        End If
        CFviImageViewCH0.Refresh()
        CFviImageViewCH1.Refresh()
        CFviImageViewCH0BIN.Refresh()
        CFviImageViewCH1BIN.Refresh()
    End Sub

    Private Sub TextBoxCaptureNumber_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxCaptureNumber.TextChanged
        Try
            ' Setting Text again raises this handler once more with a valid value, so a negative
            ' entry ends as "0".
            If CDbl(TextBoxCaptureNumber.Text) < 0 Then TextBoxCaptureNumber.Text = 0
        Catch ex As Exception
            ' Text CDbl cannot convert, including an empty box, resets to the default 10.
            TextBoxCaptureNumber.Text = 10
        End Try

    End Sub

    ''' <summary>
    ''' Each channel toggle recomputes the frame limit because the bytes needed per frame change.
    ''' </summary>
    Private Sub CheckBoxCH0Gray_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCH0Gray.CheckedChanged
        fnCalcMaxImgNum()
    End Sub

    Private Sub CheckBoxCH1Gray_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCH1Gray.CheckedChanged
        fnCalcMaxImgNum()
    End Sub

    Private Sub CheckBoxCH0Bin_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCH0Bin.CheckedChanged
        fnCalcMaxImgNum()
    End Sub

    Private Sub CheckBoxCH1Bin_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCH1Bin.CheckedChanged
        fnCalcMaxImgNum()
    End Sub

    ''' <summary>
    ''' Finds the largest frame count whose buffers, each rounded up to a 256 KiB (&amp;H40000)
    ''' boundary, fit in the 16 MiB (&amp;H1000000) local memory.
    ''' </summary>
    Private Sub fnCalcMaxImgNum()
        Dim imageBytes As Integer = CInt(m_video.ImageHorz * m_video.ImageVert)
        ' Binarized images use one bit per pixel, so they take an eighth of a gray image's bytes.
        Dim binImageBytes As Integer = CInt(imageBytes / 8)

        'チャンネル画像、或いは二値化画像のどちらも未設定の時
        If CheckBoxCH0Gray.Checked = False And _
             CheckBoxCH1Gray.Checked = False And _
             CheckBoxCH0Bin.Checked = False And _
             CheckBoxCH1Bin.Checked = False Then
            ' With no channel checked nothing needs memory, so the limit and buffer count both
            ' drop to 0.
            TextBoxMaxImgNum.Text = "0"
            NumericUpDownBufConfigNum.Value = 0
        Else
            ' 全体の計算するイメージサイズ=単位イメージSize * 入力チャンネル数
            Dim bytesImageSize As Integer = 0
            ' CH0 CH1 BIN0 BIN1に必要なローカルメモリの合計
            Dim requiredBytes As Integer = 0
            ' 計算結果を格納する変数です
            Dim result As Integer = 0
            ' 1チャンネル分の領域サイズ（境界に切り上げ）
            Dim regionBytes As Integer = 0

            ' 全体の計算するイメージサイズ=単位イメージSize * 入力チャンネル数
            If CheckBoxCH0Gray.Checked Then bytesImageSize += imageBytes
            If CheckBoxCH1Gray.Checked Then bytesImageSize += imageBytes
            If CheckBoxCH0Bin.Checked Then bytesImageSize += binImageBytes
            If CheckBoxCH1Bin.Checked Then bytesImageSize += binImageBytes

            '最大入力枚数の初期化
            result = FVC05_LOCALMEM_SIZE \ bytesImageSize

            ' Starts from the unrounded estimate and counts down; i = 0 needs 0 bytes, so the loop
            ' always ends with a result.
            For i = result To 0 Step -1
                '入力枚数より生成されるロカールメモリIndex
                If CBool((i * imageBytes) And LOCAL_BUFFER_MASK) Then
                    ' For a 640x480 gray image and i = 54: 54 * 307200 = 16588800 is not on a
                    ' boundary, so it rounds up to 64 * 262144 = 16777216.
                    regionBytes = (i * imageBytes And (Not LOCAL_BUFFER_MASK)) + LOCAL_BUFFER_BOUNDARY
                Else
                    regionBytes = i * imageBytes
                End If

                'ローカルメモリ計算
                If CheckBoxCH0Gray.Checked Then requiredBytes += regionBytes
                If CheckBoxCH1Gray.Checked Then requiredBytes += regionBytes

                'ロカールメモリBinに必要なサイズを計算
                If CBool((i * binImageBytes) And LOCAL_BUFFER_MASK) Then
                    regionBytes = (i * binImageBytes And (Not LOCAL_BUFFER_MASK)) + LOCAL_BUFFER_BOUNDARY
                Else
                    regionBytes = i * binImageBytes
                End If

                'ローカルメモリBin計算
                If CheckBoxCH0Bin.Checked Then requiredBytes += regionBytes
                If CheckBoxCH1Bin.Checked Then requiredBytes += regionBytes

                ' In the 640x480 example with only CH0 gray checked, 16777216 is not over the
                ' limit, so 54 is kept; with both gray channels, i = 27 rounds to 8388608 each,
                ' 16777216 in total.
                If requiredBytes <= FVC05_LOCALMEM_SIZE Then
                    result = i
                    Exit For
                Else
                    ' The sum is reset so the next, smaller i is tested from zero instead of
                    ' adding to this one.
                    requiredBytes = 0
                End If
            Next

            TextBoxMaxImgNum.Text = result.ToString
            ' Setting the value also runs its ValueChanged clamp, which passes now that
            ' TextBoxMaxImgNum holds the same number.
            NumericUpDownBufConfigNum.Value = result
        End If
    End Sub

    Private Sub NumericUpDownBufConfigNum_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDownBufConfigNum.ValueChanged
        ' Keeps the buffer count at or below the computed maximum whenever the value changes, for
        ' example through the arrow buttons.
        If CInt(NumericUpDownBufConfigNum.Value) > Integer.Parse(TextBoxMaxImgNum.Text) Then
            NumericUpDownBufConfigNum.Value = Integer.Parse(TextBoxMaxImgNum.Text)
        End If
    End Sub

    ''' <summary>
    ''' Typed digits are checked on key release as well, so a typed number above the maximum is
    ''' pulled back to it.
    ''' </summary>
    Private Sub NumericUpDownBufConfigNum_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDownBufConfigNum.KeyUp
        If CInt(NumericUpDownBufConfigNum.Value) > Integer.Parse(TextBoxMaxImgNum.Text) Then
            NumericUpDownBufConfigNum.Value = Integer.Parse(TextBoxMaxImgNum.Text)
        End If
    End Sub
End Class
