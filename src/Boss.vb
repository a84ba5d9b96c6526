''' <summary>
''' Shows the image at the path that BossConfig stores in the MixDiary/Image/BossImage setting, and
''' closes when either the form or the picture is clicked.
''' </summary>
Public NotInheritable Class Boss

Private Sub Boss_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
    Me.Close()
End Sub

Private Sub Boss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    pcbBoss.ImageLocation = GetSetting("MixDiary", "Image", "BossImage", "")
End Sub

Private Sub pcbBoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pcbBoss.Click
    Me.Close()
End Sub

End Class
