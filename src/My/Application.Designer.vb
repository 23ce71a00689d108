Namespace My

    Partial Friend Class MyApplication

        ' Started on a log file's path, the program shows the log viewer; without one, the About box.
        Protected Overrides Sub OnCreateMainForm()
            If My.Application.CommandLineArgs.Count > 0 Then
                Global.SipProxyManager.My.Forms.SPMLogViewer.FileName = My.Application.CommandLineArgs(0)
                Me.MainForm = Global.SipProxyManager.My.Forms.SPMLogViewer
            Else
                Me.MainForm = Global.SipProxyManager.My.Forms.SPMAbout
            End If
        End Sub

    End Class

End Namespace
