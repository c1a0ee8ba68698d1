Imports System.IO

Public Class LotteryMainTests

    <Fact>
    Public Sub StartWindowMakesTheDataFolderAndOpensBothGames()
        Ui.Run(Sub()
                   ' The data folder is removed so that showing the start window has to create it
                   ' again.
                   If Directory.Exists(DataFolder) Then Directory.Delete(DataFolder, True)
                   Dim start = Forms.LotteryMain
                   start.Show()
                   Assert.True(Directory.Exists(DataFolder))
                   ' Each button must bring up its game window.
                   start.PBNumbers.PerformClick()
                   Assert.True(Forms.PBMain.Visible)
                   start.MMNumbers.PerformClick()
                   Assert.True(Forms.MMMain.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub FilesMenuOffersOnlySavedNumbersAndExitClosesTheStartWindow()
        Ui.Run(Sub()
                   Dim start = Forms.LotteryMain
                   start.Show()
                   ' With neither save present, clicking Files0 must leave both open items
                   ' disabled.
                   File.Delete(Path.Combine(DataFolder, "Powerball.txt"))
                   File.Delete(Path.Combine(DataFolder, "MegaMillions.txt"))
                   start.Files0.PerformClick()
                   Assert.False(start.OpenPB.Enabled)
                   Assert.False(start.OpenMM.Enabled)

                   ' An empty file is enough; the items follow whether the file exists, not what
                   ' it holds.
                   File.WriteAllText(Path.Combine(DataFolder, "Powerball.txt"), "")
                   start.Files0.PerformClick()
                   Assert.True(start.OpenPB.Enabled)
                   Assert.False(start.OpenMM.Enabled)

                   File.WriteAllText(Path.Combine(DataFolder, "MegaMillions.txt"), "")
                   ' The Powerball item is not checked again here, only that MegaMillions now
                   ' turns on.
                   start.Files0.PerformClick()
                   Assert.True(start.OpenMM.Enabled)

                   ' "Gone" disposes the start window rather than hiding it.
                   start.Gone.PerformClick()
                   Assert.True(start.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutWindowsShowTheirTextAndExitClosesThem()
        Ui.Run(Sub()
                   Dim start = Forms.LotteryMain
                   start.Show()
                   ' These three menu items each open one About window.
                   start.PowerLotteryDataToolStripMenuItem.PerformClick()
                   start.PowerBallDataToolStripMenuItem.PerformClick()
                   start.MegaMillionsDataToolStripMenuItem1.PerformClick()
                   ' Each About text must state the white-ball range of its game; the AboutPLP
                   ' window uses the 1 to 69 range too.
                   Assert.Contains("1 to 69", Forms.AboutPLP.JustPLP.Text)
                   Assert.Contains("1 to 69", Forms.AboutPB.JustPB.Text)
                   Assert.Contains("1 to 70", Forms.AboutMM.JustMM.Text)
                   For Each window As Form In {Forms.AboutPLP, Forms.AboutPB, Forms.AboutMM}
                       Assert.True(window.Visible)
                       ' Exit on each About window calls Close, which disposes a modeless shown
                       ' form.
                       DirectCast(window.MainMenuStrip.Items("ExitToolStripMenuItem"), ToolStripMenuItem).PerformClick()
                       Assert.True(window.IsDisposed)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DocumentationShipsBesideTheProgram()
        ' CodeBase, unlike Location, is where PowerLottery.exe was built to, not the runner's shadow copy.
        Dim folder = Path.GetDirectoryName(New Uri(GetType(PowerLottery.LotteryMain).Assembly.CodeBase).LocalPath)
        ' The file name is passed as the message, so a failure names the missing document.
        For Each name In {"PowerLottery Versions.rtf", "ReadMe.rtf", "License.txt"}
            Assert.True(File.Exists(Path.Combine(folder, name)), name)
        Next
    End Sub

End Class
