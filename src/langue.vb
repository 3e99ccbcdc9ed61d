' Switches the program's interface between French and US English. Each sub rewrites the captions
' of controls on atelier and preferences and fills the shared Message strings that this module
' declares. Both subs set the same controls and the same Message fields, so whichever sub ran last
' decides the language everywhere. Until one of them has run, every Message field holds Nothing.
' The fields are Public members of a Module, so any code in the project can read them without
' naming the module.
Imports System, System.IO, System.Windows.Forms, System.Drawing, System.Drawing.Drawing2D, System.Drawing.Imaging
Imports Microsoft.Win32, System.Xml
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Collections.Generic

Module langue
    ''' <summary>
    ''' The single As String at the end of each declaration list types every name in it as String.
    ''' No initializer is given, so each field stays Nothing until langue_FR or langue_US assigns
    ''' it. Both subs assign every field declared on these two lines, so switching language leaves
    ''' no field holding text from the other language.
    ''' </summary>
    Public Message01, Message02, Message03, Message07, Message10, Message11, Message12, Message13, Message14, Message15, Message16, Message17, Message18, Message19, Message20, Message21, Message22, Message23, Message24, Message25 As String
    Public Message26, Message27, Message28, Message29, Message30, Message31, Message32, Message33, Message34, Message35, Message36, Message37, Message38, Message39, Message40, Message41, Message42, Message43 As String
    ''' <summary>
    ''' Steps run top to bottom, and one of them depends on an earlier one: preferences.Label1
    ''' copies atelier.Label8, so Label8 must be set first. Any exception stops the sub part-way,
    ''' leaving some controls and messages in the old language or unset.
    ''' </summary>
    Public Sub langue_FR()
        atelier.GroupBox2.Text = "Commandes "
        atelier.GroupBox3.Text = "Localisation des miniatures :  "
        atelier.Label1.Text = "Miniatures trouvées: "
        atelier.Label4.Text = "Prefixe"
        atelier.Label5.Text = "Racine :"
        atelier.Label6.Text = "Fichiers :"
        atelier.Label8.Text = "Nom de la page :"
        atelier.Label9.Text = "Répertoires trouvés :"
        atelier.newProject.Text = "Nouveau projet"
        atelier.getPreferences.Text = "Préférences"
        atelier.makePage.Text = "Faire page"
        atelier.changerNom.Text = "Changer le nom"
        atelier.quitter.Text = "Quitter"
        atelier.displayErrors.Text = "Liste des erreurs"
        atelier.arretUrgence.Text = "Arrêt d'urgence"
        atelier.RadioButton1.Text = "Répertoire individuel"
        atelier.RadioButton2.Text = "Répertoire global"
        atelier.RadioButton3.Text = "Répertoire utilisateur"
        atelier.RadioButton4.Text = "Répertoire des fichiers photo"

        ' Items.Item with a string looks the item up by its Name. If no item has that Name, the
        ' lookup returns Nothing and setting Text throws, which stops the sub before the
        ' preferences captions and all Message fields are set. Renaming these menu items therefore
        ' breaks the language switch.
        atelier.ContextMenuListeErreurs.Items.Item("Masquer").Text = "Masquer la liste"
        atelier.ContextMenuListeErreurs.Items.Item("Reporter").Text = "Reporter la liste dans un fichier"

        ' Copies the French "Nom de la page :" that was just written to atelier.Label8, so both
        ' forms show the same caption. Moving this above that assignment would copy the previous
        ' language's text instead.
        preferences.Label1.Text = atelier.Label8.Text
        preferences.Label2.Text = "Fichier : "
        preferences.Label4.Text = "Texte"
        preferences.Label6.Text = "Lien"
        preferences.Label5.Text = "Lien visité"
        preferences.Label10.Text = "Largeur page : "
        preferences.Label14.Text = "Epaisseur bordure :"
        preferences.Label15.Text = "Distance aux bords :"
        preferences.cellspacing.Text = "Distance entre cellules :"
        preferences.Label18.Text = "Centrage horizontal :"
        preferences.Label20.Text = "Centrage vertical :"
        preferences.Label22.Text = "Poids max des miniatures par page  : "
        preferences.setBleu.Text = "Set bleu"
        preferences.setGris.Text = "Set gris"
        preferences.setOr.Text = "Set Or"
        preferences.SetUser.Text = "Actuel"
        preferences.SetBronze.Text = "Set Bronze"
        preferences.Frame1.Text = "Définir l'aspect : "
        preferences.Frame2.Text = "Définir le titre et les liens "
        preferences.Frame3.Text = "Pour les photos "
        preferences.GroupBox1.Text = "Les couleurs "
        preferences.GroupBox2.Text = "Cellules "
        preferences.GroupBox3.Text = "Bordures "

        preferences.CheckTitre.Text = "Ajouter un titre"
        preferences.CheckIndex.Text = "Ajouter un lien à l'Index"
        preferences.CheckRetour.Text = "Ajouter un lien Retour"
        preferences.CheckSuite.Text = "Ajouter un lien Suite"
        preferences.ChecktextePhoto.Text = "Ajouter un texte à la photo"
        preferences.CheckNomFichier.Text = "Associer le nom de fichier à la photo"
        preferences.CheckRien.Text = "Ne rien associer"

        ' The Message fields hold text that is not tied to one control, such as status lines,
        ' prompts and page text. Several of them end or begin with a space or punctuation so that
        ' they can be joined with other text or numbers.
        Message01 = "Recherche des répertoires."
        Message02 = "Trop de répertoires à parcourir!"
        Message03 = "Impossible d'atteindre : "
        Message07 = "Fonction arrêtée."
        Message10 = "Sélection non réalisée ! Commande annulée."
        Message11 = "Nom du fichier : il faut définir un préfixe !"
        Message12 = "Définir un préfixe"
        Message13 = "Indiquer le nom de la page"
        Message14 = "Nouveau projet"
        Message15 = "nouvellePage"
        Message16 = "Examen des miniatures"
        Message17 = "Nombres de photos et de miniatures différents !"
        ' These three strings are fragments. Message18 ends with an open parenthesis and Message19
        ' starts by closing it, so a weight placed between them and a page count placed before
        ' Message20 read as one sentence. For example, 1200 and 3 give "Cette archive est très
        ' lourde (1200ko de miniatures), je vais couper en 3 pages !".
        Message18 = "Cette archive est très lourde ("
        Message19 = "ko de miniatures), je vais couper en "
        Message20 = " pages !"
        Message21 = "Construction page "
        Message22 = "Evaluation de la taille du tableau"
        ' Message23 and Message24 bracket a pixel width, just as Message25, Message26 and
        ' Message27 bracket a row count and a column count. For example, 4 and 5 give "Le tableau
        ' fera environ 4 lignes de 5 colonnes".
        Message23 = "La plus grande miniature est large de : "
        Message24 = " pixels"
        Message25 = "Le tableau fera environ "
        Message26 = " lignes de "
        Message27 = " colonnes"
        Message28 = "Fonction arrêtée par l'utilisateur"
        Message29 = "Enregistrement du fichier page "
        Message30 = "Problème d'accès : "
        Message31 = "Ce répertoire ne contient pas de photo."
        Message32 = "Revenir en haut de la page"
        Message33 = "N'utilisez pas cette fonction s'il y a beaucoup de photos !"
        Message34 = "Ce projet doit être un sous répertoire de l'index recherché"
        Message35 = "Entrer le texte"
        Message36 = "Texte associé"
        Message37 = "le répertoire doit être sur le même disque que la racine du projet !"
        Message38 = "Fait"
        Message39 = "Constitution du sommaire"
        Message40 = "Cliquer sur la photo pour agrandir."
        ' The &eacute; entity becomes é only where this text is written into HTML. In a Windows
        ' Forms control it would show literally.
        Message41 = "Puis Click droit + Enregistrer l'image sous ... si vous le d&eacute;sirez."
        Message42 = "Page suivante"
        Message43 = "Page précédente"

    End Sub

    ''' <summary>
    ''' Mirrors langue_FR line for line, with the same controls, the same menu items and the same
    ''' Message fields. Calling it after langue_FR therefore replaces every French caption and
    ''' message.
    ''' </summary>
    Public Sub langue_US()
        atelier.GroupBox2.Text = "Commands "
        atelier.GroupBox3.Text = "Thumbs localization: "
        atelier.Label1.Text = "Thumbs found:"
        atelier.Label4.Text = "Prefix"
        atelier.Label5.Text = "Root folder:"
        atelier.Label6.Text = "File found:"
        atelier.Label8.Text = "Page name:"
        atelier.Label9.Text = "Folder found:"
        atelier.newProject.Text = "New project"
        atelier.getPreferences.Text = "Preferences"
        atelier.makePage.Text = "Make page"
        atelier.changerNom.Text = "Change the name"
        atelier.quitter.Text = "Exit"
        atelier.displayErrors.Text = "Error list"
        atelier.arretUrgence.Text = "Emergency shutdown"
        atelier.RadioButton1.Text = "One folder per folder"
        atelier.RadioButton2.Text = "One folder for all"
        atelier.RadioButton3.Text = "Select a folder"
        atelier.RadioButton4.Text = "Thumbs into the photo folder"

        ' Same lookup by item Name as in langue_FR. A missing "Masquer" or "Reporter" item makes
        ' this line throw before the rest of the English text is applied.
        atelier.ContextMenuListeErreurs.Items.Item("Masquer").Text = "Hide the list"
        atelier.ContextMenuListeErreurs.Items.Item("Reporter").Text = "Report the list into a file"

        ' Relies on atelier.Label8 having just been set to "Page name:", the same ordering rule as
        ' in langue_FR.
        preferences.Label1.Text = atelier.Label8.Text
        preferences.Label2.Text = "File"
        preferences.Label4.Text = "Text"
        preferences.Label6.Text = "Link"
        preferences.Label5.Text = "Visited link"
        preferences.Label10.Text = "Page width: "
        preferences.Label14.Text = "Border size:"
        preferences.Label15.Text = "Cell padding:"
        preferences.cellspacing.Text = "Cell sapcing:"
        preferences.Label18.Text = "Horizontal alignment:"
        preferences.Label20.Text = "Vertical alignment:"
        preferences.Label22.Text = "Max thumbs weight per page: "
        preferences.setBleu.Text = "Blue set"
        preferences.setGris.Text = "Grey set"
        preferences.setOr.Text = "Gold set"
        preferences.SetUser.Text = "Current"
        preferences.SetBronze.Text = "Bronze set"
        preferences.Frame1.Text = "Page aspect "
        preferences.Frame2.Text = "Title and links "
        preferences.Frame3.Text = "Photo associated text "
        preferences.GroupBox1.Text = "Colors "
        preferences.GroupBox2.Text = "Cells "
        preferences.GroupBox3.Text = "Borders "

        preferences.CheckTitre.Text = "Add a title"
        preferences.CheckIndex.Text = "Add a link to index"
        preferences.CheckRetour.Text = "Add a link to previous"
        preferences.CheckSuite.Text = "Add a link to next"
        preferences.ChecktextePhoto.Text = "Attach a texte"
        preferences.CheckNomFichier.Text = "Attach the photo filename"
        preferences.CheckRien.Text = "Attach nothing"

        ' The English strings keep the same leading and trailing spaces as the French ones where
        ' text is joined to them, so code that concatenates these fields gives well-formed lines
        ' in either language.
        Message01 = "Browsing folders."
        Message02 = "Too much folders!"
        Message03 = "Unable to reach: "
        Message07 = "Function aborted."
        Message10 = "No selection ! Command cancelled."
        Message11 = "Filename treatment: you must define à prefix !"
        Message12 = "Define prefix"
        Message13 = "Enter the page name"
        Message14 = "New project"
        Message15 = "newPage"
        Message16 = "Analysing thumbs"
        Message17 = "Photo count and thumb count are different!"
        ' The split-warning fragments are worded differently from the French ones, but they keep
        ' the same slot layout. A weight of 1200 and a count of 3 produce "Thumb page will be
        ' heavy (1200ko of files), 3 pages split!".
        Message18 = "Thumb page will be heavy ("
        Message19 = "ko of files), "
        Message20 = " pages split!"
        Message21 = "Building page "
        Message22 = "Table size forecast"
        Message23 = "The maximum thumb size is: "
        Message24 = " pixels"
        Message25 = "Table will be sized "
        Message26 = " lines of "
        Message27 = " columns"
        Message28 = "Aborted by user"
        Message29 = "Page saved: "
        Message30 = "Access error: "
        Message31 = "Folder without photo file."
        Message32 = "Top of page."
        Message33 = "Don't use this function if you have a lot of images!"
        Message34 = "The project must be a sub folder of the index folder."
        Message35 = "Enter the text"
        Message36 = "Associated text"
        Message37 = "Folder must be on the same drive than project root!"
        Message38 = "Done"
        Message39 = "Building table of content"
        Message40 = "Click the thumb for displaying full sized image."
        ' Unlike the French Message41, this text contains no HTML entity, so it reads the same
        ' whether it appears in a control or in generated HTML.
        Message41 = "Then right click + save as ... if you want."
        Message42 = "Next page"
        Message43 = "Previous page"

    End Sub
End Module
