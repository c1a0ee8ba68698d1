Imports System.IO

''' <summary>The Powerball and MegaMillions windows, reached through their designer names.</summary>
Public Class Game
    ''' <summary>
    ''' Designer names the tests reach the controls and menu items by, plus WhiteTop and ExtraTop,
    ''' the highest white ball and extra ball a draw may show.
    ''' </summary>
    Public ReadOnly FormName, FileName, ExtraBall, OpenItem, DeleteItem, StartOpenItem As String
    Public ReadOnly WhiteTop, ExtraTop As Integer
    ''' <summary>
    ''' Set by Show, so Show must be called before Box, Press, Item or WhiteBalls.
    ''' </summary>
    Public Window As Form

    Sub New(ByVal formName As String, ByVal fileName As String, ByVal extraBall As String, ByVal openItem As String, ByVal deleteItem As String, ByVal startOpenItem As String, ByVal whiteTop As Integer, ByVal extraTop As Integer)
        Me.FormName = formName : Me.FileName = fileName : Me.ExtraBall = extraBall
        Me.OpenItem = openItem : Me.DeleteItem = deleteItem : Me.StartOpenItem = startOpenItem
        Me.WhiteTop = whiteTop : Me.ExtraTop = extraTop
    End Sub

    Public Overrides Function ToString() As String
        Return FormName
    End Function

    ''' <summary>
    ''' Path of the file a save appends to, inside the data folder the Ui module fixes for the run.
    ''' </summary>
    ReadOnly Property SavedFile As String
        Get
            Return Path.Combine(DataFolder, FileName)
        End Get
    End Property

    Sub Show()
        ' Any FormName other than "PBMain" gets the MMMain default instance.
        Window = If(FormName = "PBMain", DirectCast(Forms.PBMain, Form), Forms.MMMain)
        Window.Show()
    End Sub

    ''' <summary>
    ''' Finds only top-level controls of the window; a name not found there gives Nothing, and
    ''' reading its Text then throws.
    ''' </summary>
    Function Box(ByVal name As String) As String
        Return Window.Controls(name).Text
    End Function

    Function Press(ByVal name As String) As String
        ' Returns the caption of the message box the click raised, or Nothing when none appeared.
        Return Answer(Sub() DirectCast(Window.Controls(name), Button).PerformClick())
    End Function

    ''' <summary>Opens the File menu, as a click on it does, and returns one of its items.</summary>
    Function Item(ByVal name As String) As ToolStripItem
        ' The Files1 menu is clicked first so that its click handling runs before an item's state
        ' is read; the tests read Enabled only after calling Item.
        Dim files = DirectCast(Window.MainMenuStrip.Items("Files1"), ToolStripMenuItem)
        files.PerformClick()
        Return files.DropDownItems(name)
    End Function

    Function WhiteBalls() As Integer()
        ' Reads WBall1 through WBall5 in order; CInt throws if a box holds no number.
        Return Enumerable.Range(1, 5).Select(Function(n) CInt(Box("WBall" & n))).ToArray()
    End Function
End Class

