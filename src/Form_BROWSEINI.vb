Partial Public Class Form_BROWSEINI
    ''' <summary>OK で確定した ini ファイルパス</summary>
    Public strIniFilePath As String

    ''' <summary>
    ''' Any path typed straight into TextBoxIniFilePath is kept too; the dialog only offers a way to
    ''' fill it.
    ''' </summary>
    Private Sub ButtonBrowse_Click(sender As System.Object, e As System.EventArgs) Handles ButtonBrowse.Click
        Dim dialog As New OpenFileDialog()

        'ini ファイルを選択する
        dialog.Filter = "ini ファイル (*.ini)|*.ini|すべてのファイル (*.*)|*.*"
        ' Only OK from the file dialog changes the text box, so cancelling keeps whatever path was
        ' there.
        If dialog.ShowDialog(Me) = DialogResult.OK Then
            TextBoxIniFilePath.Text = dialog.FileName
        End If
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' strIniFilePath is set only here, so it keeps its old value when the form is closed any
        ' other way.
        strIniFilePath = TextBoxIniFilePath.Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
