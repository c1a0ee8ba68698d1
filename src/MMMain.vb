''' <summary>
''' Draws five different white numbers from 1 to 70 and one yellow number from 1 to 25, shows the
''' white ones in ascending order, and can append each drawn set once to MegaMillions.txt in a
''' folder under the user's local application data. Load creates that folder and zeroes the session
''' counters. GenNum_Click fills the shared fields oneS to fiveS and sex, which SavNum_Click later
''' writes out. The didyou field links draw, save and delete, and the Files menu enables Open and
''' Delete once the file is found.
''' </summary>
Public Class MMMain
    ''' <summary>
    ''' Count of Rnd calls in one draw loop, from 1 to 1000.
    ''' </summary>
    Dim T As Long
    ''' <summary>
    ''' Raw white draws, in the order they were drawn.
    ''' </summary>
    Dim one, two, three, four, five As Integer
    ''' <summary>
    ''' Sorted white numbers, read back from the labels; these are what the save writes.
    ''' </summary>
    Dim oneS, twoS, threeS, fourS, fiveS As Integer
    ''' <summary>
    ''' Yellow ball number, from 1 to 25, written by the save.
    ''' </summary>
    Dim sex As Integer
    Dim S As Long
    Dim didyou As String
    ''' <summary>
    ''' Session counters; ngen is never reset, while nsaved returns to 0 when the file is deleted.
    ''' </summary>
    Dim nsaved, ngen As Integer
    Dim addinfo, pathinfo As String
    Dim infopath As String
    ''' <summary>
    ''' Five slots, indices 0 to 4, one for each white number.
    ''' </summary>
    Dim ballArray(4) As Integer
    ''' <summary>
    ''' Scratch fields for BubbleSort, kept at form level rather than as locals.
    ''' </summary>
    Dim nTemp As Integer
    Dim bSwapped As Boolean

    Private Sub MMMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Line breaks between the letters make the Exit caption read top to bottom.
        Gone.Text = "Ex" + vbCrLf + "i" + vbCrLf + "t"
        pathinfo = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        pathinfo += "\Beldara\PowerLottery"
        infopath = pathinfo
        ' The folder is created only if missing; the save, open and delete handlers all point
        ' CurrentDirectory at it.
        If My.Computer.FileSystem.DirectoryExists(pathinfo) Then
        Else
            My.Computer.FileSystem.CreateDirectory(pathinfo)
        End If
        didyou = " "
        Saved.Text = "ô¿ô"
        ' The string "0" becomes Integer 0 through implicit conversion.
        ngen = "0"
        nsaved = "0"
        s2d.Text = nsaved
        gen.Text = ngen
    End Sub

    Private Sub HexMain_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        WhatsWhat.Text = ("Welcome To The Hex MMN Generator!")
    End Sub
    Private Sub WBall1_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall1.MouseMove
        WhatsWhat.Text = ("The First White Ball Number!")
    End Sub
    Private Sub WBall2_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall2.MouseMove
        WhatsWhat.Text = ("The Second White Ball Number!")
    End Sub
    Private Sub WBall3_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall3.MouseMove
        WhatsWhat.Text = ("The Third White Ball Number!")
    End Sub
    Private Sub WBall4_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall4.MouseMove
        WhatsWhat.Text = ("The Forth White Ball Number!")
    End Sub
    Private Sub WBall5_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall5.MouseMove
        WhatsWhat.Text = ("The Fifth White Ball Number!")
    End Sub
    Private Sub MMBall_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MMBall.MouseMove
        WhatsWhat.Text = ("This Is The Yellow Ball Number!")
    End Sub
    Private Sub SavNum_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SavNum.MouseMove
        WhatsWhat.Text = ("This Saves Your Numbers To A File!")
    End Sub
    Private Sub WhatsWhat_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WhatsWhat.MouseMove
        WhatsWhat.Text = ("This Tells You What's What On Mouse Over!")
    End Sub
    Private Sub GenNum_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GenNum.MouseMove
        WhatsWhat.Text = ("This Generates The MegaMillions Numbers!")
    End Sub
    Private Sub Gone_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gone.MouseMove
        WhatsWhat.Text = ("This Only Exits The MegaMillions Program!")
    End Sub
    Private Sub gen_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gen.MouseMove
        WhatsWhat.Text = ("Tells You How Many Sets You Generated This Session!")
    End Sub
    Private Sub s2d_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles s2d.MouseMove
        WhatsWhat.Text = ("Tells You How Many Sets You Saved This Session!")
    End Sub
    Private Sub Saved_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Saved.MouseMove
        WhatsWhat.Text = ("Tells You If This Current Set Was Saved!")
    End Sub

    ''' <summary>
    ''' MouseDown fires before Click, so the labels show placeholders until the new numbers arrive.
    ''' </summary>
    Private Sub GenNum_MouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GenNum.MouseDown
        WBall1.Text = "$$"
        WBall2.Text = "$$"
        WBall3.Text = "$$"
        WBall4.Text = "$$"
        WBall5.Text = "$$"
        MMBall.Text = "$$"

    End Sub

    Private Sub GenNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNum.Click
        didyou = "No"
        Saved.Text = didyou
        ngen = ngen + 1
Its1:
        ' Randomize reseeds from the timer, and only the last of T calls is kept. Rnd is in [0,1),
        ' so Int(70*Rnd()+1) runs 1 to 70; for example 0.999 gives 70.93, which becomes 70.
        Randomize()
        T = Int(Rnd() * 1000 + 1)
        For S = 1 To T
            one = Int((70 * Rnd()) + 1)
        Next
