''' <summary>
''' Draws lottery-style numbers: five distinct white balls from 1 to 69, shown in ascending order,
''' and one power ball from 1 to 26. Generate fills the labels and copies the sorted white balls
''' into the oneS to fiveS fields. Save later formats those fields, with the power ball, into a text
''' block appended to Powerball.txt under the user's local application data folder. The didyou field
''' ties these steps together: it holds a single space until the first Generate, "No" after each
''' Generate and "Yes" after a Save, and both Save and Delete branch on it. Hover handlers only
''' change the help text in WhatsWhat, and each file action first sets the current directory to the
''' data folder.
''' </summary>
Public Class PBMain
    ''' <summary>
    ''' Holds the random repeat count, 1 to 1000, for each draw loop; S is the counter that runs up
    ''' to it.
    ''' </summary>
    Private T As Long              'Creates Numbers
    Private one As Integer
    Private two As Integer
    Private three As Integer
    Private four As Integer
    Private five As Integer
    ''' <summary>
    ''' Sorted copies of the white balls, read back from the labels after Generate; Save writes
    ''' these, not the unsorted draws.
    ''' </summary>
    Private oneS As Integer        'Separates Numbers
    Private twoS As Integer
    Private threeS As Integer
    Private fourS As Integer
    Private fiveS As Integer
    ''' <summary>
    ''' The power ball, 1 to 26, drawn last and written by Save beside the white balls.
    ''' </summary>
    Private sex As Integer
    Private S As Long
    Private didyou As String       'Tells You If Saved (Yes Or No)
    Private nsaved As Integer      'Keeps Count Of Number Of Saves
    Private ngen As Integer        'Keeps Count Of Number Of Generations
    Private addinfo As String
    Private pathinfo As String     'Holds Temporary file path
    Private infopath As String     'Holds App Path
    ''' <summary>
    ''' Five slots, indexes 0 to 4, for the white balls; BubbleSort reorders it in place and uses
    ''' nTemp and bSwapped below as scratch.
    ''' </summary>
    Private ballArray(4) As Integer
    Private nTemp As Integer
    Private bSwapped As Boolean
    Private Sub PBMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Line breaks stack the letters so the caption reads down the button.
        Gone.Text = "Ex" + ControlChars.CrLf + "i" + ControlChars.CrLf + "t"
        pathinfo = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) 'Grabs App Data Location
        pathinfo += "\Beldara\PowerLottery"

        ' Every file action sets the current directory to this path, so the bare name
        ' Powerball.txt resolves inside the data folder.
        infopath = pathinfo

        If My.Computer.FileSystem.DirectoryExists(pathinfo) Then
            ' Nothing
        Else
            ' This also creates the Beldara folder if it is missing.
            My.Computer.FileSystem.CreateDirectory(pathinfo)
        End If

        ' A single space marks that nothing has been generated yet; Save and Delete both test for
        ' it.
        didyou = " "
        Saved.Text = "ô¿ô"
        ' Both session counters start at zero; the string is converted to Integer on assignment.
        ngen = "0"
        nsaved = "0"
        s2d.Text = CStr(nsaved)
        gen.Text = CStr(ngen)
    End Sub
    Private Sub HexMain_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        WhatsWhat.Text = "Welcome To The Hex PBN Generator!"
    End Sub
    Private Sub WBall1_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall1.MouseMove
        WhatsWhat.Text = "The First White Ball Number!"
    End Sub
    Private Sub WBall2_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall2.MouseMove
        WhatsWhat.Text = "The Second White Ball Number!"
    End Sub
    Private Sub WBall3_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall3.MouseMove
        WhatsWhat.Text = "The Third White Ball Number!"
    End Sub
    Private Sub WBall4_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall4.MouseMove
        WhatsWhat.Text = "The Forth White Ball Number!"
    End Sub
    Private Sub WBall5_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WBall5.MouseMove
        WhatsWhat.Text = "The Fifth White Ball Number!"
    End Sub
    Private Sub PBall_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBall.MouseMove
        WhatsWhat.Text = "This Is The Power Ball Number!"
    End Sub
    Private Sub SavNum_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SavNum.MouseMove
        WhatsWhat.Text = "This Saves Your Numbers To A File!"
    End Sub
    Private Sub WhatsWhat_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles WhatsWhat.MouseMove
        WhatsWhat.Text = "This Tells You What's What On Mouse Over!"
    End Sub
    Private Sub GenNum_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GenNum.MouseMove
        WhatsWhat.Text = "This Generates The Power Ball Numbers!"
    End Sub
    Private Sub Gone_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Gone.MouseMove
        WhatsWhat.Text = "This Only Exits The Powerball Program!"
    End Sub
    Private Sub gen_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gen.MouseMove
        WhatsWhat.Text = "Tells You How Many Sets You Generated This Session!"
    End Sub
    Private Sub s2d_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles s2d.MouseMove
        WhatsWhat.Text = "Tells You How Many Sets You Saved This Session!"
    End Sub
    Private Sub Saved_MouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Saved.MouseMove
        WhatsWhat.Text = "Tells You If This Current Set Was Saved!"
    End Sub
    Private Sub AllGone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllGone.Click
        LotteryMain.Close()
        Me.Close()
    End Sub
    Private Sub Gone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gone.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' MouseDown fires before Click, so the labels show placeholders while the button is held and
    ''' Click then replaces them.
    ''' </summary>
    Private Sub GenNum_MouseDown(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GenNum.MouseDown
        WBall1.Text = "$$"
        WBall2.Text = "$$"
        WBall3.Text = "$$"
        WBall4.Text = "$$"
        WBall5.Text = "$$"
        PBall.Text = "$$"
    End Sub
    Private Sub GenNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenNum.Click
        ' A fresh set counts as unsaved until Save runs, even if the previous set was saved.
        didyou = "No"
        Saved.Text = didyou
        ngen = ngen + 1
        Randomize()                      ' Initial Seeds Powerball Generator
        ' Rnd returns a value from 0 up to but not including 1, so T runs from 1 to 1000. The loop
        ' keeps only its last draw, so one still ranges from 1 to 69; for example, Rnd 0.5 gives
        ' Int(35.5) = 35.
        T = Int(Rnd() * 1000 + 1)        ' Picks Random Number
        For S = 1 To T                   ' Rotates 1 - 1000 Times
            one = Int(69 * Rnd() + 1)
        Next S
first:  Randomize()                      ' Initial Seeds Powerball Generators
        T = Int(Rnd() * 1000 + 1)        '  /\
        For S = 1 To T
            two = Int(69 * Rnd() + 1)
        Next S
        ' A repeat jumps back to reseed and redraw two. Each later ball checks all earlier ones
        ' the same way, so the five white balls end distinct.
        If two = one Then GoTo first
second: Randomize()                      ' Initial Seeds Powerball Generator
        T = Int(Rnd() * 1000 + 1)        '  /\
        For S = 1 To T
            three = Int(69 * Rnd() + 1)
        Next S
        If three = one Then GoTo second
        If three = two Then GoTo second
third:  Randomize()                      ' Initial Seeds Powerball Generator
        T = Int(Rnd() * 1000 + 1)        ' /\
        For S = 1 To T
            four = Int(69 * Rnd() + 1)
        Next S
        If four = one Then GoTo third
        If four = two Then GoTo third
        If four = three Then GoTo third
forth:  Randomize()                      ' Initial Seeds Powerball Generator
        T = Int(Rnd() * 1000 + 1)        ' /\
        For S = 1 To T
            five = Int(69 * Rnd() + 1)
        Next S
        If five = one Then GoTo forth
        If five = two Then GoTo forth
        If five = three Then GoTo forth
        If five = four Then GoTo forth
        ballArray(0) = one              ' Built-in Bubble Sort Numbers
        ballArray(1) = two
        ballArray(2) = three
        ballArray(3) = four
        ballArray(4) = five
        ' The array reference is passed, so the sort reorders ballArray itself and the labels
        ' below show ascending values.
        BubbleSort(ballArray)           ' Bubble Sort
        WBall1.Text = ballArray(0)      ' After sorting time to show sorted results
        WBall2.Text = ballArray(1)
        WBall3.Text = ballArray(2)
        WBall4.Text = ballArray(3)
        WBall5.Text = ballArray(4)
        ' Reading the labels back converts their text to Integer, so the saved fields keep the
        ' sorted order.
        oneS = WBall1.Text              ' Puts The Numbers Into A File (Below)
        twoS = WBall2.Text
        threeS = WBall3.Text
        fourS = WBall4.Text
        fiveS = WBall5.Text
        Randomize()
        T = Int(Rnd() * 1000 + 1)        ' Picks A Random Number
        For S = 1 To T                   ' Cycles 1 - 1000
            ' Drawn separately from the white balls, so it may equal one of them; the label ends
            ' on the last draw of the loop.
            sex = Int(26 * Rnd() + 1)
            PBall.Text = CStr(sex)
        Next S
        gen.Text = CStr(ngen)
    End Sub

    ''' <summary>
    ''' Each pass carries the largest remaining value to the end, so pass nLoop1 stops nLoop1 slots
    ''' short. A pass with no swap means the array is sorted and ends the loop early. Example:
    ''' 40,3,17,69,5 becomes 3,17,40,5,69, then 3,17,5,40,69, then 3,5,17,40,69, and the fourth pass
    ''' swaps nothing.
    ''' </summary>
    Public Sub BubbleSort(ByVal ballArray() As Integer)
        Dim nLoop1 As Integer
        Dim nLoop2 As Integer
        For nLoop1 = 1 To UBound(ballArray, 1)
            bSwapped = False
            For nLoop2 = 0 To UBound(ballArray, 1) - nLoop1
                If ballArray(nLoop2) > ballArray(nLoop2 + 1) Then
                    nTemp = ballArray(nLoop2)
                    ballArray(nLoop2) = ballArray(nLoop2 + 1)
                    ballArray(nLoop2 + 1) = nTemp
                    bSwapped = True
                End If
            Next
            If Not (bSwapped) Then Exit For
        Next nLoop1
    End Sub

    Private Sub SavNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavNum.Click
        ' The three states of didyou pick the branch: "Yes" refuses a second save of the same set,
        ' a space means no set exists yet, and "No" writes the set.
        If didyou = "Yes" Then                                  ' Has they saved the numbers yet??
            MessageBox.Show("Numbers have already been Saved!", _
                            "No Need To Save Now!", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
        Else
            If didyou = " " Then                               ' Have they generated the numbers yet??
                MessageBox.Show("You first need to Generate Numbers BEFORE saving", _
                                "Generate First, Then Save!", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            Else
                nsaved = nsaved + 1
                ' Concatenation formats Now as text, and the two trailing line breaks leave a
                ' blank line between saved sets.
                addinfo = "Numbers for The PowerBall Lottery" & ControlChars.CrLf & "Generated On " & Now & ControlChars.CrLf & oneS & " - " & twoS & " - " & threeS & " - " & fourS & " - " & fiveS & ControlChars.CrLf & "And the PowerBall Number is " & sex & ControlChars.CrLf & ControlChars.CrLf   ' Builds Numbers To Be Saved
                My.Computer.FileSystem.CurrentDirectory = infopath
                ' True appends, so each save adds one block and the first save creates the file.
                My.Computer.FileSystem.WriteAllText("Powerball.txt", addinfo, True)     ' Program Data For Program Use_Only
                didyou = "Yes"
                Saved.Text = didyou
                s2d.Text = CStr(nsaved)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enables the open and delete items only when the file exists in the data folder.
    ''' </summary>
    Private Sub Files1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Files1.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        If My.Computer.FileSystem.FileExists("Powerball.txt") Then
            pbo.Enabled = True
            pbd.Enabled = True
        Else
            pbo.Enabled = False
            pbd.Enabled = False
        End If
    End Sub

    Private Sub pbo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbo.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        ' The file name is relative, so it depends on the current directory set just above; the
        ' shell opens the file with its associated program.
        Process.Start("Powerball.txt")
    End Sub

    Private Sub pbd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbd.Click
        My.Computer.FileSystem.CurrentDirectory = infopath
        ' With all dialogs shown, the user can confirm or cancel the delete, and DoNothing makes a
        ' cancel return quietly instead of raising an error.
        My.Computer.FileSystem.DeleteFile("Powerball.txt", FileIO.UIOption.AllDialogs, _
                                          FileIO.RecycleOption.SendToRecycleBin, _
                                          FileIO.UICancelOption.DoNothing)
        ' A cancelled delete leaves the file, so the menu and the counts stay as they are.
        If My.Computer.FileSystem.FileExists("Powerball.txt") Then Exit Sub
        pbo.Enabled = False
        pbd.Enabled = False
        ' After the file is deleted, a shown set is treated as unsaved so it can be written to a
        ' new file, and the save count starts again from zero. Before the first Generate there is
        ' no set, so Save still asks for one.
        If didyou <> " " Then
            didyou = "No"
            Saved.Text = didyou
        End If
        nsaved = "0"
        s2d.Text = CStr(nsaved)
    End Sub

End Class
