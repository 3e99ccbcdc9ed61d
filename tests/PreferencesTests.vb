Imports System.Text.RegularExpressions
Imports WindowsApplication1
Imports WindowsApplication1.My.MyProject

Public Class PreferencesTests
    ''' <summary>
    ''' Formats a colour as "#RRGGBB" in upper-case hex; R 55, G 200, B 10 gives "#37C80A".
    ''' </summary>
    Private Shared Function Html(ByVal couleur As Color) As String
        Return "#" & couleur.R.ToString("X2") & couleur.G.ToString("X2") & couleur.B.ToString("X2")
    End Function

    ''' <summary>The body line that the swatches of the preferences window call for.</summary>
    Private Shared Function Corps() As String
        Dim p = Forms.preferences
        ' alink reuses the link colour ({2} twice), and the spaces around "alink =" are part of
        ' the expected text.
        Return String.Format("<body text=""{0}"" bgcolor=""{1}"" link=""{2}"" vlink=""{3}"" alink = ""{2}"">", Html(p.Texte.BackColor), Html(p.Background.BackColor), Html(p.Lien.BackColor), Html(p.LienVisité.BackColor))
    End Function

    ''' <summary>
    ''' Each case names a colour-set control; Controls.Find with True searches nested containers,
    ''' and Single requires exactly one match.
    ''' </summary>
    <Theory>
    <InlineData("setGris")>
    <InlineData("setBleu")>
    <InlineData("setOr")>
    <InlineData("SetBronze")>
    Public Sub ColourSetsColourTheBody(ByVal jeu As String)
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim p = Forms.preferences
                   ' Cliquer raises OnClick by reflection, which also works for controls that have
                   ' no PerformClick.
                   Cliquer(p.Controls.Find(jeu, True).Single())
                   ' The SetUser sample shows the background as its back colour and the text
                   ' colour as its fore colour.
                   Assert.Equal({p.Background.BackColor, p.Texte.BackColor}, {p.SetUser.BackColor, p.SetUser.ForeColor})
                   FairePage()
                   ' Case is ignored, since the hex may be written in either case.
                   Assert.Contains(Corps(), Page(racine), StringComparison.OrdinalIgnoreCase)
               End Sub)
    End Sub

    <Fact>
    Public Sub OwnColourFollowsTheColourDialog()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim p = Forms.preferences
                   Dim rouge = 5
                   ' Red climbs by 50 for each swatch: 55 background, 105 text, 155 link and 205
                   ' visited link.
                   For Each pastille In {p.Background, p.Texte, p.Lien, p.LienVisité}
                       rouge += 50
                       p.ColorDialog1.Color = Color.FromArgb(rouge, 200, 10)
                       Repondre()
                       Cliquer(pastille)
                       Assert.Equal(p.ColorDialog1.Color.ToArgb(), pastille.BackColor.ToArgb())
                       ' The dialog's colour is changed before Cancel, so a kept swatch proves
                       ' that Cancel discards the dialog's value.
                       p.ColorDialog1.Color = Color.Black
                       Repondre(Annuler)
                       Cliquer(pastille)
                       Assert.Equal(Color.FromArgb(rouge, 200, 10).ToArgb(), pastille.BackColor.ToArgb())
                   Next
                   Assert.Equal({p.Background.BackColor, p.Texte.BackColor}, {p.SetUser.BackColor, p.SetUser.ForeColor})
                   FairePage()
                   ' 105 is #69, 55 is #37, 155 is #9B and 205 is #CD; alink repeats the link
                   ' colour.
                   Assert.Contains("<body text=""#69C80A"" bgcolor=""#37C80A"" link=""#9BC80A"" vlink=""#CDC80A"" alink = ""#9BC80A"">", Page(racine))
               End Sub)
    End Sub

    <Fact>
    Public Sub TitleAndIndexLinkTopEachPage()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim fenetre = Forms.atelier
                   Dim p = Forms.preferences
                   fenetre.getPreferences.PerformClick()
                   p.CheckIndex.Checked = True
                   ' The first box (Message34) gets OK and the Open dialog gets Cancel, which
                   ' leads to Message10 and leaves LienIndex empty.
                   Dim vus = Repondre(Nothing, Annuler)
                   p._ChercheLien_0.PerformClick()
                   Assert.Equal({langue.Message34, "Open", langue.Message10}, vus)
                   Assert.Equal("", p.LienIndex.Text)
                   ' index.htm is placed in the root's parent, so the link climbs one level.
                   Dim index = Path.Combine(Path.GetDirectoryName(racine), "index.htm")
                   File.WriteAllText(index, "")
                   Repondre(Nothing, index)
                   p._ChercheLien_0.PerformClick()
                   Assert.Equal("../index.htm", p.LienIndex.Text)
                   ' Cancelling later clears a link already chosen; unlike the colour dialog, the
                   ' old value is not kept.
                   vus = Repondre(Nothing, Annuler)
                   p._ChercheLien_0.PerformClick()
                   Assert.Equal({"", langue.Message10}, {p.LienIndex.Text, vus(2)})
                   ' An index inside the root gives a link with no climb: "pages/index.htm".
                   Dim sommaire = Directory.CreateDirectory(Path.Combine(racine, "pages")).FullName
                   File.WriteAllText(Path.Combine(sommaire, "index.htm"), "")
                   Repondre(Nothing, Path.Combine(sommaire, "index.htm"))
                   p._ChercheLien_0.PerformClick()
                   Assert.Equal("pages/index.htm", p.LienIndex.Text)
                   Repondre(Nothing, index)
                   p._ChercheLien_0.PerformClick()
                   p.TextTitre.Text = "Mes photos"
                   FairePage()
                   Dim html = Page(racine)
                   Assert.Contains("<big><big><b>Mes photos</b></big></big>", html)
                   ' The index link is written twice on the page.
                   Assert.Equal(2, Regex.Matches(html, "<a href=""../index.htm"">Index</a>").Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub CaptionsGiveTheFileNameOrTheTypedText()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim fenetre = Forms.atelier
                   Dim p = Forms.preferences
                   fenetre.getPreferences.PerformClick()
                   ' This checkbox makes each caption the photo's file name.
                   p.CheckNomFichier.PerformClick()
                   FairePage()
                   ' The page is normalised to CRLF: LF becomes CRLF, and a CR left in front of it
                   ' is dropped, so "\r\n" becomes "\r\r\n" and then "\r\n" again.
                   Assert.Contains("<img src=""Miniatures/v2.jpg"" alt=""agrandir"" vspace="""" hspace=""""></a><br>" & vbCrLf & "      <small>v2.jpg</small><br>", Page(racine).Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
                   ' Ticking the typed-caption option shows Message33 at once.
                   Dim vus = Repondre()
                   p.ChecktextePhoto.PerformClick()
                   Assert.Equal({langue.Message33}, vus)
                   Dim visible As Boolean
                   ' The flag is ORed on each change, so it records whether the picture was ever
                   ' shown during the run.
                   AddHandler fenetre.PictureBox1.VisibleChanged, Sub() visible = visible Or fenetre.PictureBox1.Visible
                   ' After OK on the first box, the five captions are typed in the order the
                   ' photos are asked for: noel, then v1 to v3, then vacances\plage.
                   vus = Repondre(Nothing, "Neige", "Mer 1", "Mer 2", "Mer 3", "Plage")
                   fenetre.makePage.PerformClick()
                   ' Six boxes: the first one, the five caption boxes, nothing more.
                   Assert.Equal(6, vus.Count)
                   Assert.True(visible And Not fenetre.PictureBox1.Visible)
                   ' 234 × 156 keeps the 300 × 200 photo's ratio: 234 × 200 / 300 = 156.
                   Assert.Equal(New Size(234, 156), fenetre.PictureBox1.Size)
                   Dim html = Page(racine)
                   Assert.Contains("<small>Neige</small>", html)
                   Assert.Contains("<small>Plage</small>", html)
                   Assert.DoesNotContain("<small>v2.jpg</small>", html)
               End Sub)
    End Sub

    <Fact>
    Public Sub CellsAndBordersShapeTheTableAndStayAfterOk()
        Lancer(Sub()
                   Dim racine = Projet()
                   Dim fenetre = Forms.atelier
                   Dim p = Forms.preferences
                   fenetre.getPreferences.PerformClick()
                   Assert.True(p.Visible)
                   p.BorderSize.Text = "3"
                   p.cell_padding.Text = "4"
                   p.cell_spacing.Text = "5"
                   p.H_align.Text = "left"
                   p.V_align.Text = "bottom"
                   ' 300 / (120 + 3 + 2 * 4 + 5) gives 2 cells a row.
                   p.SpaceWidth.Text = "300"
                   p.OKButton.PerformClick()
                   Assert.False(p.Visible)
                   ' Reopening and pressing Cancel must keep the values already accepted with OK.
                   fenetre.getPreferences.PerformClick()
                   p.CancelButton_Renamed.PerformClick()
                   Assert.False(p.Visible)
                   Dim vus = FairePage()
                   ' The run report carries the 3 and the 2 between Messages 25, 26 and 27; the 2
                   ' is the cells per row worked out above.
                   Assert.Contains(langue.Message25 & "3" & langue.Message26 & "2" & langue.Message27, vus.Single())
                   Dim html = Page(racine)
                   Assert.Contains("<table cellpadding=""4"" cellspacing=""5"" border=""3"" width=""100%"">", html)
                   Assert.Contains("<td valign = ""bottom""  Align = ""left"">", html)
                   ' v2 ends a row and v3 opens the next, so the photos of vacances are laid out
                   ' two to a row.
                   Assert.Matches("v2\.jpg""[^\n]*\n\s*</td>\s*</tr>\s*<tr>\s*<td[^\n]*\n\s*<a href=""vacances/v3\.jpg""", html)
               End Sub)
    End Sub
End Class
