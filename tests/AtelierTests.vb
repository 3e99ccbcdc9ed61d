Imports WindowsApplication1
Imports WindowsApplication1.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class AtelierTests
    <Theory>
    <InlineData("fr-FR", "Nouveau projet")>
    <InlineData("fr-SN", "New project")>
    Public Sub StartPicksTheLanguageOfTheCulture(ByVal culture As String, ByVal titre As String)
        Lancer(Sub()
                   Dim fenetre = Demarrer()
                   Assert.Equal(titre, fenetre.newProject.Text)
                   Assert.Equal(culture = "fr-FR", fenetre.FR.Checked)
                   Assert.Equal("*.bmp;*.gif;*.exif;*.jpg;*.png;*.tiff;*.jpeg;*.tif", fenetre.File1.Pattern)
               End Sub, culture)
    End Sub

    <Fact>
    Public Sub LanguageButtonsRetitleBothWindows()
        Lancer(Sub()
                   Dim fenetre = Demarrer()
                   fenetre.FR.PerformClick()
                   Assert.Equal("Faire page", fenetre.makePage.Text)
                   Assert.Equal("Ajouter un titre", Forms.preferences.CheckTitre.Text)
                   Assert.Equal("Fonction arrêtée par l'utilisateur", langue.Message28)
                   fenetre.EN.PerformClick()
                   Assert.Equal("Make page", fenetre.makePage.Text)
                   Assert.Equal("Add a title", Forms.preferences.CheckTitre.Text)
                   Assert.Equal("Aborted by user", langue.Message28)
               End Sub)
    End Sub
End Class
