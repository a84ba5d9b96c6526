''' <summary>
''' Edits stored mail settings: load fills six text boxes from the "Mail" section, Save writes the
''' same six keys back and closes, and Cancel closes without writing.
''' </summary>
Public Class ConfigMail

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Each value is saved exactly as typed, with no validation, so a non-numeric port is
        ' stored as it stands.
        SaveSetting("MixDiary", "Mail", "MailServer", txtMailServer.Text)
        SaveSetting("MixDiary", "Mail", "MailAddress", txtMailAddress.Text)
        SaveSetting("MixDiary", "Mail", "MailPort", txtMailPort.Text)
        SaveSetting("MixDiary", "Mail", "ServerAccount", txtServerAccount.Text)
        SaveSetting("MixDiary", "Mail", "ServerPassword", txtServerPassword.Text)
        SaveSetting("MixDiary", "Mail", "MixiAddress", txtMixiAddress.Text)

        Me.Close()
    End Sub

    Private Sub ConfigMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The empty default makes a key that was never saved show as an empty box.
        txtMailServer.Text = GetSetting("MixDiary", "Mail", "MailServer", "")
        txtMailAddress.Text = GetSetting("MixDiary", "Mail", "MailAddress", "")
        txtMailPort.Text = GetSetting("MixDiary", "Mail", "MailPort", "")
        txtServerAccount.Text = GetSetting("MixDiary", "Mail", "ServerAccount", "")
        txtServerPassword.Text = GetSetting("MixDiary", "Mail", "ServerPassword", "")
        txtMixiAddress.Text = GetSetting("MixDiary", "Mail", "MixiAddress", "")
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Nothing is written here, so the stored values stay unchanged.
        Me.Close()
    End Sub
End Class
