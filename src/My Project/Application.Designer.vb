Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Fvc05_ContGrabSample.Form_FVC05_CONTGRABSAMPLE
        End Sub
    End Class
End Namespace
