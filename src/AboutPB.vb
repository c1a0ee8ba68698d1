''' <summary>
''' Shows itself on load, then moves focus to JustPB so that it stays active; the Exit menu item
''' closes this window.
''' </summary>
Public Class AboutPB

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutPB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Show()
        JustPB.Focus()
    End Sub
End Class
