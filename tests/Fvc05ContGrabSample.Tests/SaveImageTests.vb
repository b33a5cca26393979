Imports System.IO

''' <summary>
''' xUnit builds a new instance for each test, so each test saves into its own empty temp folder and
''' the listing sees only that test's files.
''' </summary>
Public Class SaveImageTests
    Private ReadOnly m_folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName

    ''' <summary>
    ''' Queues an answer that types the path into the save dialog, then returns the folder's file
    ''' names sorted so arrays compare in a fixed order.
    ''' </summary>
    Private Function SaveAs(ByVal window As MainWindow, ByVal name As String) As String()
        window.Answers.Enqueue(Sub(dialog) MainWindow.ChooseFile(dialog, Path.Combine(m_folder, name)))
        window.Click("ButtonSaveImage")
        Return Directory.GetFiles(m_folder).Select(Function(file) Path.GetFileName(file)).OrderBy(Function(file) file).ToArray()
    End Function

    <Fact>
    Public Sub SaveImageWritesOneFilePerCheckedChannelInTheExtensionsFormat()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray", "CheckBoxCH1Bin")
            ' Two checked channels give two files: the base name gets a channel suffix, with Bin
            ' added for the binary channel, and the extension is kept.
            Assert.Equal({"NAME_0Ch.png", "NAME_1ChBin.png"}, SaveAs(window, "NAME.png"))

            For Each file As String In Directory.GetFiles(m_folder)
                Using image As Image = Image.FromFile(file)
                    Assert.Equal(Imaging.ImageFormat.Png, image.RawFormat)
                    Assert.Equal(New Size(640, 480), image.Size)
                End Using
            Next
            Assert.Empty(window.Unanswered)
        End Using
    End Sub

    <Fact>
    Public Sub AnExtensionTheLibraryCannotWriteShowsItsCodeAndTheRawHint()
        Using window As MainWindow = MainWindow.Grabbed("CheckBoxCH0Gray", "CheckBoxCH1Bin")
            ' The .pat extension writes no file; the failure shows as one message box, which the
            ' timer closes and keeps in Unanswered.
            Assert.Empty(SaveAs(window, "NAME.pat"))

            Dim message As String = Assert.Single(window.Unanswered)
            Assert.Contains("code=" & FVIL.ErrorCode.ERR_IMAGEFILE_TYPE_UNSUPPORTED.ToString() & " func=SaveImageFile", message)
            Assert.Contains("Raw 形式で保存してください。", message)
        End Using
    End Sub
End Class
