Imports System.Security.Permissions
Partial Class atelier
    ''' <summary>
    ''' Values used here: 1 one folder per photo folder, 2 one folder for all, 3 a folder chosen by
    ''' the user, 4 inside each photo folder with a prefix.
    ''' </summary>
    Public choixOrganisation As Byte = 2 ' Dernier choix de l'organisation des miniatures par défaut 2 signifie un seul
    ' répertoire pour toutes les miniatures sélectionnées par l'utilisateur
    Public arretUrgent As Boolean = False

    Private Sub atelier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim langue_system = System.Globalization.CultureInfo.CurrentCulture.Name
        Select Case langue_system
            ' Only these six French cultures pick French; every other culture, including other
            ' "fr-" ones, falls back to English.
            Case "fr-FR", "fr-BE", "fr-CA", "fr-LU", "fr-MC", "fr-CH"
                FR.Checked = True
            Case Else
                EN.Checked = True
        End Select
        ' Replaces the designer's "*.*" so only the listed image types are picked up.
        File1.Pattern = "*.bmp;*.gif;*.exif;*.jpg;*.png;*.tiff;*.jpeg;*.tif"
    End Sub

    Private Sub newProject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newProject.Click
        Dim reponse As DialogResult = FolderBrowserDialog1.ShowDialog() 'FolderBrowserDialog 
        'déclaré comme variable globale dans WindowsForm 
        If reponse = DialogResult.OK And FolderBrowserDialog1.SelectedPath <> "" Then
            ' The trailing "\" lets later code append file names directly, as with "errorLog.txt"
            ' below.
            CheminProjet.Text = Replace(FolderBrowserDialog1.SelectedPath, "/", "\") & "\"
            ' Quand un chemin de répertoire existe on démande le nom de la page créée
            Dim nom As String = InputBox(langue.Message13, langue.Message14, langue.Message15)
            ' An empty name, including a cancelled prompt, keeps the name shown and leaves the page
            ' and preference commands as they were: disabled for a first project.
            If (nom <> "") Then
                NomPage.Text = nom
                preferences.SaisieNom.Text = NomPage.Text
                preferences.NomFichier.Text = NomPage.Text & ".htm"
                preferences.TextTitre.Text = NomPage.Text
                'on autorise l'accés à la création de la page et à la saisie des préférences
                AtelierUtil.valideCommandes()
            End If
        Else
            ' si on annule la saisie du chemin qui aura au moins été créé on aura un affichage vide = null
            CheminProjet.Text = ""
            MsgBox(langue.Message10)
        End If
    End Sub
    Private Sub makePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles makePage.Click
        If CheminProjet.Text <> "" Then
            ListScript.Visible = False
            ' Cleared before each run so that a stop pressed during an earlier run does not end
            ' this one at once.
            arretUrgent = False
            AtelierUtil.CreerArchive()
            ListScript.Visible = True
            If ListErreurs.Items.Count > 0 Then
                ListErreurs.Visible = True
            End If

        Else
            MsgBox(langue.Message10)
        End If
    End Sub
    Private Sub getPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles getPreferences.Click
        preferences.Show()

    End Sub


    ''' <summary>
    ''' End stops the process at once, so no form closing events run.
    ''' </summary>
    Private Sub quitter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quitter.Click
        End
    End Sub

    Private Sub arretUrgence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles arretUrgence.Click
        arretUrgent = True
    End Sub

    Private Sub changerNom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changerNom.Click
        ' Quand un chemin de répertoire existe on démande le nom de la page créée
        Dim nom As String = InputBox(langue.Message13, langue.Message14, langue.Message15)
        If (nom <> "") Then
            NomPage.Text = nom
            ' Keep these three fields in step with the same assignments made for a new project.
            preferences.SaisieNom.Text = NomPage.Text
            preferences.NomFichier.Text = NomPage.Text & ".htm"
            preferences.TextTitre.Text = NomPage.Text
        End If
    End Sub

    Private Sub displayErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles displayErrors.Click
        If Me.ListErreurs.Visible = False Then
            Me.ListErreurs.Visible = True
        Else : Me.ListErreurs.Visible = False
        End If
    End Sub

    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        ' Clearing prefix and userFolder keeps settings from another option from carrying over.
        choixOrganisation = 1
        prefix.Text = ""
        userFolder.Text = ""
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        choixOrganisation = 2
        prefix.Text = ""
        userFolder.Text = ""
    End Sub

    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        Dim reponse As DialogResult = FolderBrowserDialog1.ShowDialog() 'FolderBrowserDialog 
        'déclaré comme variable globale dans WindowsForm 
        If reponse = DialogResult.OK Then userFolder.Text = Replace(FolderBrowserDialog1.SelectedPath, "/", "\") & "\"


        If reponse <> DialogResult.OK Then
            MsgBox(langue.Message10)
            AtelierUtil.restaureOrganisation()
        Else
            ' Comparing the first two characters requires the thumbnail folder to be on the same
            ' drive as the project, e.g. "C:" from "C:\Photos\".
            If Microsoft.VisualBasic.Left(CheminProjet.Text, 2) = Microsoft.VisualBasic.Left(userFolder.Text, 2) Then
                choixOrganisation = 3
                prefix.Text = ""
            Else
                userFolder.Text = ""
                MsgBox(langue.Message37)
            End If
        End If
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        ' The prefix is non-empty only while option 4 is already set, since every other option
        ' clears it, so a repeat click does not prompt again.
        If (RadioButton4.Checked = True) And (prefix.Text = "") Then
            prefix.Text = InputBox(langue.Message11, langue.Message12, "small")
            If prefix.Text = "" Then
                MsgBox(langue.Message10)
                AtelierUtil.restaureOrganisation()
            Else
                choixOrganisation = 4
                userFolder.Text = ""
            End If

        End If
    End Sub

    Private Sub FR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FR.CheckedChanged
        langue.langue_FR()
    End Sub

    Private Sub EN_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EN.CheckedChanged
        langue.langue_US()
    End Sub


    Private Sub Masquer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Masquer.Click
        Me.ListErreurs.Visible = False
    End Sub

    Private Sub Reporter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reporter.Click
        AtelierUtil.enregistreErreurs()
        MsgBox(langue.Message38 & " : " & CheminProjet.Text & "errorLog.txt")

    End Sub
End Class
