''' <summary>
''' Keeps one shared tooltip and attaches a hint to each mail form field and to its send button. It
''' uses the mail form's default instance, and the tooltip has no hints until MakeToolTipMail runs.
''' </summary>
Module Tip
    Public BulleMail As New ToolTip()

    ' Bulles d'aide du formulaire de mail
    Public Sub MakeToolTipMail()
        BulleMail.SetToolTip(FormMail.TextBoxFrom, "Adresse de l'expéditeur")
        BulleMail.SetToolTip(FormMail.TextBoxTo, "Adresse du destinataire")
        BulleMail.SetToolTip(FormMail.TextBoxSMTP, "Serveur SMTP d'envoi")
        BulleMail.SetToolTip(FormMail.TextBoxObjet, "Objet du mail")
        BulleMail.SetToolTip(FormMail.TextBoxMessage, "Texte du mail")
        BulleMail.SetToolTip(FormMail.ButtonEnvoi, "Envoie le fichier CSV du projet")
    End Sub

End Module
