''' <summary>
''' Builds a gallery of HTML pages from the photo folders under the project path. CreerArchive runs
''' three stages in order, each reading what the one before left on the form lists.
''' chercheTousLesRépertoires walks the folder tree into ListTemp. analyseMiniatures opens each
''' photo's thumbnail, fills ListFichiers, and sets LargeurMax and NbPages. FairePagesArchive then
''' splits the files into pages at folder boundaries and writes each page through ListScript, which
''' serves as a one-page buffer that is cleared before every page; arretUrgent is checked between
''' stages and ends the run early.
''' </summary>
Module AtelierUtil
    ''' <summary>
    ''' Number of photo files counted. The folder walk counts it one way, and analyseMiniatures
    ''' resets it and recounts, leaving out files that are themselves prefixed thumbnails.
    ''' </summary>
    Public nbPhotos As Long
    ''' <summary>
    ''' For each page boundary, the ListTemp index of the last folder on that page. faireSommaire
    ''' fills it and FaireLeThumb reads it, so the index must be written before the thumbnails of a
    ''' page.
    ''' </summary>
    Public IndexRep(20) As Integer
    ''' <summary>
    ''' For each page boundary, the folder (with a trailing backslash) of the first file on the next
    ''' page, or empty when no page follows.
    ''' </summary>
    Public RepFinPages(20) As String
    ''' <summary>
    ''' For each page boundary, the ListFichiers index of the last file on that page.
    ''' </summary>
    Public IndexPages(20) As Integer
    ''' <summary>
    ''' Page count. analyseMiniatures sets it from total thumbnail size and caps it at 20;
    ''' FairePagesArchive may lower it when folders run out.
    ''' </summary>
    Public NbPages As Integer
    ''' <summary>
    ''' Summary text built up during the run and shown in one message box before any page is
    ''' written.
    ''' </summary>
    Public TexteAnnonce As String
    ''' <summary>
    ''' Widest thumbnail in pixels, which sets how many columns fit in the available width.
    ''' </summary>
    Public LargeurMax As Integer
    ''' <summary>
    ''' Clears every form list first so the entries of a previous run cannot mix in, then runs the
    ''' three stages in order, since each one's output is the next one's input.
    ''' </summary>
    Public Sub CreerArchive()
        atelier.ListErreurs.Items.Clear()
        atelier.ListScript.Items.Clear()
        atelier.ListFichiers.Items.Clear()
        atelier.ListTemp.Items.Clear()
        atelier.fileCount.Text = ""
        atelier.repCount.Text = ""
        atelier.photoCount.Text = ""
        TexteAnnonce = ""
        atelier.operation.Text = langue.Message01
        ' DoEvents lets the status label repaint and a stop request be handled before the long
        ' folder walk begins.
        Application.DoEvents()
        chercheTousLesRépertoires()
        If atelier.arretUrgent = True Then GoTo arretDemande
        atelier.repCount.Text = atelier.ListTemp.Items.Count
        atelier.operation.Text = langue.Message16
        Application.DoEvents()
        analyseMiniatures()
        If atelier.arretUrgent = True Then GoTo arretDemande
        atelier.operation.Text = langue.Message21
        Application.DoEvents()
        FairePagesArchive()
        If atelier.arretUrgent = True Then GoTo arretDemande
        Exit Sub