Its2:
        Randomize()
        T = Int(Rnd() * 1000 + 1)
        For S = 1 To T
            two = Int((70 * Rnd()) + 1)
        Next
        ' A clash jumps back to reseed and redraw, so the five values end up distinct.
        If two = one Then GoTo Its2
Its3:
        Randomize()
        T = Int(Rnd() * 1000 + 1)
        For S = 1 To T
            three = Int((70 * Rnd()) + 1)
        Next
        If three = one Then GoTo Its3
        If three = two Then GoTo Its3
Its4:
        Randomize()
        T = Int(Rnd() * 1000 + 1)
        For S = 1 To T
            four = Int((70 * Rnd()) + 1)
        Next
        If four = one Then GoTo Its4
        If four = two Then GoTo Its4
        If four = three Then GoTo Its4
Its5:
        Randomize()
        T = Int(Rnd() * 1000 + 1)
        For S = 1 To T
            five = Int((70 * Rnd()) + 1)
        Next
        If five = one Then GoTo Its5
        If five = two Then GoTo Its5
        If five = three Then GoTo Its5
        If five = four Then GoTo Its5
        ballArray(0) = one
        ballArray(1) = two
        ballArray(2) = three
        ballArray(3) = four
        ballArray(4) = five
        ' The array argument refers to the same array even when passed ByVal, so the sort changes
        ' ballArray itself.
        BubbleSort(ballArray)
        WBall1.Text = ballArray(0)
        WBall2.Text = ballArray(1)
        WBall3.Text = ballArray(2)
        WBall4.Text = ballArray(3)
        WBall5.Text = ballArray(4)

        ' Integer values taken back from the label text, so the saved order matches what is shown.
        oneS = WBall1.Text
        twoS = WBall2.Text
        threeS = WBall3.Text
        fourS = WBall4.Text
        fiveS = WBall5.Text

        Randomize()
        T = Int(Rnd() * 1000 + 1)
        ' The label is rewritten on every pass, and the last value drawn is the one both shown and
        ' kept in sex.
        For S = 1 To T
            sex = Int((25 * Rnd()) + 1)
            MMBall.Text = sex
        Next
        gen.Text = ngen
    End Sub
    ''' <summary>
    ''' Pass N moves the largest unsorted value to index UBound-N+1. For example, [40,3,70,12,5]
    ''' becomes [3,40,12,5,70] after pass 1. A pass with no swap ends the sort early.
    ''' </summary>
    Public Sub BubbleSort(ByVal ballArray() As Integer)
        For N = 1 To UBound(ballArray)
            bSwapped = False
            For x = 0 To UBound(ballArray) - N
                If ballArray(x) > ballArray(x + 1) Then
                    nTemp = ballArray(x)
                    ballArray(x) = ballArray(x + 1)
                    ballArray(x + 1) = nTemp
                    bSwapped = True
                End If
            Next
            If Not bSwapped Then Exit Sub
        Next
    End Sub
    ''' <summary>
    ''' didyou is " " until the first draw, "No" after a draw or a later delete, and "Yes" after a save,
    ''' so one set is never appended twice.
    ''' </summary>
    Private Sub SavNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavNum.Click
        If didyou = "Yes" Then
            MessageBox.Show("Numbers have already been Saved!", "No Need To Save Now!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If didyou = " " Then
            MessageBox.Show("You first need to Generate Numbers BEFORE saving", "Generate First, Then Save!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            nsaved = nsaved + 1
            ' Uses the sorted oneS to fiveS and the current time, and ends with a blank line that
            ' separates sets in the file.
            addinfo = "Numbers for the MegaMillions Lottery" + vbCrLf + "Generated On " + CStr(Now) + vbCrLf + CStr(oneS) + " - " + CStr(twoS) + " - " + CStr(threeS) + " - " + CStr(fourS) + " - " + CStr(fiveS) + vbCrLf + "And the Yellow Ball Number is " + CStr(sex) + vbCrLf + vbCrLf
            ' Sets the folder so the relative file name resolves inside it.
            My.Computer.FileSystem.CurrentDirectory = infopath
            ' The append flag adds to the file and creates it if it is absent.
            My.Computer.FileSystem.WriteAllText("MegaMillions.txt", addinfo, True)
            didyou = "Yes"
            Saved.Text = didyou
            s2d.Text = nsaved
        End If
    End Sub

    Private Sub Files1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Files1.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        ' This only enables the items; the delete handler is what turns them off again.
        If My.Computer.FileSystem.FileExists("MegaMillions.txt") Then
            OMM.Enabled = True
            DMM.Enabled = True
        End If
    End Sub

    Private Sub OMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OMM.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        ' Opens the file with whatever program the shell associates with .txt files.
        Process.Start("MegaMillions.txt")
    End Sub

    Private Sub DMM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DMM.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        ' With UICancelOption.DoNothing, cancelling the dialog raises no exception, so the check
        ' below is what detects a cancel.
        My.Computer.FileSystem.DeleteFile("MegaMillions.txt", FileIO.UIOption.AllDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.DoNothing)
        ' A cancelled delete leaves the file, so the menu and the counts stay as they are.
        If My.Computer.FileSystem.FileExists("MegaMillions.txt") Then Exit Sub
        OMM.Enabled = False
        DMM.Enabled = False
        ' Before the first draw there is no set to save again, so Save keeps asking for one.
        If didyou <> " " Then
            didyou = "No"
            Saved.Text = didyou
        End If
        ' The saved count restarts because the file it counted is gone.
        nsaved = "0"
        s2d.Text = nsaved
    End Sub

    Private Sub Gone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gone.Click
        Me.Close()
    End Sub

    Private Sub AllGone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllGone.Click
        ' Closes the LotteryMain form as well as this one.
        LotteryMain.Close()
        Me.Close()
    End Sub

End Class
