Namespace My
    ' The start: My.Application runs FrmUsbIo, its default instance, as the main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.USBIOMAU.FrmUsbIo
        End Sub
    End Class
End Namespace
