''' <summary>
''' Tests the mail form and CSV writing through the application's default form instances, so the
''' tests share those forms, the grid and the settings they change. Modal message boxes are caught
''' and closed by a timer so a test can read their text without blocking.
''' </summary>
Public Class FormsTests

    ' Ferme la prochaine MessageBox ouverte par Action et rend son texte
    Private Function TexteBoite(ByVal Action As Action) As String
        Dim Texte As String = Nothing
        ' The timer checks every 100 ms while Action waits on the modal box; its ticks still fire
        ' because the box keeps processing the UI thread's messages.
        Dim Minuterie As New Timer With {.Interval = 100}
        AddHandler Minuterie.Tick, Sub()
            For Each Boite As Form In Application.OpenForms
                If Boite.GetType().Name = "MessageBoxForm" Then
                    ' Reads the box's private text field by reflection; if Action never opens a
                    ' box, Texte stays Nothing and that is returned.
                    Texte = Boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Boite)
                    Minuterie.Stop()
                    Boite.Close()
                    Exit For
                End If
            Next
        End Sub
        Minuterie.Start()
        Action()
        Minuterie.Stop()
        Return Texte
    End Function

    <Fact>
    Public Sub F1SurLeMailAfficheLAide()
        Dim Mail = MyProject.Forms.FormMail
        Mail.Show()
        ' OnKeyDown is protected, so reflection calls it to simulate pressing F1 without a real
        ' keyboard event.
        Dim OnKeyDown = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal(Resources.Aide, TexteBoite(Sub() OnKeyDown.Invoke(Mail, {New KeyEventArgs(Keys.F1)})))
        Mail.Close()
    End Sub

    <Fact>
    Public Sub LeMailRappelleSesChampsEtSesBulles()
        ' Saved settings are set before Show, so the test can check that the form fills its fields
        ' from them.
        Settings.Mail_From = "de@exemple.fr"
        Settings.Mail_To = "a@exemple.fr"
        Settings.Mail_SMTP = "localhost"
        Settings.Mail_Object = "Objet"
        Settings.Mail_Message = "Message"
        Dim Mail = MyProject.Forms.FormMail
        Mail.Show()
        For Each Champ In {Mail.TextBoxFrom, Mail.TextBoxTo, Mail.TextBoxSMTP, Mail.TextBoxObjet, Mail.TextBoxMessage}
            Assert.NotEmpty(Tip.BulleMail.GetToolTip(Champ))
        Next
        Assert.Equal({"de@exemple.fr", "a@exemple.fr", "localhost", "Objet", "Message"}, {Mail.TextBoxFrom.Text, Mail.TextBoxTo.Text, Mail.TextBoxSMTP.Text, Mail.TextBoxObjet.Text, Mail.TextBoxMessage.Text})
        Mail.Close()
    End Sub

    <Fact>
    Public Sub EnvoiDuFichierCSV()
        ' A new temporary file becomes the current project CSV for the send button.
        csv.CurrentFile = IO.Path.GetTempFileName()
        Dim Mail = MyProject.Forms.FormMail
        Mail.TextBoxFrom.Text = "de@exemple.fr"
        Mail.TextBoxTo.Text = "a@exemple.fr"
        Mail.TextBoxSMTP.Text = "localhost"
        Mail.TextBoxObjet.Text = "Projet"
        Mail.TextBoxMessage.Text = "Ci-joint"
        Assert.Equal(Resources.MsgOK, TexteBoite(Sub() Mail.ButtonEnvoi_Click(Nothing, Nothing)))
        Dim Etat = True
        ' Adds a row so EcritCSV has a record before the empty input row.
        MyProject.Forms.FormMain.DataGridView1.Rows.Add("c", "3")
        csv.EcritCSV(csv.CurrentFile, True, Etat)
        Assert.True(Etat)
        ' A successful send is expected to save the typed fields back into the settings.
        Assert.Equal({"de@exemple.fr", "a@exemple.fr", "localhost", "Projet", "Ci-joint"}, {Settings.Mail_From, Settings.Mail_To, Settings.Mail_SMTP, Settings.Mail_Object, Settings.Mail_Message})
        Mail.TextBoxTo.Text = ""
        ' With an empty recipient, the same button must show the failure message.
        Assert.Equal(Resources.MsgFail, TexteBoite(Sub() Mail.ButtonEnvoi_Click(Nothing, Nothing)))
    End Sub

    <Fact>
    Public Sub EcritCSVAjouteLeDernierEnregistrement()
        Dim Grille = MyProject.Forms.FormMain.DataGridView1
        ' The grid now holds a, b and the empty input row, so Count - 2 selects b, and "b;2" is
        ' appended after the existing line.
        Grille.Rows.Add("a", "1")
        Grille.Rows.Add("b", "2")
        Dim Fichier = IO.Path.GetTempFileName()
        IO.File.WriteAllText(Fichier, "ancien" & vbCrLf)
        Dim Etat = True
        csv.EcritCSV(Fichier, True, Etat)
        Assert.True(Etat)
        Assert.Equal("ancien" & vbCrLf & "b;2" & vbCrLf, IO.File.ReadAllText(Fichier))
        ' A folder that does not exist makes the write throw, and EcritCSV reports it by setting
        ' Etat to False.
        csv.EcritCSV("/dossier/absent/projet.csv", True, Etat)
        Assert.False(Etat)
    End Sub

End Class
