Module csv
    ' Fichier CSV du projet en cours, vide tant qu'aucun n'est choisi
    Public CurrentFile As String = ""

    ' Affiche le nom du fichier dans la barre de titre de la fenêtre principale
    Public Sub TitreFichier()
        FormMain.Text = "RENSAREN - " & IO.Path.GetFileName(CurrentFile)
    End Sub

    ' Écrit le dernier enregistrement de la grille (la ligne avant la ligne vide de saisie)
    Public Sub EcritCSV(ByVal Fichier As String, ByVal Ajout As Boolean, ByRef Etat As Boolean)
        Try
            Dim Lignes As DataGridViewRowCollection = FormMain.DataGridView1.Rows
            Dim Cellules As New List(Of String)
            For Each Cellule As DataGridViewCell In Lignes(Lignes.Count - 2).Cells
                Cellules.Add(CStr(Cellule.Value))
            Next
            My.Computer.FileSystem.WriteAllText(Fichier, String.Join(";", Cellules) & vbCrLf, Ajout)
        Catch ex As Exception
            Etat = False
        End Try
    End Sub

End Module
