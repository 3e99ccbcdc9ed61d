Imports System.Text.RegularExpressions
Imports WindowsApplication1
Imports WindowsApplication1.My.MyProject

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs its body through Lancer on a thread of its own. Repondre's timer answers any
''' modal form in Application.OpenForms, which spans every thread, so tests of this assembly run one
''' at a time.
''' </summary>
Public Class AtelierTests
    ''' <summary>
    ''' fr-FR gives the French titles and a checked FR button. fr-SN, a French culture outside
    ''' France, still gets English, so the choice follows the whole culture name and not only its
    ''' language.
    ''' </summary>
    <Theory>
    <InlineData("fr-FR", "Nouveau projet")>
    <InlineData("fr-SN", "New project")>
    Public Sub StartPicksTheLanguageOfTheCulture(ByVal culture As String, ByVal titre As String)
        Lancer(Sub()
                   Dim fenetre = Demarrer()
                   Assert.Equal(titre, fenetre.newProject.Text)
                   Assert.Equal(culture = "fr-FR", fenetre.FR.Checked)
                   ' FileListBox splits this pattern at ";" and matches each part without regard
                   ' to case, so the photo list holds only these image types.
                   Assert.Equal("*.bmp;*.gif;*.exif;*.jpg;*.png;*.tiff;*.jpeg;*.tif", fenetre.File1.Pattern)
               End Sub, culture)
    End Sub

    <Fact>
    Public Sub LanguageButtonsRetitleBothWindows()
        Lancer(Sub()
                   Dim fenetre = Demarrer()
                   fenetre.FR.PerformClick()
                   Assert.Equal("Faire page", fenetre.makePage.Text)
                   ' The preferences window is retitled by the same click even though it was never
                   ' shown.
                   Assert.Equal("Ajouter un titre", Forms.preferences.CheckTitre.Text)
                   ' langue's messages switch with the buttons too, so boxes shown later speak the
                   ' language picked last.
                   Assert.Equal("Fonction arrêtée par l'utilisateur", langue.Message28)
                   fenetre.EN.PerformClick()
                   Assert.Equal("Make page", fenetre.makePage.Text)
                   Assert.Equal("Add a title", Forms.preferences.CheckTitre.Text)
                   Assert.Equal("Aborted by user", langue.Message28)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewProjectAndChangeOfNameFillThePreferences()
        Lancer(Sub()
                   Dim fenetre = Demarrer()
                   ' Arbre only writes the tree; the project is made by the two NouveauProjet
                   ' calls that follow.
                   Dim racine = Arbre(2)
                   ' The folder dialog gets OK and the name box gets "". The expected result is a
                   ' project path but no makePage, so an empty name leaves the project unusable.
                   NouveauProjet(racine, "")
                   ' The program shows the path with "\" separators and a trailing "\", whatever
                   ' the platform's separator.
                   Assert.Equal(racine.Replace("/", "\") & "\", fenetre.CheminProjet.Text)
                   Assert.False(fenetre.makePage.Enabled)
                   NouveauProjet(racine)
                   ' And rather than AndAlso, so every one of the four Enabled flags is read.
                   Assert.True(fenetre.makePage.Enabled And fenetre.getPreferences.Enabled And fenetre.changerNom.Enabled And fenetre.GroupBox3.Enabled)
                   ' One name fills three fields: "album" gives the name, the file album.htm and
                   ' the title.
                   Assert.Equal({"album", "album.htm", "album"}, {Forms.preferences.SaisieNom.Text, Forms.preferences.NomFichier.Text, Forms.preferences.TextTitre.Text})
                   ' The first box opened by changerNom gets "vacances" typed in, and the three
                   ' fields follow the new name.
                   Repondre("vacances")
                   fenetre.changerNom.PerformClick()
                   Assert.Equal({"vacances", "vacances.htm", "vacances"}, {Forms.preferences.SaisieNom.Text, Forms.preferences.NomFichier.Text, Forms.preferences.TextTitre.Text})
                   fenetre.getPreferences.PerformClick()
                   Assert.True(Forms.preferences.Visible)
                   ' Cancelling the first box of a new project, the folder dialog, leads to a
                   ' second box, Message10, and clears the project path.
                   Dim vus = Repondre(Annuler)
                   fenetre.newProject.PerformClick()
                   Assert.Equal("", fenetre.CheminProjet.Text)
                   Assert.Equal(langue.Message10, vus(1))
               End Sub)
    End Sub

    ''' <summary>
    ''' The four locations are Arbre's layouts. The photo link stays relative to the root
    ''' ("vacances/v1.jpg") while the thumbnail src changes; for example, choice 4 gives
    ''' "vacances/smallv1.jpg" beside the photo.
    ''' </summary>
    <Theory>
    <InlineData(1, "vacances/Miniatures/v1.jpg")>
    <InlineData(2, "Miniatures/v1.jpg")>
    <InlineData(3, "vignettes/v1.jpg")>
    <InlineData(4, "vacances/smallv1.jpg")>
    Public Sub MakePageLinksEachPhotoToItsThumbnail(ByVal choix As Integer, ByVal miniature As String)
        Lancer(Sub()
                   Dim racine = Projet(choix)
                   Dim fenetre = Forms.atelier
                   ' Choice 2 is not clicked: the assertion below expects it to be the choice the
                   ' project starts with.
                   Select Case choix
                       Case 1 : fenetre.RadioButton1.PerformClick()
                       Case 3
                           fenetre.FolderBrowserDialog1.SelectedPath = Path.Combine(racine, "vignettes")
                           Repondre()
                           fenetre.RadioButton3.PerformClick()
                       ' Repondre() presses OK without typing, so the expected src "smallv1.jpg"
                       ' relies on the text the prefix box holds when it opens.
                       Case 4
                           Repondre()
                           fenetre.RadioButton4.PerformClick()
                   End Select
                   Assert.Equal(choix, CInt(fenetre.choixOrganisation))
                   Dim vus = FairePage()
                   Dim html = Page(racine)
                   Assert.Contains("<a href=""vacances/v1.jpg"" target=""_blank"">", html)
                   Assert.Contains("<img src=""" & miniature & """", html)
                   ' A sub-folder heading shows its path from the root with "\".
                   Assert.Contains(">vacances\plage</a>", html)
                   ' Thumbnail folders, per folder or in the root, must not appear as album
                   ' folders.
                   Assert.DoesNotContain("Miniatures</a>", html)
                   Assert.DoesNotContain("vignettes</a>", html)
                   ' ListTemp holds the full paths of the folders that have photos. Stripping the
                   ' project path leaves noel, vacances and vacances\plage, in that order, with no
                   ' root and no thumbnail folder.
                   Assert.Equal({"noel", "vacances", "vacances\plage"}, fenetre.ListTemp.Items.Cast(Of String).Select(Function(d) d.Substring(fenetre.CheminProjet.Text.Length)))
                   Assert.Equal(0, fenetre.ListErreurs.Items.Count)
                   Assert.Equal("5", fenetre.photoCount.Text)
                   ' A single box is shown; its text begins with Message23 followed by 120, the
                   ' thumbnail width Arbre writes.
                   Assert.StartsWith(langue.Message23 & "120", vus.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub MakePageListsAMissingThumbnailAsAnError()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim fenetre = Forms.atelier
                   ' One thumbnail is missing and another is text rather than an image; both must
                   ' be reported by file name.
                   File.Delete(Path.Combine(racine, "Miniatures", "v2.jpg"))
                   File.WriteAllText(Path.Combine(racine, "Miniatures", "v3.jpg"), "pas une image")
                   FairePage()
                   ' Bad thumbnails come first, in photo order, then the Message17 line.
                   Assert.Equal({"v2.jpg", "v3.jpg", langue.Message17}, fenetre.ListErreurs.Items.Cast(Of String))
                   Assert.True(fenetre.ListErreurs.Visible)
                   ' photoCount still counts all 5 photos while fileCount drops to 4.
                   Assert.Equal({"5", "4"}, {fenetre.photoCount.Text, fenetre.fileCount.Text})
                   ' The last folder's only thumbnail missing: the folder keeps its heading.
                   File.Delete(Path.Combine(racine, "Miniatures", "p1.jpg"))
                   FairePage()
                   ' With p1 also gone, the new error sits before Message17, and a Message31 line
                   ' naming the full folder path comes last.
                   Assert.Equal({"v2.jpg", "v3.jpg", "p1.jpg", langue.Message17, langue.Message31 & " " & fenetre.CheminProjet.Text & "vacances\plage"}, fenetre.ListErreurs.Items.Cast(Of String))
                   Dim html = Page(racine)
                   ' The note is looked for only after the vacances\plage heading, so it must
                   ' follow that folder's heading.
                   Assert.Contains("<br>" & langue.Message31, html.Substring(html.IndexOf(">vacances\plage</p>")))
               End Sub)
    End Sub

    ''' <summary>With 1 MB a page, the thumbnails (5 x 480 kB) give two pages. The page split
    ''' moves forward to the end of a folder (vacances), stays at a folder change (v3 gone) and
    ''' gives one page when the end of the list is reached (p1 gone); three pages (5 x 624 kB)
    ''' give two when the first page takes vacances whole, and one (3 x 1 MB) when it takes
    ''' every photo; five pages (5 x 960 kB) give two when vacances runs past a page's share.</summary>
    <Theory>
    <InlineData("", 1000, "noel/n1.png vacances/v1.jpg vacances/v2.jpg vacances/v3.jpg|vacances/plage/p1.jpg")>
    <InlineData("vacances/v3.jpg", 1000, "noel/n1.png vacances/v1.jpg vacances/v2.jpg|vacances/plage/p1.jpg")>
    <InlineData("vacances/plage/p1.jpg", 1000, "noel/n1.png vacances/v1.jpg vacances/v2.jpg vacances/v3.jpg")>
    <InlineData("", 1300, "noel/n1.png vacances/v1.jpg vacances/v2.jpg vacances/v3.jpg|vacances/plage/p1.jpg")>
    <InlineData("noel/n1.png vacances/plage/p1.jpg", 2100, "vacances/v1.jpg vacances/v2.jpg vacances/v3.jpg")>
    <InlineData("", 2000, "noel/n1.png vacances/v1.jpg vacances/v2.jpg vacances/v3.jpg|vacances/plage/p1.jpg")>
    Public Sub HeavyThumbnailsSplitThePagesBetweenFolders(ByVal retire As String, ByVal hauteur As Integer, ByVal pages As String)
        ' The BMP thumbnails take 120 × hauteur × 4 bytes of pixels; for example, 120 × 1000 × 4 =
        ' 480,000, which gives the 480 kB of the summary.
        Lancer(Sub()
                   Dim racine = Projet(2, hauteur)
                   ' RemoveEmptyEntries makes "" remove nothing. Each photo named loses its
                   ' thumbnail too, found in the root's Miniatures under the same file name
                   ' (layout 2).
                   For Each photo In retire.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                       File.Delete(Path.Combine(racine, photo))
                       File.Delete(Path.Combine(racine, "Miniatures", Path.GetFileName(photo)))
                   Next
                   Forms.preferences.poidsMax.Text = "1"
                   Dim vus = FairePage()
                   Dim attendues = pages.Split("|"c)
                   ' The Message18 box is expected only when the album runs over one page.
                   If attendues.Length > 1 Then Assert.Contains(langue.Message18, vus.Single())
                   For n = 0 To attendues.Length - 1
                       Dim html = Page(racine, n)
                       ' The hrefs of the photo links, in page order and joined by spaces, must
                       ' equal that page's part of the expected text.
                       Assert.Equal(attendues(n), String.Join(" ", Regex.Matches(html, "<a href=""([^""]+)"" target").Cast(Of Match).Select(Function(m) m.Groups(1).Value)))
                       For Each lien As Match In Regex.Matches(html, "href=""([^""]*)#signet(\d+)""")
                           ' An empty prefix means a bookmark on the same page; otherwise the
                           ' prefix is "album_K.htm", and Substring(6, 1) takes K ("album_1.htm"
                           ' gives "1"). This reads a single digit only, so it holds for pages 0
                           ' to 9.
                           Dim cible = If(lien.Groups(1).Value = "", html, Page(racine, CInt(lien.Groups(1).Value.Substring(6, 1))))
                           Assert.Contains("id=""signet" & lien.Groups(2).Value & """", cible)
                       Next
                       ' Page n links back to n - 1 only when n > 0, and forward to n + 1 only
                       ' when a later page is expected.
                       Assert.Equal(n > 0, html.Contains("<a href=""album_" & n - 1 & ".htm"">Previous page</a>"))
                       Assert.Equal(n < attendues.Length - 1, html.Contains("<a href=""album_" & n + 1 & ".htm"">Next page</a>"))
                   Next
                   ' No page file is written past the last expected one.
                   Assert.False(File.Exists(Path.Combine(racine, "album_" & attendues.Length & ".htm")))
                   ' With the limit raised to 8, the same photos fit one page, so page 0 no longer
                   ' links to album_1.htm.
                   Forms.preferences.poidsMax.Text = "8"
                   FairePage()
                   Assert.DoesNotContain("album_1.htm", Page(racine))
               End Sub)
    End Sub

    <Fact>
    Public Sub EmergencyStopEndsTheRunWithNoPage()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim fenetre = Forms.atelier
                   ' The stop is clicked from inside the run, once the operation label shows
                   ' Message16.
                   AddHandler fenetre.operation.TextChanged, Sub() If fenetre.operation.Text = langue.Message16 Then fenetre.arretUrgence.PerformClick()
                   ' The only box expected is Message28, and no page file is written.
                   Assert.Equal({langue.Message28}, FairePage())
                   Assert.False(File.Exists(Path.Combine(racine, "album_0.htm")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorListShowsHidesAndGoesIntoErrorLog()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim fenetre = Forms.atelier
                   ' Items are put in directly, so the buttons are tested without a page run.
                   fenetre.ListErreurs.Items.AddRange({"v2.jpg", langue.Message17})
                   fenetre.displayErrors.PerformClick()
                   Assert.True(fenetre.ListErreurs.Visible)
                   fenetre.Masquer.PerformClick()
                   Assert.False(fenetre.ListErreurs.Visible)
                   Dim vus = Repondre()
                   fenetre.Reporter.PerformClick()
                   ' Reporter writes errorLog.txt in the project folder and names it in one box
                   ' after Message38 and " : ".
                   Assert.Equal({langue.Message38 & " : " & fenetre.CheminProjet.Text & "errorLog.txt"}, vus)
                   ' Each item becomes one line wrapped in double quotes.
                   Assert.Equal({"""v2.jpg""", """" & langue.Message17 & """"}, File.ReadAllLines(Path.Combine(racine, "errorLog.txt")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ThumbnailLocationRefusesOtherDriveAndEmptyPrefix()
        Lancer(Sub()
                   Projet()
                   Dim fenetre = Forms.atelier
                   ' Choice 1 is set first so that each refusal below can be seen to keep it.
                   fenetre.RadioButton1.PerformClick()
                   Dim vus = Repondre(Annuler)
                   fenetre.RadioButton3.PerformClick()
                   Assert.Equal(langue.Message10, vus(1))
                   ' The folder dialog is answered OK on /proc, outside the temp tree. It is
                   ' followed by Message37, choice 1 is kept and userFolder stays empty.
                   fenetre.FolderBrowserDialog1.SelectedPath = "/proc"
                   vus = Repondre()
                   fenetre.RadioButton3.PerformClick()
                   Assert.Equal({"Browse For Folder", langue.Message37}, vus)
                   Assert.Equal({"1", ""}, {CStr(fenetre.choixOrganisation), fenetre.userFolder.Text})
                   ' An empty prefix brings Message10 and checks RadioButton1 again.
                   vus = Repondre("")
                   fenetre.RadioButton4.PerformClick()
                   Assert.Equal(langue.Message10, vus(1))
                   Assert.True(fenetre.RadioButton1.Checked)
                   Assert.Equal(1, CInt(fenetre.choixOrganisation))
               End Sub)
    End Sub
End Class
