Imports System.Drawing

Public Class BossTests
    ''' <summary>
    ''' Opens the BOSS settings dialog from its menu item and hands it to use as a BossConfig; use
    ''' must close it, as WithDialog requires.
    ''' </summary>
    Private Shared Sub OpenBossConfig(main As frmMain, use As Action(Of BossConfig))
        UI.WithDialog(AddressOf main.BOSSToolStripMenuItem.PerformClick, Sub(f) use(DirectCast(f, BossConfig)))
    End Sub

    <Fact>
    Public Sub ImagePathIsShownAgainAndCancelKeepsIt()
        UI.Run(Sub()
                   Dim main = UI.OpenMain()
                   OpenBossConfig(main, Sub(config)
                                            config.txtImagePath.Text = "/tmp/boss.png"
                                            config.cmdSave.PerformClick()
                                        End Sub)
                   ' A reopened dialog must show the path saved before; this edit is cancelled, so
                   ' the third opening still expects /tmp/boss.png.
                   OpenBossConfig(main, Sub(config)
                                            Assert.Equal("/tmp/boss.png", config.txtImagePath.Text)
                                            config.txtImagePath.Text = "/tmp/other.png"
                                            config.cmdCancel.PerformClick()
                                        End Sub)
                   OpenBossConfig(main, Sub(config)
                                            Assert.Equal("/tmp/boss.png", config.txtImagePath.Text)
                                            config.Close()
                                        End Sub)
                   main.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub F1ShowsTheSavedImageAndAClickClosesIt()
        Dim image = Path.Combine(Path.GetTempPath(), "mixdiary-boss.png")
        Using picture As New Bitmap(40, 30)
            picture.Save(image, Imaging.ImageFormat.Png)
        End Using
        UI.Run(Sub()
                   Dim main = UI.OpenMain()
                   OpenBossConfig(main, Sub(config)
                                            config.txtImagePath.Text = image
                                            config.cmdSave.PerformClick()
                                        End Sub)
                   ' a click on the screen, then one on the image, each closes it
                   For Each onImage In {False, True}
                       ' xdotool sends F1 to whichever window has focus, so the main form is
                       ' activated again on each pass.
                       main.Activate()
                       ' WaitForExit only waits for xdotool; the Boss window appears later, once
                       ' WithDialog's loop reads the key.
                       UI.WithDialog(Sub() Process.Start("xdotool", "key F1").WaitForExit(),
                                     Sub(f)
                                         Dim boss = DirectCast(f, Boss)
                                         Dim until = DateTime.Now.AddSeconds(10)
                                         ' the picture loads the file in the background and shows a stand-in until then
                                         Do Until (boss.pcbBoss.Image IsNot Nothing AndAlso boss.pcbBoss.Image.Size = New Size(40, 30)) OrElse DateTime.Now > until
                                             Application.DoEvents()
                                         Loop
                                         Assert.Equal(New Size(40, 30), boss.pcbBoss.Image.Size)
                                         ' pcbBoss is cast to Control so both branches of If have
                                         ' one type; the first pass clicks the form, the second
                                         ' the picture.
                                         UI.Click(If(onImage, CType(boss.pcbBoss, Control), boss))
                                         Assert.False(boss.Visible)
                                     End Sub)
                   Next
                   main.Dispose()
               End Sub)
    End Sub
End Class
