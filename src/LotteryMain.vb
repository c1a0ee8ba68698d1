''' <summary>
''' Main menu form that opens the Powerball and Mega Millions number forms and the about forms, and
''' passes saved and help files to the shell to open. On load it makes sure a per-user data folder
''' exists under local application data and keeps that path in infopath. The file handlers all rely
''' on the process-wide current directory. The data-file handlers switch it to infopath before
''' checking or opening Powerball.txt and MegaMillions.txt. The help-file handlers look in whatever
''' directory is current, which the Options item resets to the startup folder.
''' </summary>
Public Class LotteryMain

    Dim pathinfo As String
    ''' <summary>
    ''' Data folder path used by the file handlers; it is set only in Load, so it stays Nothing
    ''' until the form has loaded.
    ''' </summary>
    Dim infopath As String

    Private Sub PBNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBNumbers.Click
        PBMain.Show()
    End Sub

    Private Sub Gone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gone.Click
        Me.Close()
    End Sub

    Private Sub LotteryMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        pathinfo = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        pathinfo = pathinfo & "\Beldara\PowerLottery"
        infopath = pathinfo
        ' If the folder already exists there is nothing more to do; otherwise it is created so
        ' later file handlers can count on it.
        If My.Computer.FileSystem.DirectoryExists(pathinfo) Then Exit Sub
        My.Computer.FileSystem.CreateDirectory(pathinfo)

    End Sub

    Private Sub Files0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Files0.Click
        ' Relative names below resolve against this directory. The open buttons are enabled here
        ' and disabled nowhere in this class.
        My.Computer.FileSystem.CurrentDirectory = infopath
        If My.Computer.FileSystem.FileExists("Powerball.txt") Then OpenPB.Enabled = True
        If My.Computer.FileSystem.FileExists("MegaMillions.txt") Then OpenMM.Enabled = True
    End Sub

    Private Sub OpenPB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPB.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        ' A bare file name goes through shell execute, so the file opens in the program associated
        ' with its extension. The directory is set first because another handler may have changed
        ' it.
        Process.Start("Powerball.txt")
    End Sub

    Private Sub OpenMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMM.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        Process.Start("MegaMillions.txt")
    End Sub

    Private Sub MMNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MMNumbers.Click
        MMMain.Show()
    End Sub

    Private Sub PowerLotteryDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerLotteryDataToolStripMenuItem.Click
        AboutPLP.Show()
    End Sub

    Private Sub PowerBallDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerBallDataToolStripMenuItem.Click
        AboutPB.Show()
    End Sub

    Private Sub MegaMillionsDataToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MegaMillionsDataToolStripMenuItem1.Click
        AboutMM.Show()
    End Sub

    Private Sub ProgramVersionsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgramVersionsToolStripMenuItem1.Click
        ' This check uses the current directory. The data-file handlers point it at infopath, and
        ' the Options item points it back at Application.StartupPath.
        If My.Computer.FileSystem.FileExists("PowerLottery Versions.rtf") Then
            Process.Start("PowerLottery Versions.rtf")
        Else
            MessageBox.Show("That file seems to be missing, it wasn't that important anyways...", "Damn, It's Missing", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ReadmeFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeFileToolStripMenuItem.Click
        If My.Computer.FileSystem.FileExists("ReadMe.rtf") Then
            Process.Start("ReadMe.rtf")
        Else
            MessageBox.Show("That file seems to be missing, it wasn't that important anyways...", "Damn, It's Missing", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub LegalStuffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LegalStuffToolStripMenuItem.Click
        If My.Computer.FileSystem.FileExists("License.txt") Then
            Process.Start("License.txt")
        Else
            MessageBox.Show("That file seems to be missing, it's Important, and should have been there...", "Damn, It's Missing", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click

        ' Restores the current directory to the executable's folder, where the help-file handlers
        ' look for their files.
        My.Computer.FileSystem.CurrentDirectory = Application.StartupPath

    End Sub

End Class
