Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Net.Mail

Public Class frmMain
    ' 送信処理
    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Try
            ' レジストリからメールの設定を読み込む
            Dim SendFromAddress As String = GetSetting("MixDiary", "Mail", "MailAddress", 0)
            Dim SendToAddress As String = GetSetting("MixDiary", "Mail", "MixiAddress", 0)
            Dim MailServer As String = GetSetting("MixDiary", "Mail", "MailServer", 0)
            ' CInt throws on a stored port that isn't numeric, and the bare Catch below turns that
            ' into the generic error box.
            Dim MailPort As Integer = CInt(GetSetting("MixDiary", "Mail", "MailPort", 0))
            Dim ServerAccount As String = GetSetting("MixDiary", "Mail", "ServerAccount", 0)
            Dim ServerPassword As String = GetSetting("MixDiary", "Mail", "ServerPassword", 0)

            '文字コードをJISに設定
            Dim enc As System.Text.Encoding = Encoding.GetEncoding(50220)

            'メッセージの設定
            Dim msg As New MailMessage( _
              SendFromAddress, _
              SendToAddress, _
              txtSubject.Text, _
              txtBody.Text)

            'エンコードの設定
            msg.BodyEncoding = enc
            msg.SubjectEncoding = enc

            ' SMTPクライアントの設定
            Dim sc As New SmtpClient()
            sc.Host = MailServer
            sc.Port = MailPort
            ' The account and password from the settings are sent on every call, and SSL is always
            ' on whatever the port.
            sc.Credentials = New NetworkCredential(ServerAccount, ServerPassword)
            sc.EnableSsl = True
            ' The timeout is in milliseconds, so 100000 gives the server 100 seconds.
            sc.Timeout = 100000

            'メール送信
            sc.Send(msg)

            'リソースの解放
            msg.Dispose()

            ' This is reached only when Send returned without throwing.
            MessageBox.Show("日記の作成に成功しました。", _
                            "日記の作成")

            ' The draft is cleared only after a successful send, so a failed send leaves the
            ' subject and body intact for a retry.
            txtSubject.Text = "" ' 作成後にクリア
            txtBody.Text = ""
        Catch
            ' The untyped Catch takes any exception, from reading the settings, address parsing or
            ' SMTP, and shows one message without details.
            MessageBox.Show("エラーが発生しました。", _
                            "エラー")
        Finally
            ' This runs after both the success path and the error path.
            Me.Show()
        End Try
    End Sub

    ' メール環境設定
    Private Sub メール環境MToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles メール環境MToolStripMenuItem.Click
        ' ShowDialog blocks until the settings dialog closes, and a modal form is not disposed on
        ' close, hence the explicit Dispose.
        Dim cfgDialog As New ConfigMail

        ' ダイアログの表示（モード付き）
        cfgDialog.ShowDialog(Me)

        ' ダイアログの破棄
        cfgDialog.Dispose()
    End Sub

    Private Sub cmdBoss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim BossDia As New Boss

        BossDia.ShowDialog(Me)

        BossDia.Dispose()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' These are the same two paths frmMain_Load reads, so a draft saved here is restored on
        ' the next start.
        Dim SubjectFile As String, BodyFile As String, AppPath As String
        AppPath = Application.StartupPath
        SubjectFile = AppPath & "\Subject.txt"
        BodyFile = AppPath & "\Body.txt"

        ' 題名を保存する
        Dim s As New StreamWriter(SubjectFile, False, System.Text.Encoding.Default)
        ' False overwrites the file, and Encoding.Default must match the encoding the reader in
        ' frmMain_Load uses, or non-ASCII text would come back garbled.
        s.Write(txtSubject.Text)
        s.Close()

        ' 本文を保存する
        Dim b As New StreamWriter(BodyFile, False, System.Text.Encoding.Default)
        b.Write(txtBody.Text)
        b.Close()

        ' アプリケーション終了
        End
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 opens the Boss dialog modally, the same way cmdBoss_Click does.
        If e.KeyCode = Keys.F1 Then
            Dim BossDia As New Boss
            BossDia.ShowDialog(Me)
            BossDia.Dispose()
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim SubjectFile As String, BodyFile As String, AppPath As String
        AppPath = Application.StartupPath
        SubjectFile = AppPath & "\Subject.txt"
        BodyFile = AppPath & "\Body.txt"

        ' テキストファイルが存在した場合、取得して表示
        If File.Exists(SubjectFile) = True Then
            txtSubject.Clear()
            Dim s As New StreamReader(SubjectFile, System.Text.Encoding.Default)
            txtSubject.Text = s.ReadToEnd()
            s.Close()
        Else
            txtSubject.Clear()
        End If

        If File.Exists(BodyFile) = True Then
            txtBody.Clear()
            Dim b As New StreamReader(BodyFile, System.Text.Encoding.Default)
            txtBody.Text = b.ReadToEnd()
            b.Close()
        Else
            txtBody.Clear()
        End If
    End Sub

    ' BOSS設定呼び出し
    Private Sub BOSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOSSToolStripMenuItem.Click
        ' This opens BossConfig, a different form from the Boss dialog that F1 shows.
        Dim BossDia As New BossConfig

        BossDia.ShowDialog(Me)

        BossDia.Dispose()
    End Sub

    ' 終了ボタン
    Private Sub 終了QToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了QToolStripMenuItem.Click
        ' The draft is saved here before End, which stops the program at once.
        Dim SubjectFile As String, BodyFile As String, AppPath As String
        AppPath = Application.StartupPath
        SubjectFile = AppPath & "\Subject.txt"
        BodyFile = AppPath & "\Body.txt"

        ' 題名を保存する
        Dim s As New StreamWriter(SubjectFile, False, System.Text.Encoding.Default)
        s.Write(txtSubject.Text)
        s.Close()

        ' 本文を保存する
        Dim b As New StreamWriter(BodyFile, False, System.Text.Encoding.Default)
        b.Write(txtBody.Text)
        b.Close()

        End
    End Sub

    ' バージョン情報ボタン
    Private Sub バージョン情報ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        ' The About form is shown modally and disposed once it closes.
        Dim AboutDia As New About

        AboutDia.ShowDialog(Me)

        AboutDia.Dispose()
    End Sub
End Class
