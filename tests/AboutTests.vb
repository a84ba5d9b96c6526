''' <summary>
''' Opens the version dialog through the main window's menu item. It checks that the product label
''' reads MixDiary and that the version label contains the version of the assembly defining About.
''' It then clicks OK, expects the dialog to be hidden, and disposes the main form.
''' </summary>
Public Class AboutTests
    <Fact>
    Public Sub VersionInformationShowsNameAndVersionAndItsButtonCloses()
        UI.Run(Sub()
                   Dim main = UI.OpenMain()
                   UI.WithDialog(AddressOf main.バージョン情報ToolStripMenuItem.PerformClick,
                                 Sub(f)
                                     Dim about = DirectCast(f, About)
                                     Assert.Equal("MixDiary", about.lblProduct.Text)
                                     Assert.Contains(GetType(About).Assembly.GetName().Version.ToString(), about.lblVersion.Text)
                                     about.cmdOK.PerformClick()
                                     Assert.False(about.Visible)
                                 End Sub)
                   main.Dispose()
               End Sub)
    End Sub
End Class
