Public Class ConfigMail

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveSetting("MixDiary", "Mail", "MailServer", txtMailServer.Text)
        SaveSetting("MixDiary", "Mail", "MailAddress", txtMailAddress.Text)
        SaveSetting("MixDiary", "Mail", "MailPort", txtMailPort.Text)
        SaveSetting("MixDiary", "Mail", "ServerAccount", txtServerAccount.Text)
        SaveSetting("MixDiary", "Mail", "ServerPassword", txtServerPassword.Text)
        SaveSetting("MixDiary", "Mail", "MixiAddress", txtMixiAddress.Text)

        Me.Close()
    End Sub

    Private Sub ConfigMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtMailServer.Text = GetSetting("MixDiary", "Mail", "MailServer", 0)
        txtMailAddress.Text = GetSetting("MixDiary", "Mail", "MailAddress", 0)
        txtMailPort.Text = GetSetting("MixDiary", "Mail", "MailPort", 0)
        txtServerAccount.Text = GetSetting("MixDiary", "Mail", "ServerAccount", 0)
        txtServerPassword.Text = GetSetting("MixDiary", "Mail", "ServerPassword", 0)
        txtMixiAddress.Text = GetSetting("MixDiary", "Mail", "MixiAddress", 0)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
