''' <summary>
''' Dialog that fills its text box with credit text on load, closes with an OK result when its
''' button is pressed, and opens a fixed web address when its link label is clicked.
''' </summary>
Public Class SPMAbout

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult before closing lets a caller using ShowDialog read OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SPMAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtAbout.Text = "BRIVOLIA SIP Proxy Manager" & vbCrLf & ChrW(169) & " BRIVOLIA Ltd. 2012 " & vbCrLf & "Version 11.0"
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Hands the address to the shell, which opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.sipvendor.example/blog/releases/sip-proxy-manager/")
    End Sub
End Class
