Partial Public Class dialogLicence

    ''' <summary>
    ''' The key is checked by the library; a refused key is reported and the dialog stays open.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        'ライセンスキーをライブラリで確認する
        If FVIL._SetUp.CheckLicenseKey(TextBoxKey.Text) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MessageBox.Show("ライセンスキーが認証されませんでした。", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
