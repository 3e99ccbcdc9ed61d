Imports WindowsApplication1
Imports WindowsApplication1.My.MyProject

''' <summary>
''' Tests the path rules directly, still run through Lancer, which gives a thread whose default
''' forms are new.
''' </summary>
Public Class RulesTests
    ''' <summary>
    ''' LienRepertoire gives the relative link from the project folder with "/" separators, and "?"
    ''' when the two paths share no leading folder. "C:\a\b\" to "C:\a\c\d" gives "../c/d", with no
    ''' trailing "/" because the folder had no trailing "\".
    ''' </summary>
    <Theory>
    <InlineData("\tmp\photos\", "\tmp\thumbs\", "../thumbs/")>
    <InlineData("\tmp\photos\", "\tmp\photos\vignettes\", "vignettes/")>
    <InlineData("C:\a\b\", "C:\a\c\d", "../c/d")>
    <InlineData("\tmp\photos\", "\home\thumbs\", "?")>
    Public Sub LienRepertoireLinksTheProjectToAFolder(ByVal projet As String, ByVal dossier As String, ByVal lien As String)
        Lancer(Sub() Assert.Equal(lien, Forms.preferences.LienRepertoire(projet, dossier)))
    End Sub

    <Theory>
    <InlineData("\tmp\site\photos\", "")>
    <InlineData("\tmp\site\", "../")>
    <InlineData("\tmp\", "../../")>
    Public Sub LienPageClimbsFromTheRootToTheIndexFolder(ByVal dossier As String, ByVal lien As String)
        ' LienPage climbs one "../" for each level from the project to the index folder: \tmp\
        ' seen from \tmp\site\photos\ gives "../../". Passing a second path other than
        ' CheminProjet gives "?" for every folder.
        Lancer(Sub()
                   Forms.atelier.CheminProjet.Text = "\tmp\site\photos\"
                   Assert.Equal(lien, Forms.preferences.LienPage(dossier, "\tmp\site\photos\"))
                   Assert.Equal("?", Forms.preferences.LienPage(dossier, "\tmp\autre\"))
               End Sub)
    End Sub

    <Fact>
    Public Sub RechercherSplitsAPathAtItsLastBackslash()
        ' The path part keeps its trailing "\"; a name with no "\" gives an empty path and the
        ' whole name.
        Assert.Equal({"C:\a\", "b.jpg"}, {AtelierUtil.Rechercher_chemin("C:\a\b.jpg"), AtelierUtil.Rechercher_fichier("C:\a\b.jpg")})
        Assert.Equal({"", "b.jpg"}, {AtelierUtil.Rechercher_chemin("b.jpg"), AtelierUtil.Rechercher_fichier("b.jpg")})
    End Sub
End Class
