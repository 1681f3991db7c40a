Public Class FormMail
    Public etat As Boolean

    Private Sub FormMail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview (à True dans le concepteur) amène F1 ici même depuis une zone de texte
        If e.KeyCode = Keys.F1 Then FormMain.AideToolStripMenuItem_Click(sender, e)
    End Sub


    Private Sub FormMail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tip.MakeToolTipMail()

        ' Mémorisation des chaines
        Me.TextBoxFrom.Text = My.Settings.Mail_From
        Me.TextBoxTo.Text = My.Settings.Mail_To
        Me.TextBoxSMTP.Text = My.Settings.Mail_SMTP
        Me.TextBoxObjet.Text = My.Settings.Mail_Object
        Me.TextBoxMessage.Text = My.Settings.Mail_Message

    End Sub

    Public Sub ButtonEnvoi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEnvoi.Click
        ' Cette variable locale masque le champ public ; seule l'écriture du CSV peut la mettre à False
        Dim etat As Boolean = True

        ' Mémorisation des chaines
        My.Settings.Mail_From = Me.TextBoxFrom.Text
        My.Settings.Mail_To = Me.TextBoxTo.Text
        My.Settings.Mail_SMTP = Me.TextBoxSMTP.Text
        My.Settings.Mail_Object = Me.TextBoxObjet.Text
        My.Settings.Mail_Message = Me.TextBoxMessage.Text
        ' Enregistrées avant l'envoi, pour être gardées même s'il échoue
        My.Settings.Save()

        Try

            Dim Mess As New Mail.MailMessage
            Dim Attach As Mail.Attachment
            Dim Client As Mail.SmtpClient

            ' Structure du message : 
            Mess.From = New Mail.MailAddress(Me.TextBoxFrom.Text)
            ' Une adresse invalide lève ici une exception : message d'échec
            Mess.To.Add(Me.TextBoxTo.Text)
            Mess.Subject = Me.TextBoxObjet.Text
            Mess.Body = Me.TextBoxMessage.Text

            ' nom du fichier CSV
            If String.IsNullOrEmpty(csv.CurrentFile) Then
                ' On demande le nom du projet si pas chargé déjà
                Dim Dlg As New SaveFileDialog()
                ' Paramétrage
                Dlg.FileName = ""
                Dlg.Filter = "CSV files (*.csv)|*.csv"
                If Dlg.ShowDialog() = DialogResult.OK Then
                    csv.CurrentFile = Dlg.FileName
                    csv.TitreFichier()
                    csv.EcritCSV(csv.CurrentFile, True, etat) ' ajout du dernier enregistrement
                End If
            End If
            ' Si l'enregistrement a été annulé, CurrentFile est vide : exception et message d'échec
            Attach = New Mail.Attachment(csv.CurrentFile)
            ' Libéré après l'envoi, réussi ou non, pour ne pas garder le fichier CSV ouvert
            Using Attach
                Mess.Attachments.Add(Attach)

                ' sert à préparer l'envoi
                Client = New Mail.SmtpClient(Me.TextBoxSMTP.Text)
                ' Envoi ...
                Client.Send(Mess)
            End Using

            If etat = True Then
                MessageBox.Show(My.Resources.MsgOK)
            Else
                MessageBox.Show(My.Resources.MsgFail)
            End If
        Catch ex As Exception
            MessageBox.Show(My.Resources.MsgFail)
        End Try

    End Sub

End Class
