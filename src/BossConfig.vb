''' <summary>
''' Edits the image path that Boss later displays, kept in the MixDiary/Image/BossImage setting. On
''' load the text box is filled from that setting, or left empty when nothing is stored. Browsing
''' copies the chosen file's path into the box. Save writes the box's text back, unchecked, and
''' closes. Cancel closes without writing anything.
''' </summary>
Public Class BossConfig

Private Sub cmdShowDialog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowDialog.Click
    Using myDlg As OpenFileDialog = New OpenFileDialog()
    With myDlg
        .InitialDirectory = "c:\"
        .Filter = "画像ファイル (*.jpg,*.bmp,*.png,*.gif)|*.jpg;*.bmp;*.png;*.gif|All files (*.*)|*.*"
        .FilterIndex = 1
        .RestoreDirectory = True
        If (myDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            txtImagePath.Text = myDlg.FileName
        End If
    End With
    End Using
End Sub

Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
    SaveSetting("MixDiary", "Image", "BossImage", txtImagePath.Text)
    Me.Close()
End Sub

Private Sub BossConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    txtImagePath.Text = GetSetting("MixDiary", "Image", "BossImage", "")
End Sub

Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    Me.Close()
End Sub
End Class
