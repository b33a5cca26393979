Imports System.Reflection
Imports FVIL.Video

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window as the program builds it. By default its Load is raised and it is never shown,
''' so the licence dialog never opens. Each modal dialog that opens takes the next of Answers; one
''' that opens with no answer left is closed and its text kept in Unanswered.
''' </summary>
Public Class MainWindow
    Implements IDisposable

    Public Shared ReadOnly SampleIni As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample.ini")
    Private Const ANY_MEMBER As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public ReadOnly Form As New Form_FVC05_CONTGRABSAMPLE
    Public ReadOnly Answers As New Queue(Of Action(Of Form))
    Public ReadOnly Unanswered As New List(Of String)
    Private ReadOnly m_timer As New Timer With {.Interval = 20}
    Private m_visible As New List(Of Form)

    Public Sub New(Optional ByVal raiseLoad As Boolean = True)
        AddHandler m_timer.Tick, AddressOf AnswerDialogs
        m_timer.Start()
        If raiseLoad Then
            ' With a handle, Close raises FormClosing as it does for a shown window.
            Dim handle As IntPtr = Form.Handle
            CallMember(Form, "OnLoad", EventArgs.Empty)
        End If
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        Dim visible As List(Of Form) = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f IsNot Form).ToList()
        For Each dialog As Form In visible.Except(m_visible)
            If Answers.Count > 0 Then
                ' Posted, so that a dialog the answer opens in turn is answered too.
                dialog.BeginInvoke(Answers.Dequeue(), dialog)
            Else
                Unanswered.Add(DialogText(dialog))
                dialog.Close()
            End If
        Next
        m_visible = visible
    End Sub

    ''' <summary>A message box's message, or another dialog's title.</summary>
    Public Shared Function DialogText(ByVal dialog As Form) As String
        Dim message As FieldInfo = dialog.GetType().GetField("msgbox_text", ANY_MEMBER)
        Return If(message Is Nothing, dialog.Text, CStr(message.GetValue(dialog)))
    End Function

    Public Shared Function CallMember(ByVal target As Object, ByVal name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, ANY_MEMBER).Invoke(target, args)
    End Function

    Public Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return Find(Of T)(Form, name)
    End Function

    ''' <summary>Clicks a button as the mouse does, on a window that is shown or not.</summary>
    Public Shared Sub Click(ByVal form As Form, ByVal name As String)
        CallMember(Find(Of Button)(form, name), "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Click(ByVal name As String)
        Click(Form, name)
    End Sub

    Public Sub Check(ByVal ParamArray names As String())
        For Each name As String In names
            Find(Of CheckBox)(name).Checked = True
        Next
    End Sub

    Public Sub SetValue(ByVal name As String, ByVal value As Decimal)
        Find(Of NumericUpDown)(name).Value = value
    End Sub

    ''' <summary>Answers a file dialog as a user does: the path typed as its file name, then its button.</summary>
    Public Shared Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        Dim fileDialog As Object = dialog.GetType().GetField("owner", ANY_MEMBER).GetValue(dialog)
        CType(GetType(FileDialog).GetField("fileNameComboBox", ANY_MEMBER).GetValue(fileDialog), ComboBox).Text = path
        CType(GetType(FileDialog).GetField("openSaveButton", ANY_MEMBER).GetValue(fileDialog), Button).PerformClick()
    End Sub

    ''' <summary>"ReLoad Ini File", answering Form_BROWSEINI with the path.</summary>
    Public Sub LoadIni(ByVal path As String)
        Answers.Enqueue(Sub(browse)
                            Find(Of TextBox)(browse, "TextBoxIniFilePath").Text = path
                            Click(browse, "OK_Button")
                        End Sub)
        Click("ButtonReLoadIni")
    End Sub

    Public ReadOnly Property Board As CFviVideoFVC05
        Get
            Return CType(Form.GetType().GetField("m_video", ANY_MEMBER).GetValue(Form), CFviVideoFVC05)
        End Get
    End Property

    ''' <summary>Runs the window's messages until the condition holds or the time is up.</summary>
    Public Shared Function WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 5000) As Boolean
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        Do Until condition() OrElse clock.ElapsedMilliseconds > milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return condition()
    End Function

    ''' <summary>What a view paints, as a bitmap of its size.</summary>
    Public Function Paint(ByVal view As String) As Bitmap
        Dim control As Control = Find(Of Control)(view)
        Dim bmp As New Bitmap(control.Width, control.Height)
        control.DrawToBitmap(bmp, New Rectangle(Point.Empty, control.Size))
        Return bmp
    End Function

    ''' <summary>A window with the sample ini loaded, these channels checked, and Grab One pressed.</summary>
    Public Shared Function Grabbed(ByVal ParamArray channels As String()) As MainWindow
        Dim window As New MainWindow()
        window.LoadIni(SampleIni)
        window.Check(channels)
        window.Click("ButtonGrabOne")
        Return window
    End Function

    ''' <summary>Starts Grab Continue with this capture number and waits for its first frames.</summary>
    Public Sub StartContinue(ByVal captureNumber As String)
        Find(Of TextBox)("TextBoxCaptureNumber").Text = captureNumber
        Click("ButtonGrabContinue")
        WaitUntil(Function() Board.ContinuousGrab.QueryCaptureNo().TotalFrameCount > 2)
    End Sub

    Public Function IsRunning() As Boolean
        Return Find(Of Button)("ButtonGrabContinue").Text = "Stop"
    End Function

    ''' <summary>The red level of every pixel that a view paints.</summary>
    Public Function Levels(ByVal view As String) As Integer(,)
        Using bmp As Bitmap = Paint(view)
            Dim result(bmp.Width - 1, bmp.Height - 1) As Integer
            For y As Integer = 0 To bmp.Height - 1
                For x As Integer = 0 To bmp.Width - 1
                    result(x, y) = bmp.GetPixel(x, y).R
                Next
            Next
            Return result
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        m_timer.Dispose()
        If Not Form.IsDisposed Then
            Form.Close()
            Form.Dispose()
        End If
    End Sub
End Class