arretDemande:
        MsgBox(langue.Message28)
    End Sub
    ''' <summary>
    ''' Works out the grid size, places the page boundaries so that no folder is split across two
    ''' pages, then produces each page in turn.
    ''' </summary>
    Private Sub FairePagesArchive()
        Dim indexExtreme As Integer
        Dim nbColonnes As Short
        Dim indexFichiers As Integer
        Dim nbLignes As Short
        Dim j As Integer
        Dim ipage As Integer
        Dim nomRepEnCours As String
        Dim nomRepSuivant As String = ""
        Dim nomFichier As String
        Dim i As Integer
        Dim largeurDisponible As Integer
        If atelier.arretUrgent = True Then Exit Sub
        largeurDisponible = preferences.SpaceWidth.Text
        atelier.operation.Text = langue.Message22
        Application.DoEvents()
        TexteAnnonce = TexteAnnonce & langue.Message23 & LargeurMax & langue.Message24 & vbLf & vbCr
        ' Columns equal the available width divided by one cell's width (thumbnail, border, twice
        ' the padding, spacing). For example, 800 / (150 + 1 + 2*2 + 2) = 800 / 157 = 5.09, which
        ' gives 5 columns.
        nbColonnes = Int(largeurDisponible / (LargeurMax + CShort(preferences.BorderSize.Text) + CShort(preferences.cell_padding.Text) * 2 + preferences.cell_spacing.Text))
        ' Rows are the file count divided by columns, rounded up: 23 files over 5 columns is 4.6,
        ' so 5 rows.
        If Int(atelier.ListFichiers.Items.Count / nbColonnes) = atelier.ListFichiers.Items.Count / nbColonnes Then
            nbLignes = Int(atelier.ListFichiers.Items.Count / nbColonnes)
        Else
            nbLignes = Int(atelier.ListFichiers.Items.Count / nbColonnes) + 1
        End If
        TexteAnnonce = TexteAnnonce & langue.Message25 & nbLignes & langue.Message26 & nbColonnes & langue.Message27 & vbLf & vbCr

        ' Nominal number of files per page. The Double quotient is rounded when assigned to
        ' Integer, so 100 files over 3 pages gives 33.
        indexFichiers = atelier.ListFichiers.Items.Count / NbPages

        ' Entries left by an earlier run would split this run's directory index.
        Array.Clear(RepFinPages, 0, RepFinPages.Length)
        If NbPages <> 0 Then
            ' A page boundary lies between each pair of neighbouring pages, so NbPages - 1
            ' boundaries are placed. Each one starts at the previous, possibly moved, boundary
            ' plus the nominal step.
            For i = 0 To NbPages - 2
                ' The page count may have shrunk in an earlier pass.
                If i >= NbPages Then Exit For
                '//////// on a le nombre de pages ////////
                If i = 0 Then
                    IndexPages(i) = indexFichiers
                Else
                    IndexPages(i) = IndexPages(i - 1) + indexFichiers
                End If
                ' A page that would start past the last file leaves this one the last.
                If IndexPages(i) >= atelier.ListFichiers.Items.Count - 1 Then NbPages = i + 1 : Exit For
                'chercher le nom du répertoire suivant ou arreter le script
                nomFichier = atelier.ListFichiers.Items(IndexPages(i))
                nomRepEnCours = Rechercher_chemin(nomFichier)
                nomFichier = atelier.ListFichiers.Items(IndexPages(i) + 1)
                nomRepSuivant = Rechercher_chemin(nomFichier)
                ' Inside a folder, the boundary moves forward to that folder's last file. For
                ' example, with files 30 to 36 in folder A and file 37 in B, indexExtreme stops at
                ' 37, IndexPages(i) becomes 36 and RepFinPages(i) becomes B.
                If nomRepEnCours = nomRepSuivant Then
                    indexExtreme = IndexPages(i)
                    For j = 0 To atelier.ListFichiers.Items.Count
                        indexExtreme = indexExtreme + 1
                        If indexExtreme < atelier.ListFichiers.Items.Count Then
                            nomFichier = atelier.ListFichiers.Items(indexExtreme)
                            nomRepSuivant = Rechercher_chemin(nomFichier)
                            If nomRepEnCours <> nomRepSuivant Then Exit For
                        Else
                            ' The end of the list was reached while still in the same directory,
                            ' so every remaining file belongs to this page and the page count
                            ' shrinks to i + 1, with no directory starting a next page.
                            NbPages = i + 1
                            nomRepSuivant = ""
                            Exit For

                        End If
                    Next
                    ' indexExtreme stands on the first file past the current folder, so one is
                    ' subtracted to keep the page's last file inside the folder.
                    IndexPages(i) = indexExtreme - 1
                End If
                ' Stored with the trailing backslash that Rechercher_chemin adds; faireSommaire
                ' appends one to ListTemp entries before comparing.
                RepFinPages(i) = nomRepSuivant
            Next

        End If

        ' The summary box is modal, so no page file is written until it is dismissed.
        MsgBox(TexteAnnonce)
        ' For each page the order is header, folder index, thumbnails, footer. faireSommaire must
        ' come before FaireLeThumb because it fills IndexRep, and FinFichier also saves the file.
        For ipage = 0 To NbPages - 1
            '/////////// on crée la page //////////////////////
            atelier.ListScript.Items.Clear()
            DebutFichier(ipage)
            faireSommaire(ipage)
            FaireLeThumb(ipage, nbLignes, nbColonnes)
            FinFichier(ipage)
        Next

        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Writes the folder index, two folders per table row, each linking to anchor signet&lt;i&gt;
    ''' on whichever page shows that folder. Walking ListTemp in order, a match with
    ''' RepFinPages(position) means the previous folder closed page position. Its index goes to
    ''' IndexRep and later links point to the next page's file, or to the current page when that is
    ''' the page being written.
    ''' </summary>
    Public Sub faireSommaire(ByVal page As Integer)
        Dim textefichier As String
        Dim i As Integer
        Dim position As Integer
        Dim nomPage As String
        position = 0
        ' Folders before the first boundary belong to page 0, so their links stay on the page
        ' itself when there is a single page or when page 0 is being written.
        If NbPages = 1 Or page = 0 Then
            nomPage = ""
        Else
            nomPage = atelier.NomPage.Text & "_" & position & ".htm"
        End If

        atelier.ListScript.Items.Add("<br>Index des répertoires.<br>")
        atelier.ListScript.Items.Add("<table cellpadding=""2"">")
        atelier.operation.Text = langue.Message39
        Application.DoEvents()
        atelier.ProgressBar.Maximum = atelier.ListTemp.Items.Count - 1
        atelier.ProgressBar.Minimum = 0
        For i = 0 To atelier.ListTemp.Items.Count - 1
            atelier.ProgressBar.Value = i
            '    ajout de liens vers les anchors
            atelier.ListScript.Items.Add("    <tr>")
            atelier.ListScript.Items.Add("      <td>")

            textefichier = atelier.ListTemp.Items.Item(i)
            ' Example: if RepFinPages(0) is the folder at ListTemp index 4, then reaching i = 4
            ' sets IndexRep(0) = 3, and folders from 4 onward link to page 1.
            If textefichier & "\" = RepFinPages(position) Then
                IndexRep(position) = i - 1
                position = position + 1
                If position = page Then
                    nomPage = ""
                Else
                    nomPage = atelier.NomPage.Text & "_" & position & ".htm"
                End If
            End If


            ' Drops the project path prefix so the index shows paths relative to the project
            ' folder.
            textefichier = Right(textefichier, Len(atelier.ListTemp.Items(i)) - Len(atelier.CheminProjet.Text))
            atelier.ListScript.Items.Add("      <small><a href=""" & nomPage & "#signet" & i & """>" & textefichier & "</a></small><br>")
            atelier.ListScript.Items.Add("      </td>")
            ' The loop variable is advanced by hand to fill a second cell, and the For step then
            ' moves past it. The boundary check is repeated for this cell so that a boundary on
            ' the second folder of a row is still caught.
            i = i + 1
            If i <= atelier.ListTemp.Items.Count - 1 Then
                atelier.ListScript.Items.Add("      <td>")
                textefichier = atelier.ListTemp.Items.Item(i)
                If textefichier & "\" = RepFinPages(position) Then
                    IndexRep(position) = i - 1
                    position = position + 1
                    If position = page Then
                        nomPage = ""
                    Else
                        nomPage = atelier.NomPage.Text & "_" & position & ".htm"
                    End If
                End If

                textefichier = Right(textefichier, Len(atelier.ListTemp.Items(i)) - Len(atelier.CheminProjet.Text))
                atelier.ListScript.Items.Add("      <small><a href=""" & nomPage & "#signet" & i & """>" & textefichier & "</a></small><br>")
                atelier.ListScript.Items.Add("      </td>")
            End If
            atelier.ListScript.Items.Add("    </tr>")

        Next

        atelier.ListScript.Items.Add("</table>")
        atelier.ListScript.Items.Add("<br><small>" & langue.Message40 & "</small>")
        atelier.ListScript.Items.Add("<small>" & langue.Message41 & "</small><br>")
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Writes, for each folder of the page, a heading carrying the signet anchor that the index
    ''' links to, followed by a table of its thumbnails in colonnes columns. Folder and file ranges
    ''' come from IndexRep and IndexPages: a later page starts just after the previous page's last
    ''' folder and file, and the last page runs to the final folder. Files are taken from
    ''' ListFichiers in order, which follows ListTemp order because analyseMiniatures adds them
    ''' folder by folder.
    ''' </summary>
    Public Sub FaireLeThumb(ByVal page As Integer, ByVal lignes As Short, ByVal colonnes As Short)
        Dim nomFichier As String
        Dim ColonneActuelle As Integer
        Dim nomRépertoire As String
        Dim textefichier As String
        Dim index As Integer
        Dim iDebutRep As Integer
        Dim iFinRep As Integer
        Dim iDebutFichier As Integer

        If NbPages = 1 Then
            iDebutRep = 0
            iFinRep = atelier.ListTemp.Items.Count - 1
            iDebutFichier = 0
        Else
            If page = 0 Then
                ' on est sur la première page
                iDebutRep = 0
                iFinRep = IndexRep(page)
                iDebutFichier = 0
            Else
                If page = NbPages - 1 Then
                    'on est sur la dernière page
                    iDebutRep = IndexRep(page - 1) + 1
                    iFinRep = atelier.ListTemp.Items.Count - 1
                    iDebutFichier = IndexPages(page - 1) + 1
                Else
                    iDebutRep = IndexRep(page - 1) + 1
                    iFinRep = IndexRep(page)
                    iDebutFichier = IndexPages(page - 1) + 1
                End If
            End If
        End If
        atelier.operation.Text = langue.Message21 & page
        Application.DoEvents()
        ColonneActuelle = 0
        atelier.ProgressBar.Maximum = atelier.ListTemp.Items.Count - 1
        atelier.ProgressBar.Minimum = 0
        ' Example: with IndexRep = {3, 7} and IndexPages = {36, 70} on three pages, page 1 covers
        ' folders 4 to 7 and starts at file 37.
        For index = iDebutRep To iFinRep
            atelier.ProgressBar.Value = index
            atelier.ListScript.Items.Add("<table width=""100%"">")
            atelier.ListScript.Items.Add("  <tr>")
            atelier.ListScript.Items.Add("    <td valign=""top"" align=""left"">")
            textefichier = Right(atelier.ListTemp.Items(index), Len(atelier.ListTemp.Items(index)) - Len(atelier.CheminProjet.Text))
            atelier.ListScript.Items.Add("<br><big><b><p id=""signet" & index & """>" & textefichier & "</p></b></big>")
            atelier.ListScript.Items.Add("    </td>")


            ' The trailing backslash is dropped so the directory can be compared with ListTemp
            ' entries, which are stored without one. Past the last file, none is left to compare.
            nomRépertoire = ""
            If iDebutFichier < atelier.ListFichiers.Items.Count Then
                nomRépertoire = Rechercher_chemin(atelier.ListFichiers.Items(iDebutFichier))
                nomRépertoire = Left(nomRépertoire, Len(nomRépertoire) - 1)
            End If
            If nomRépertoire = atelier.ListTemp.Items.Item(index) Then
                atelier.ListScript.Items.Add("    <td valign=""top"" align=""right"">")
                atelier.ListScript.Items.Add("    </td>")
                atelier.ListScript.Items.Add("  </tr>")
                atelier.ListScript.Items.Add("</table>")
                atelier.ListScript.Items.Add("<table cellpadding=""" & preferences.cell_padding.Text & """ cellspacing=""" & preferences.cell_spacing.Text & """ border=""" & preferences.BorderSize.Text & """ width=""100%"">")
                ' Takes files while they belong to the current folder. iDebutFichier carries over,
                ' so the next folder starts where this one stopped.
                While nomRépertoire = atelier.ListTemp.Items.Item(index)
                    If ColonneActuelle = 0 Then atelier.ListScript.Items.Add("  <tr>")

                    nomFichier = Rechercher_fichier(atelier.ListFichiers.Items(iDebutFichier))
                    textefichier = Replace(Right(atelier.ListFichiers.Items(iDebutFichier), Len(atelier.ListFichiers.Items(iDebutFichier)) - Len(atelier.CheminProjet.Text)), "\", "/")
                    Dim chemin_miniature As String = ""
                    ' Thumbnail URL relative to the page, per organisation mode: 1 is a Miniatures
                    ' subfolder beside the photo, 2 is a single Miniatures folder, 3 is the link
                    ' from LienRepertoire, and 4 is the prefixed file in the photo's own folder.
                    ' Removing the file name from the slash-form path leaves its folder with a
                    ' trailing slash.
                    Select Case atelier.choixOrganisation
                        Case 1
                            chemin_miniature = Replace(textefichier, nomFichier, "") & "Miniatures/"
                        Case 2
                            chemin_miniature = "Miniatures/"
                        Case 3
                            chemin_miniature = preferences.LienRepertoire(atelier.CheminProjet.Text, atelier.userFolder.Text)
                        Case 4
                            chemin_miniature = Replace(textefichier, nomFichier, "") & atelier.prefix.Text
                    End Select

                    atelier.ListScript.Items.Add("    <td valign = """ + preferences.V_align.Text + """  Align = """ + preferences.H_align.Text + """>")
                    atelier.ListScript.Items.Add("      <a href=""" + textefichier + """ target=""_blank"">")
                    atelier.ListScript.Items.Add("      <img src=""" & chemin_miniature & nomFichier & """ alt=""agrandir"" vspace="""" hspace="""">" & "</a><br>")
                    If preferences.CheckNomFichier.Checked = True Then atelier.ListScript.Items.Add("      <small>" & nomFichier & "</small><br>")
                    ' When captions are wanted, the photo is shown in PictureBox1 while an input
                    ' box asks for a caption. The text entered replaces nomFichier, which the img
                    ' tag has already used.
                    If preferences.ChecktextePhoto.Checked = True Then
                        afficherMiniature(nomRépertoire & "\" & nomFichier, 212)
                        atelier.PictureBox1.Visible = True
                        nomFichier = InputBox(langue.Message35, langue.Message36)
                        atelier.PictureBox1.Visible = False
                        atelier.ListScript.Items.Add("      <small>" & nomFichier & "</small><br>")
                    End If
                    atelier.ListScript.Items.Add("    </td>")
                    iDebutFichier = iDebutFichier + 1
                    ' A row closes once colonnes cells are written; a partly filled row is closed
                    ' after the folder ends.
                    If ColonneActuelle = colonnes - 1 Then
                        atelier.ListScript.Items.Add("  </tr>")
                        ColonneActuelle = 0
                    Else
                        ColonneActuelle = ColonneActuelle + 1
                    End If
                    ' Recomputes the folder of the next file, without its trailing backslash, for
                    ' the loop test; past the last file the loop ends.
                    If iDebutFichier < atelier.ListFichiers.Items.Count Then
                        nomRépertoire = Rechercher_chemin(atelier.ListFichiers.Items(iDebutFichier))
                        nomRépertoire = Left(nomRépertoire, Len(nomRépertoire) - 1)
                    Else
                        Exit While
                    End If
                End While
                If ColonneActuelle <> 0 Then atelier.ListScript.Items.Add("  </tr>")
                atelier.ListScript.Items.Add("</table>")
            Else
                ' The first remaining file, if any, does not belong to this directory, so the
                ' directory gets a heading but no thumbnail table.
                atelier.ListErreurs.Items.Add(langue.Message31 & " " & atelier.ListTemp.Items(index))
                atelier.ListScript.Items.Add("    <td valign=""top"" align=""left"">")
                atelier.ListScript.Items.Add("<br>" & langue.Message31)
                atelier.ListScript.Items.Add("    </td>")
                atelier.ListScript.Items.Add("  </tr>")
                atelier.ListScript.Items.Add("</table>")
            End If
            ' Each folder's table starts on a fresh row.
            ColonneActuelle = 0
            ' Link back to the Debut anchor that DebutFichier writes at the top of the page.
            atelier.ListScript.Items.Add("<small><A href=""#Debut"">" & langue.Message32 & "</A></small><br>")
        Next
        atelier.ListScript.SelectedIndex = atelier.ListScript.Items.Count - 1
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' For each folder in ListTemp, lists its files through File1 and opens each photo's thumbnail
    ''' as a Bitmap to read its width. Photos whose thumbnail opens are added to ListFichiers as
    ''' folder\file, and their thumbnail byte sizes are summed. The sum, against the size limit in
    ''' preferences, gives the page count.
    ''' </summary>
    Public Sub analyseMiniatures()
        Dim cheminFichier As String
        Dim chemin_miniature As String
        Dim FichierLarge As Bitmap
        chemin_miniature = ""
        LargeurMax = 0
        nbPhotos = 0
        Dim taille_cumulee As Long = 0
        Dim nombre_fichiers As Long = 0
        Dim i As Integer
        Dim j As Integer
        atelier.ProgressBar.Maximum = atelier.ListTemp.Items.Count - 1
        atelier.ProgressBar.Minimum = 0
        For i = 0 To atelier.ListTemp.Items.Count - 1
            If atelier.arretUrgent = True Then Exit Sub
            atelier.ProgressBar.Value = i
            atelier.File1.Path = atelier.ListTemp.Items.Item(i).ToString
            nbPhotos = nbPhotos + atelier.File1.Items.Count
            For j = 0 To atelier.File1.Items.Count - 1
                If atelier.arretUrgent = True Then Exit Sub
                ' RadioButton4 is the option that restaureOrganisation maps to mode 4. In that
                ' mode thumbnails sit beside the photos with the prefix, so prefixed files are
                ' thumbnails and are removed from the photo count.
                If atelier.RadioButton4.Checked = False Or (atelier.RadioButton4.Checked = True And Left(atelier.File1.Items(j), atelier.prefix.Text.Length) <> atelier.prefix.Text) Then

                    Select Case atelier.choixOrganisation
                        Case 1
                            ' Thumbnail location for each mode, built with backslashes and
                            ' matching the URLs that FaireLeThumb writes.
                            chemin_miniature = atelier.ListTemp.Items.Item(i).ToString & "\Miniatures\"
                        Case 2
                            chemin_miniature = atelier.CheminProjet.Text & "\Miniatures\"
                        Case 3
                            chemin_miniature = atelier.userFolder.Text & "\"
                        Case 4
                            chemin_miniature = atelier.ListTemp.Items.Item(i).ToString & "\" & atelier.prefix.Text
                    End Select

                    cheminFichier = chemin_miniature & atelier.File1.Items(j).ToString
                    ' With Resume Next a failed Bitmap load leaves its code in Err instead of
                    ' stopping the sub; only code 5 is handled as a missing or unreadable
                    ' thumbnail.
                    On Error Resume Next
                    ' Backslashes are swapped for the platform's separator so the path also
                    ' resolves where the separator differs.
                    FichierLarge = New Bitmap(Replace(cheminFichier, "\", IO.Path.DirectorySeparatorChar))
                    If Err.Number = 5 Then
                        ' The photo is left out of the pages, and its thumbnail out of the count.
                        atelier.ListErreurs.Items.Add(atelier.File1.Items(j).ToString)
                        On Error GoTo 0
                        Continue For
                    End If
                    If FichierLarge.Width > LargeurMax Then LargeurMax = FichierLarge.Width
                    atelier.ListFichiers.Items.Add(atelier.ListTemp.Items.Item(i).ToString & "\" & atelier.File1.Items(j).ToString)
                    nombre_fichiers = nombre_fichiers + 1
                    taille_cumulee = taille_cumulee + FileLen(cheminFichier)
                    ' Disposing releases the image file, which the Bitmap keeps open while it
                    ' exists.
                    FichierLarge.Dispose()

                    On Error GoTo 0
                    Application.DoEvents()
                Else
                    nbPhotos = nbPhotos - 1

                End If

            Next

            Application.DoEvents()
        Next

        ' In modes 2 and 3 every thumbnail sits in one folder, so the thumbnail count becomes that
        ' folder's file count. The error message is set before each folder change so the handler
        ' names the folder that failed.
        If atelier.arretUrgent = True Then Exit Sub
        On Error GoTo erreurAnalyse
        Dim erreur_fichier_miniature As String
        erreur_fichier_miniature = langue.Message30 & atelier.CheminProjet.Text & "\Miniatures\"
        If atelier.choixOrganisation = 2 Then
            atelier.File1.Path = atelier.CheminProjet.Text & "\Miniatures\"
            nombre_fichiers = atelier.File1.Items.Count

        End If
        erreur_fichier_miniature = langue.Message30 & atelier.userFolder.Text
        If atelier.choixOrganisation = 3 Then
            atelier.File1.Path = atelier.userFolder.Text
            nombre_fichiers = atelier.File1.Items.Count
        End If

        atelier.photoCount.Text = nbPhotos
        atelier.fileCount.Text = nombre_fichiers
        ' A mismatch between photos and thumbnails is logged but does not stop the run.
        If nbPhotos <> nombre_fichiers Then
            atelier.ListErreurs.Items.Add(langue.Message17)
        End If

        ' The limit is in millions of bytes. Pages equal total size over limit, rounded: 7,400,000
        ' bytes with a limit of 2 gives 3.7, so 4 pages. The cap of 20 keeps page indexes inside
        ' the module's 21-slot arrays.
        If taille_cumulee > CInt(preferences.poidsMax.Text) * 1000000 Then
            NbPages = taille_cumulee / (CInt(preferences.poidsMax.Text) * 1000000)
            If NbPages > 20 Then NbPages = 20
            TexteAnnonce = TexteAnnonce & langue.Message18 & Format(taille_cumulee / 1000, "0,000") & langue.Message19 & NbPages & langue.Message20 & vbLf & vbCr
        Else
            NbPages = 1
        End If
        Exit Sub
' A folder that cannot be listed stops the whole run through arretUrgent.
erreurAnalyse:
        MsgBox(erreur_fichier_miniature)
        atelier.arretUrgent = True
    End Sub
    ''' <summary>
    ''' Walks the tree under CheminProjet depth first with the Dir2 list control, without recursion.
    ''' positions(d) remembers, at depth d, where the walk stands in that folder's subfolder list,
    ''' with the child visited being entry DirListIndex + 1. After a folder with no subfolders the
    ''' walk climbs to the parent (DirList(-2)) and continues with the next sibling.
    ''' </summary>
    Public Sub chercheTousLesRépertoires()
        ' Depth is limited to 200 levels; deeper trees stop the walk with a message.
        Dim positions(200) As Short
        Dim dernierIndex As Short
        Dim chemin_depart As String
        Dim finParcours As Boolean = False
        On Error GoTo erreurScan
        atelier.ListTemp.Items.Clear()
        nbPhotos = 0
        atelier.Dir2.Path = atelier.CheminProjet.Text
        atelier.Dir2.Refresh()
        dernierIndex = 0
        chemin_depart = atelier.Dir2.Path

        atelier.arretUrgent = False
        While atelier.arretUrgent = False
            atelier.File1.Path = atelier.Dir2.Path
            ' Records folders that hold files, except the start folder, any folder ending in
            ' \Miniatures and the user thumbnail folder, so thumbnails are never taken as photos.
            If atelier.File1.Items.Count > 0 And atelier.Dir2.Path <> chemin_depart And Right(atelier.Dir2.Path, 11) <> "\Miniatures" And atelier.Dir2.Path & "\" <> atelier.userFolder.Text Then
                atelier.ListTemp.Items.Add(atelier.Dir2.Path)
                nbPhotos = nbPhotos + atelier.File1.Items.Count
            End If
            ' No subfolders here: climb, and keep climbing while the remembered child was the last
            ' one in its parent's list, which is what the DirListCount - 2 test checks.
            If atelier.Dir2.DirListCount <= 0 Then
                If dernierIndex <> 0 Then
                    atelier.Dir2.Path = atelier.Dir2.DirList(-2)
                    atelier.Dir2.DirListIndex = positions(dernierIndex)
                    ' Reaching the project folder while climbing means every branch has been
                    ' visited, so the walk ends normally.
                    While atelier.Dir2.DirListIndex >= atelier.Dir2.DirListCount - 2 And atelier.arretUrgent = False
                        If atelier.Dir2.Path & "\" = atelier.CheminProjet.Text Or atelier.Dir2.Path = atelier.CheminProjet.Text Then
                            atelier.arretUrgent = True : finParcours = True
                        Else
                            dernierIndex = dernierIndex - 1
                            atelier.Dir2.Path = atelier.Dir2.DirList(-2)
                            atelier.Dir2.DirListIndex = positions(dernierIndex)
                        End If
                        Application.DoEvents()
                    End While
                    ' Steps to the next sibling and remembers it at this depth before entering it.
                    atelier.Dir2.DirListIndex = atelier.Dir2.DirListIndex + 1
                    positions(dernierIndex) = atelier.Dir2.DirListIndex
                    atelier.Dir2.Path = atelier.Dir2.DirList(atelier.Dir2.DirListIndex + 1)
                Else
                    ' The start folder itself has no subfolders, so the walk is done.
                    atelier.arretUrgent = True : finParcours = True
                End If
            Else
                If dernierIndex < 200 Then
                    dernierIndex = dernierIndex + 1
                    positions(dernierIndex) = atelier.Dir2.DirListIndex
                    atelier.Dir2.Path = atelier.Dir2.DirList(atelier.Dir2.DirListIndex + 1)
                Else
                    MsgBox(langue.Message02)
                    atelier.arretUrgent = True : finParcours = True
                End If
            End If
            Application.DoEvents()
        End While
        GoTo finScan
' Any error in the walk reports the folder in use; finParcours stays False, so the run stops.
erreurScan:
        MsgBox(langue.Message03 & atelier.Dir2.Path)
finScan:
        ' arretUrgent doubles as the walk's exit flag. It is cleared here only when the walk ended
        ' by itself, so that the check in CreerArchive stops the run after a stop or an error.
        atelier.arretUrgent = Not finParcours
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Writes the page head, a body tag using the colour preferences, the Debut anchor, and a top
    ''' bar with an optional title, an optional Index link and previous and next links. Page links
    ''' use the name pattern NomPage_&lt;n&gt;.htm, the same one EnregistreFichier saves under.
    ''' </summary>
    Public Sub DebutFichier(ByVal page As Integer)
        ' Début du Fichier'
        Dim page_a_venir As Boolean = False
        Dim NomFichierPrecedent As String

        atelier.ListScript.Items.Add("<!DOCTYPE html PUBLIC ""-//W3C//DTD HTML 4.01 Transitional//EN"">")
        atelier.ListScript.Items.Add("<html>")
        atelier.ListScript.Items.Add("<head>")
        atelier.ListScript.Items.Add("  <title>" & atelier.NomPage.Text & "</title>")
        atelier.ListScript.Items.Add("<style type=""text/css"">")
        atelier.ListScript.Items.Add("img {border: 0;}")
        atelier.ListScript.Items.Add("#tableau {vertical-align = top;}")
        atelier.ListScript.Items.Add("</style>")

        atelier.ListScript.Items.Add("</head>")
        atelier.ListScript.Items.Add("<body text=""" & preferences.CouleurTexte & """ bgcolor=""" & preferences.CouleurBackground & """ link=""" & preferences.CouleurLien & """ vlink=""" & preferences.CouleurLienVisité & """ alink = """ & preferences.CouleurLien & """>")
        atelier.ListScript.Items.Add("<a name=""Debut""></a>")
        atelier.ListScript.Items.Add("<table width=""100%"">")
        atelier.ListScript.Items.Add("  <tr>")
        atelier.ListScript.Items.Add("    <td valign=""top"" align=""left"">")
        If preferences.CheckTitre.CheckState = CheckState.Checked Then
            atelier.operation.Text = "Titre ajouté"
            atelier.ListScript.Items.Add("        <big><big><b>" & preferences.TextTitre.Text & "</b></big></big>")
        End If
        atelier.ListScript.Items.Add("    </td>")
        atelier.ListScript.Items.Add("    <td valign=""top"" align=""right"">")
        If preferences.CheckIndex.CheckState = CheckState.Checked Then
            atelier.operation.Text = "Lien index ajouté"
            atelier.ListScript.Items.Add("        | <a href=""" & preferences.LienIndex.Text & """>Index</a>&nbsp;")
        End If
        ' A previous link exists only after page 0, and a next link only before the last page; the
        ' closing bar is added only when one of them was written.
        If NbPages > 1 And page > 0 Then
            NomFichierPrecedent = atelier.NomPage.Text & "_" & page - 1 & ".htm"
            atelier.operation.Text = "Lien retour ajouté"
            atelier.ListScript.Items.Add("        | <a href=""" & NomFichierPrecedent & """>" & langue.Message43 & "</a>&nbsp;")
            page_a_venir = True
        End If
        If NbPages > 1 And page < NbPages - 1 Then
            atelier.operation.Text = "Lien suite ajouté"
            NomFichierPrecedent = atelier.NomPage.Text & "_" & page + 1 & ".htm"
            atelier.ListScript.Items.Add("        | <a href=""" & NomFichierPrecedent & """>" & langue.Message42 & "</a>&nbsp;")

            page_a_venir = True

        End If
        If page_a_venir Then atelier.ListScript.Items.Add("|")
        atelier.ListScript.Items.Add("    </td>")
        atelier.ListScript.Items.Add("  </tr>")
        atelier.ListScript.Items.Add("</table>")
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Writes the bottom link bar with the same rules as the top bar, closes the document, then
    ''' saves the page, so it must be the last call for each page.
    ''' </summary>
    Public Sub FinFichier(ByVal page As Integer)
        Dim page_a_venir As Boolean
        atelier.ListScript.Items.Add("<table width=""100%"">")
        atelier.ListScript.Items.Add("  <tr>")
        atelier.ListScript.Items.Add("    <td valign=""top"" align=""right"">")

        Dim NomFichierPrecedent As String
        If preferences.CheckIndex.CheckState = CheckState.Checked Then
            atelier.ListScript.Items.Add("        | <a href=""" & preferences.LienIndex.Text & """>Index</a>&nbsp;")
        End If
        If NbPages > 1 And page > 0 Then
            NomFichierPrecedent = atelier.NomPage.Text & "_" & page - 1 & ".htm"
            atelier.ListScript.Items.Add("        | <a href=""" & NomFichierPrecedent & """>" & langue.Message43 & "</a>&nbsp;")
            page_a_venir = True
        End If

        If NbPages > 1 And page < NbPages - 1 Then
            NomFichierPrecedent = atelier.NomPage.Text & "_" & page + 1 & ".htm"
            atelier.ListScript.Items.Add("        | <a href=""" & NomFichierPrecedent & """>" & langue.Message42 & "</a>&nbsp;")
            page_a_venir = True

        End If
        If page_a_venir Then atelier.ListScript.Items.Add("        |")
        atelier.ListScript.Items.Add("    </td>")
        atelier.ListScript.Items.Add("  </tr>")
        atelier.ListScript.Items.Add("</table>")
        atelier.ListScript.Items.Add("</body>")
        atelier.ListScript.Items.Add("</html>")
        atelier.operation.Text = langue.Message29 & page
        EnregistreFichier(page)
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Writes every ListScript line to CheminProjet &amp; NomPage_&lt;page&gt;.htm. The name is
    ''' appended directly, so CheminProjet must end with a separator.
    ''' </summary>
    Public Sub EnregistreFichier(ByVal page As Integer)
        Dim cheminFichier As String
        cheminFichier = atelier.CheminProjet.Text & atelier.NomPage.Text & "_" & page & ".htm"
        On Error GoTo erreurEcriture
        ' Uses fixed file number 1, so no other file may be open on that number during the write.
        FileOpen(1, cheminFichier, OpenMode.Output, OpenAccess.Write)

        Dim index As Long

        For index = 0 To atelier.ListScript.Items.Count - 1
            PrintLine(1, atelier.ListScript.Items(index))

        Next

        FileClose(1)
        Exit Sub
erreurEcriture:
        FileClose(1)
        MsgBox(langue.Message30 & cheminFichier)
    End Sub
    ''' <summary>
    ''' Selects the radio button that matches the stored organisation mode; any value outside 1 to 4
    ''' selects the first button.
    ''' </summary>
    Public Sub restaureOrganisation()
        Select Case atelier.choixOrganisation
            Case 1
                atelier.RadioButton1.Checked = True
            Case 2
                atelier.RadioButton2.Checked = True
            Case 3
                atelier.RadioButton3.Checked = True
            Case 4
                atelier.RadioButton4.Checked = True
            Case Else

                atelier.RadioButton1.Checked = True
        End Select
    End Sub
    ''' <summary>
    ''' Enables the page commands and gives the name and path fields one background colour.
    ''' </summary>
    Public Sub valideCommandes()
        atelier.getPreferences.Enabled = True
        atelier.makePage.Enabled = True
        atelier.changerNom.Enabled = True
        atelier.GroupBox3.Enabled = True
        atelier.NomPage.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(&HCC, &HFF, &HCC))
        atelier.CheminProjet.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(&HCC, &HFF, &HCC))
    End Sub

    'rechercher_nom_du_chemin
    Public Function Rechercher_chemin(ByVal TexteChemin As String) As String
        Dim DernierCaract As String = ""
        Rechercher_chemin = ""
        Do Until DernierCaract = "\" Or TexteChemin = ""
            DernierCaract = Right(TexteChemin, 1)
            TexteChemin = Left(TexteChemin, Len(TexteChemin) - 1)
            Rechercher_chemin = TexteChemin
            If Not Len(Rechercher_chemin) = 0 Then
                Rechercher_chemin = Rechercher_chemin & "\"
            End If
        Loop
    End Function
    'Rechercher_fichier

    Public Function Rechercher_fichier(ByVal TexteFichier As String) As String
        Dim DernierCaract As String = ""

        Rechercher_fichier = ""
        Do Until DernierCaract = "\" Or TexteFichier = ""
            DernierCaract = Right(TexteFichier, 1)
            TexteFichier = Left(TexteFichier, Len(TexteFichier) - 1)
            Rechercher_fichier = DernierCaract & Rechercher_fichier
            If Left(Rechercher_fichier, 1) = "\" Then Rechercher_fichier = Right(Rechercher_fichier, Len(Rechercher_fichier) - 1)
        Loop
    End Function
    ''' <summary>
    ''' Saves the error list to errorLog.txt in the project folder on file number 1. WriteLine puts
    ''' each line in double quotes.
    ''' </summary>
    Public Sub enregistreErreurs()
        Dim cheminErreurs As String = atelier.CheminProjet.Text & "errorLog.txt"
        FileOpen(1, cheminErreurs, OpenMode.Output, OpenAccess.Write)
        Dim index As Integer
        For index = 0 To atelier.ListErreurs.Items.Count - 1
            WriteLine(1, atelier.ListErreurs.Items.Item(index).ToString)
        Next
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Loads the image into PictureBox1. When either side is 234 pixels or more, it resizes the box
    ''' so the longer side is 234 and the ratio is kept: 800×600 becomes 234×176, because 175.5 is
    ''' rounded. Smaller images leave the box size unchanged.
    ''' </summary>
    Public Sub afficherMiniature(ByVal fichier As String, ByVal tailleMax As Integer)
        atelier.PictureBox1.Image = Image.FromFile(Replace(fichier, "\", IO.Path.DirectorySeparatorChar))
        Dim larg As Integer
        Dim haut As Integer
        larg = atelier.PictureBox1.Image.Width
        haut = atelier.PictureBox1.Image.Height
        If larg >= 234 Or haut >= 234 Then
            If larg > haut Then
                atelier.PictureBox1.Width = 234
                atelier.PictureBox1.Height = 234 * (haut / larg)
            Else
                atelier.PictureBox1.Width = 234 * (larg / haut)
                atelier.PictureBox1.Height = 234
            End If
        End If

    End Sub
End Module