Public Class GameTests

    ''' <summary>
    ''' One row per game; the last two numbers are the inclusive top values checked, for example 69
    ''' white and 26 extra for PBMain.
    ''' </summary>
    Public Shared ReadOnly Games As New TheoryData(Of Game) From {
        New Game("PBMain", "Powerball.txt", "PBall", "pbo", "pbd", "OpenPB", 69, 26),
        New Game("MMMain", "MegaMillions.txt", "MMBall", "OMM", "DMM", "OpenMM", 70, 25)}

    <Theory, MemberData(NameOf(Games))>
    Public Sub GenerateShowsFiveSortedDistinctWhiteBallsAndAnExtraBallInRange(ByVal game As Game)
        Ui.Run(Sub()
                   game.Show()
                   ' Twenty draws make a repeated or out-of-range ball likely to surface; each
                   ' press must also bump the "gen" counter to the draw number and leave Saved at
                   ' "No".
                   For draw = 1 To 20
                       game.Press("GenNum")
                       Dim white = game.WhiteBalls()
                       ' The shown order must already equal the ascending order.
                       Assert.Equal(white.OrderBy(Function(n) n), white)
                       Assert.Equal(5, white.Distinct().Count())
                       Assert.All(white, Sub(n) Assert.InRange(n, 1, game.WhiteTop))
                       Assert.InRange(CInt(game.Box(game.ExtraBall)), 1, game.ExtraTop)
                       Assert.Equal(CStr(draw), game.Box("gen"))
                       Assert.Equal("No", game.Box("Saved"))
                   Next
               End Sub)
    End Sub

    <Theory, MemberData(NameOf(Games))>
    Public Sub SaveAppendsTheShownSetOnceAndOnlyAfterAGenerate(ByVal game As Game)
        Ui.Run(Sub()
                   ' Removes any earlier save so the test starts with no file.
                   File.Delete(game.SavedFile)
                   game.Show()
                   ' Saving before any generate is refused with this caption and writes nothing.
                   Assert.Equal("Generate First, Then Save!", game.Press("SavNum"))
                   Assert.False(File.Exists(game.SavedFile))

                   game.Press("GenNum")
                   Assert.Null(game.Press("SavNum"))
                   Dim lines = File.ReadAllLines(game.SavedFile)
                   ' The saved set lands on the third and fourth lines of the file: the white
                   ' balls joined by " - ", then the extra ball at the line's end.
                   Assert.Equal(String.Join(" - ", game.WhiteBalls()), lines(2))
                   Assert.EndsWith(" Number is " & game.Box(game.ExtraBall), lines(3))
                   Assert.Equal("1", game.Box("s2d"))
                   Assert.Equal("Yes", game.Box("Saved"))

                   ' A second save of the same set is refused and leaves the file exactly as it
                   ' was.
                   Assert.Equal("No Need To Save Now!", game.Press("SavNum"))
                   Assert.Equal(lines, File.ReadAllLines(game.SavedFile))
               End Sub)
    End Sub

    <Theory, MemberData(NameOf(Games))>
    Public Sub FileMenuOpensAndDeletesOnlyAnExistingFile(ByVal game As Game)
        Ui.Run(Sub()
                   File.Delete(game.SavedFile)
                   game.Show()
                   ' With no saved file, both the open and delete items start disabled.
                   Assert.False(game.Item(game.OpenItem).Enabled)
                   Assert.False(game.Item(game.DeleteItem).Enabled)

                   File.WriteAllText(game.SavedFile, "An earlier session's numbers")
                   ' A file left from an earlier session can be deleted without any message box.
                   Assert.Null(Answer(Sub() game.Item(game.DeleteItem).PerformClick()))
                   Assert.False(File.Exists(game.SavedFile))
                   ' Deleting does not count as a generate, so a save is still refused.
                   Assert.Equal("Generate First, Then Save!", game.Press("SavNum"))
                   Assert.False(File.Exists(game.SavedFile))

                   game.Press("GenNum")
                   game.Press("SavNum")
                   Assert.True(game.Item(game.OpenItem).Enabled)
                   ' The item is kept across the click so the same object can be checked for being
                   ' disabled afterwards, along with s2d back at "0" and Saved back at "No".
                   Dim delete = game.Item(game.DeleteItem)
                   Assert.Null(Answer(Sub() delete.PerformClick()))
                   Assert.False(File.Exists(game.SavedFile))
                   Assert.False(delete.Enabled)
                   Assert.Equal("0", game.Box("s2d"))
                   Assert.Equal("No", game.Box("Saved"))

                   ' Because Saved was reset, the set still shown saves again without a new
                   ' generate.
                   Assert.Null(game.Press("SavNum"))
                   Assert.Equal(String.Join(" - ", game.WhiteBalls()), File.ReadAllLines(game.SavedFile)(2))
               End Sub)
    End Sub

    <Theory, MemberData(NameOf(Games))>
    Public Sub OpenHandsTheSavedFileToTheDesktop(ByVal game As Game)
        Ui.Run(Sub()
                   ' RecordOpens puts a recording xdg-open first on PATH; off Windows the Process
                   ' stub calls xdg-open, so each open becomes one log line.
                   Dim log = RecordOpens()
                   Dim start = Forms.LotteryMain
                   start.Show()
                   game.Show()
                   game.Press("GenNum")
                   game.Press("SavNum")
                   game.Item(game.OpenItem).PerformClick()
                   start.Files0.PerformClick()
                   ' The same file is opened a second time, from the start window's own Files0
                   ' menu.
                   start.Files0.DropDownItems(game.StartOpenItem).PerformClick()
                   ' Opened polls for up to about ten seconds until both lines are present.
                   Assert.Equal({game.SavedFile, game.SavedFile}, Opened(log, 2))
                   Assert.True(game.Window.Visible)
                   Assert.True(start.Visible)
               End Sub)
    End Sub

    <Theory, MemberData(NameOf(Games))>
    Public Sub ExitClosesTheGameAndExitAllTheStartWindowToo(ByVal game As Game)
        Ui.Run(Sub()
                   Dim start = Forms.LotteryMain
                   start.Show()
                   game.Show()
                   ' "Gone" closes only the game window; the start window stays visible.
                   game.Press("Gone")
                   Assert.True(game.Window.IsDisposed)
                   Assert.True(start.Visible)

                   ' Reading a disposed My.Forms default instance makes a new one, so the game can
                   ' be shown again.
                   game.Show()
                   ' "AllGone" closes both the game and the start window.
                   game.Item("AllGone").PerformClick()
                   Assert.True(game.Window.IsDisposed)
                   Assert.True(start.IsDisposed)
               End Sub)
    End Sub

    <Theory, MemberData(NameOf(Games))>
    Public Sub HintBoxNamesTheControlUnderTheMouse(ByVal game As Game)
        Ui.Run(Sub()
                   game.Show()
                   Dim button = game.Window.Controls("GenNum")
                   ' OnMouseMove is protected, so reflection fires it to act as the mouse passing
                   ' over the button.
                   GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                       Invoke(button, {New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)})
                   Assert.StartsWith("This Generates The ", game.Box("WhatsWhat"))
               End Sub)
    End Sub

End Class
