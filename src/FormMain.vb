''' <summary>
''' Handles the main window's menu items: the mail item opens the mail form as a modal dialog, and
''' the help item shows the help resource text.
''' </summary>
Public Class FormMain

    Private Sub MailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MailToolStripMenuItem.Click
        FormMail.ShowDialog()
    End Sub

    Public Sub AideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem.Click
        MessageBox.Show(My.Resources.Aide)
    End Sub

End Class
