''' <summary>
''' Opens other forms in response to menu and button clicks, calling the modeless Show on each
''' form's default instance so Form1 stays usable. Form4 and Form6 each have two entry points, a
''' button and a menu item.
''' </summary>
Public Class Form1
    Private Sub DesenvolvedoresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DesenvolvedoresToolStripMenuItem.Click
        Form2.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Form3.Show()
    End Sub

    Private Sub Btt_semboro_Click(sender As Object, e As EventArgs) Handles btt_semboro.Click
        Form4.Show()
    End Sub

    Private Sub AçosSemTeorDeBoroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AçosSemTeorDeBoroToolStripMenuItem.Click
        ' Opens the same form as Btt_semboro_Click, so change both handlers together.
        Form4.Show()
    End Sub

    Private Sub btt_aoboro_Click(sender As Object, e As EventArgs) Handles btt_aoboro.Click
        Form6.Show()
    End Sub

    Private Sub AçosAoBoroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AçosAoBoroToolStripMenuItem.Click
        ' Mirrors btt_aoboro_Click, so keep the two in step.
        Form6.Show()
    End Sub
End Class
