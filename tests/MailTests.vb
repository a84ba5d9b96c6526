Imports System.Text.RegularExpressions

' Needs stubs/smtp-server running with its defaults: port 2525, Maildir /tmp/mixdiary-mail, account
' "account" with password "secret". It takes mail and the login only after STARTTLS.
Public Class MailTests
    ''' <summary>
    ''' Only the new subfolder of the stub's Maildir is read, and each delivered mail is taken to be
    ''' one file there.
    ''' </summary>
    Private Const Maildir As String = "/tmp/mixdiary-mail/new"

    ''' <summary>
    ''' Fills all six fields and saves; the address, account, password and posting address are
    ''' fixed, and only the server and port vary per test.
    ''' </summary>
    Private Shared Sub SaveMailSettings(main As frmMain, server As String, port As String)
        UI.WithDialog(AddressOf main.メール環境MToolStripMenuItem.PerformClick,
                      Sub(f)
                          Dim config = DirectCast(f, ConfigMail)
                          config.txtMailServer.Text = server
                          config.txtMailAddress.Text = "mobile@example.jp"
                          config.txtMailPort.Text = port
                          config.txtServerAccount.Text = "account"
                          config.txtServerPassword.Text = "secret"
                          config.txtMixiAddress.Text = "post@example.jp"
                          config.cmdSave.PerformClick()
                      End Sub)
    End Sub

    ' Sends the typed diary and returns the caption of the message box that 送信 shows.
    Private Shared Function Send(main As frmMain, subject As String, body As String) As String
        ' The caption stays Nothing only if no window opens, and WithDialog then fails the test
        ' first.
        Dim caption As String = Nothing
        main.txtSubject.Text = subject
        main.txtBody.Text = body
        UI.WithDialog(AddressOf main.cmdSend.PerformClick,
                      Sub(box)
                          caption = box.Text
                          box.Close()
                      End Sub)
        Return caption
    End Function

    ''' <summary>
    ''' A missing folder counts as no mail, so a snapshot taken before the first delivery is empty
    ''' rather than an error.
    ''' </summary>
    Private Shared Function Received() As String()
        Return If(Directory.Exists(Maildir), Directory.GetFiles(Maildir), New String() {})
    End Function

    ' Undoes quoted-printable, as the mail and its subject were sent, and reads the bytes as ISO-2022-JP.
    Private Shared Function DecodeJis(text As String) As String
        ' Removes soft breaks (= at a line end) first, then turns each =XX (uppercase hex only)
        ' into the char with that code, so every char maps to one byte: =1B becomes 27, the escape
        ' that switches JIS modes.
        Dim bytes = Regex.Replace(Regex.Replace(text, "=\r?\n", ""), "=([0-9A-F]{2})", Function(m) ChrW(Convert.ToInt32(m.Groups(1).Value, 16))).Select(Function(c) CByte(AscW(c)))
        ' 50220 is the code page number for ISO-2022-JP.
        Return System.Text.Encoding.GetEncoding(50220).GetString(bytes.ToArray())
    End Function

    <Fact>
    Public Sub SettingsAreShownAgainAndCancelSavesNothing()
        UI.Run(Sub()
                   Dim main = UI.OpenMain()
                   ' Saves once; the next opening must show all six values in the fields' order.
                   SaveMailSettings(main, "mail.example.jp", "587")
                   UI.WithDialog(AddressOf main.メール環境MToolStripMenuItem.PerformClick,
                                 Sub(f)
                                     Dim config = DirectCast(f, ConfigMail)
                                     Assert.Equal({"mail.example.jp", "mobile@example.jp", "587", "account", "secret", "post@example.jp"},
                                                  {config.txtMailServer.Text, config.txtMailAddress.Text, config.txtMailPort.Text,
                                                   config.txtServerAccount.Text, config.txtServerPassword.Text, config.txtMixiAddress.Text})
                                     config.txtMailServer.Text = "other.example.jp"
                                     config.cmdCancel.PerformClick()
                                 End Sub)
                   UI.WithDialog(AddressOf main.メール環境MToolStripMenuItem.PerformClick,
                                 Sub(f)
                                     Assert.Equal("mail.example.jp", DirectCast(f, ConfigMail).txtMailServer.Text)
                                     f.Close()
                                 End Sub)
                   main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub SendDeliversTheDiaryAsIso2022Jp()
        UI.Run(Sub()
                   Dim main = UI.OpenMain()
                   ' The stub accepts mail only after STARTTLS and the login, so a delivered file
                   ' shows that both succeeded.
                   SaveMailSettings(main, "localhost", "2525")
                   ' Files already present are subtracted later, so mail left over from earlier
                   ' runs is not counted.
                   Dim before = Received()
                   ' 日記の作成 is the caption on success, and a successful send also empties both
                   ' fields.
                   Assert.Equal("日記の作成", Send(main, "今日の日記", "晴れ。" & vbCrLf & "散歩した。"))
                   Assert.Equal("", main.txtSubject.Text)
                   Assert.Equal("", main.txtBody.Text)
                   main.Dispose()
                   ' Single needs exactly one new file; ASCII is enough because the headers and
                   ' the quoted-printable body are plain ASCII.
                   Dim mail = File.ReadAllText(Received().Except(before).Single(), Text.Encoding.ASCII)
                   ' The first blank line separates headers from body; any further blank lines
                   ' split the body, which is rejoined below.
                   Dim parts = Regex.Split(mail, "\r?\n\r?\n", RegexOptions.None)
                   Assert.Matches("(?m)^From: mobile@example\.jp\r?$", parts(0))
                   Assert.Matches("(?m)^To: post@example\.jp\r?$", parts(0))
                   Assert.Matches("(?im)^Content-Type: text/plain; charset=iso-2022-jp\r?$", parts(0))
                   ' Takes the text inside the Q-encoded subject; if no such header matches, it is
                   ' empty and the next assertion fails.
                   Dim subject = Regex.Match(parts(0), "(?im)^Subject: =\?iso-2022-jp\?Q\?(.*)\?=\r?$").Groups(1).Value
                   Assert.Equal("今日の日記", DecodeJis(subject))
                   ' The body is rejoined with LF, decoded, and stripped of CR and trailing
                   ' whitespace, so the typed CRLF must come back as a single line break.
                   Assert.Equal("晴れ。" & vbLf & "散歩した。", DecodeJis(String.Join(vbLf, parts.Skip(1))).Replace(vbCr, "").TrimEnd())
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyPortShowsTheErrorAndKeepsTheText()
        UI.Run(Sub()
                   Dim main = UI.OpenMain()
                   SaveMailSettings(main, "127.0.0.1", "")
                   Dim before = Received()
                   ' With the port left empty, sending must fail with the エラー caption, keep the
                   ' typed text, and deliver nothing.
                   Assert.Equal("エラー", Send(main, "題名", "本文"))
                   Assert.Equal("題名", main.txtSubject.Text)
                   Assert.Equal("本文", main.txtBody.Text)
                   Assert.Empty(Received().Except(before))
                   main.Dispose()
               End Sub)
    End Sub
End Class
