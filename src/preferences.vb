''' <summary>
''' Holds a page-colour preferences dialog. Four preset buttons and four swatch buttons fill the hex
''' strings CouleurBackground, CouleurTexte, CouleurLien and CouleurLienVisité, while the swatches'
''' BackColor and the SetUser sample show the same colours. A preset also stores its name in
''' colorSet, but picking one colour through ColorDialog1 leaves colorSet as it was. hexString turns
''' each channel from the dialog into two hex digits to build "#RRGGBB". browseLien uses the atelier
''' form's file dialog and project path, and LienPage and LienRepertoire build relative links with
''' "../" and "/".
''' </summary>
Public Class preferences

    ''' <summary>
    ''' Name of the last preset applied ("Gris", "Blanc", "Or" or "Bronze"). Custom swatch picks do
    ''' not reset it.
    ''' </summary>
    Public colorSet As String
    ''' <summary>
    ''' Each holds "#rrggbb". Presets write fixed strings, lower case for most of them, while dialog
    ''' picks come out upper case from Hex.
    ''' </summary>
    Public CouleurBackground, CouleurTexte, CouleurLien, CouleurLienVisité As String


    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Hiding rather than closing keeps the form and its fields alive. OK and Cancel both do
        ' only this.
        Me.Hide()
    End Sub

    Private Sub CancelButton_Renamed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Hide()
    End Sub

    Private Sub _ChercheLien_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ChercheLien_0.Click
        MsgBox(Message34)
        ' Receives an empty string when the file dialog is cancelled.
        LienIndex.Text = browseLien()
    End Sub

    Private Sub _ChercheLien_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ChercheLien_1.Click

    End Sub

    Private Sub _ChercheLien_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ChercheLien_2.Click

    End Sub
    Private Sub ChecktextePhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChecktextePhoto.Click
        MsgBox(Message33)
    End Sub

    Private Sub setGris_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setGris.Click
        ' Each preset sets a swatch and its hex string separately; the string is typed by hand
        ' from the same RGB values, so both must be edited together.
        Background.BackColor = ColorTranslator.FromOle(RGB(67, 67, 67))
        CouleurBackground = "#434343"

        Texte.BackColor = ColorTranslator.FromOle(RGB(221, 221, 221))
        CouleurTexte = "#DDDDDD"

        Lien.BackColor = ColorTranslator.FromOle(RGB(221, 221, 221))
        CouleurLien = "#DDDDDD"

        LienVisité.BackColor = ColorTranslator.FromOle(RGB(153, 153, 153))
        CouleurLienVisité = "#999999"

        colorSet = "Gris"
        ' The sample shows only background and text colours; link colours have no preview.
        SetUser.BackColor = Background.BackColor
        SetUser.ForeColor = Texte.BackColor

    End Sub

    Private Sub setBleu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setBleu.Click
        Background.BackColor = ColorTranslator.FromOle(RGB(255, 255, 255))
        CouleurBackground = "#ffffff"

        Texte.BackColor = ColorTranslator.FromOle(RGB(16, 16, 187))
        CouleurTexte = "#1010bb"

        Lien.BackColor = ColorTranslator.FromOle(RGB(16, 16, 187))
        CouleurLien = "#1010bb"

        LienVisité.BackColor = ColorTranslator.FromOle(RGB(96, 96, 221))
        CouleurLienVisité = "#6060dd"

        colorSet = "Blanc"
        SetUser.BackColor = Background.BackColor
        SetUser.ForeColor = Texte.BackColor

    End Sub

    Private Sub setOr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setOr.Click
        Background.BackColor = ColorTranslator.FromOle(RGB(243, 199, 110))
        CouleurBackground = "#f3c76e"

        Texte.BackColor = ColorTranslator.FromOle(RGB(115, 89, 28))
        CouleurTexte = "#73591c"

        Lien.BackColor = ColorTranslator.FromOle(RGB(115, 89, 28))
        CouleurLien = "#73591c"

        LienVisité.BackColor = ColorTranslator.FromOle(RGB(187, 143, 54))
        CouleurLienVisité = "#bb8f36"
        colorSet = "Or"

        SetUser.BackColor = Background.BackColor
        SetUser.ForeColor = Texte.BackColor

    End Sub

    Private Sub SetBronze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBronze.Click
        Background.BackColor = ColorTranslator.FromOle(RGB(90, 105, 90))
        CouleurBackground = "#5a695a"

        Texte.BackColor = ColorTranslator.FromOle(RGB(200, 225, 200))
        CouleurTexte = "#c8e1c8"

        Lien.BackColor = ColorTranslator.FromOle(RGB(200, 225, 200))
        CouleurLien = "#c8e1c8"

        LienVisité.BackColor = ColorTranslator.FromOle(RGB(170, 195, 170))
        CouleurLienVisité = "#aac3aa"
        colorSet = "Bronze"

        SetUser.BackColor = Background.BackColor
        SetUser.ForeColor = Texte.BackColor

    End Sub

    Private Sub Background_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Background.Click
        ' A cancelled dialog leaves both the swatch and its string untouched.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Background.BackColor = ColorDialog1.Color
        ' Color (10, 200, 255) gives "#" + "0A" + "C8" + "FF" = "#0AC8FF".
        CouleurBackground = "#" + hexString(ColorDialog1.Color.R) + hexString(ColorDialog1.Color.G) + hexString(ColorDialog1.Color.B)
        SetUser.BackColor = Background.BackColor
    End Sub

    Private Sub Texte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Texte.Click
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Texte.BackColor = ColorDialog1.Color
        CouleurTexte = "#" + hexString(ColorDialog1.Color.R) + hexString(ColorDialog1.Color.G) + hexString(ColorDialog1.Color.B)
        SetUser.ForeColor = Texte.BackColor
    End Sub

    Private Sub Lien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lien.Click
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Lien.BackColor = ColorDialog1.Color
        CouleurLien = "#" + hexString(ColorDialog1.Color.R) + hexString(ColorDialog1.Color.G) + hexString(ColorDialog1.Color.B)
    End Sub

    Private Sub LienVisité_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LienVisité.Click
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        LienVisité.BackColor = ColorDialog1.Color
        CouleurLienVisité = "#" + hexString(ColorDialog1.Color.R) + hexString(ColorDialog1.Color.G) + hexString(ColorDialog1.Color.B)
    End Sub

    Function hexString(ByVal valeur As Byte) As String
        Select Case valeur
            Case 0 : Return "00"
            ' Hex gives one digit below 16, so a zero is prefixed: 10 gives "0A". Case 0 returns
            ' "00" because Hex(0) is "0".
            Case 1 To 15 : Return "0" & Hex(valeur)
            Case Else : Return Hex(valeur)
        End Select

    End Function

    Private Function browseLien() As String
        atelier.OpenFileDialog1.InitialDirectory = atelier.CheminProjet.Text
        ' Clearing FileName also empties SafeFileName, which sends a cancelled dialog to the Else
        ' branch.
        If atelier.OpenFileDialog1.ShowDialog() <> DialogResult.OK Then atelier.OpenFileDialog1.FileName = ""
        If Not atelier.OpenFileDialog1.SafeFileName = "" Then
            Dim chemin As String
            ' Removes the file name and leaves the folder with its trailing backslash:
            ' "C:\site\img\a.png" becomes "C:\site\img\".
            chemin = Replace(Replace(atelier.OpenFileDialog1.FileName, "/", "\"), atelier.OpenFileDialog1.SafeFileName, "")
            ' The project path is passed as Page, so the equality test in LienPage holds and "?"
            ' is not returned here.
            chemin = LienPage(chemin, atelier.CheminProjet.Text)
            chemin = chemin & atelier.OpenFileDialog1.SafeFileName
            Return chemin
        Else
            MsgBox(Message10)
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Counts the backslashes left in Page once chemin is removed from it, and returns one "../"
    ''' per backslash; a chemin inside Page gives the rest of chemin, with "/". Page must equal the
    ''' project path exactly, otherwise the result is "?".
    ''' </summary>
    Function LienPage(ByRef chemin As String, ByRef Page As String) As String
        'Donne le lien relatif à partir d'un chemin de page
        Dim resultat, s, caractere As String
        Dim i, niveau, longt As Integer
        resultat = ""
        If Page = atelier.CheminProjet.Text Then
            ' A folder under the project returns its remainder: with Page "C:\site" and chemin
            ' "C:\site\img\", the result is "/img/".
            If Microsoft.VisualBasic.Left(chemin, Len(Page)) = Page Then Return Mid(chemin, Len(Page) + 1).Replace("\", "/")
            ' With Page "C:\site\a\b" and chemin "C:\site\", s is "a\b". It has one backslash, so
            ' the result is "../".
            s = Replace(Page, chemin, "")
            niveau = 0
            longt = s.Length
            For i = 0 To longt - 1
                caractere = Microsoft.VisualBasic.Left(s, 1)
                If caractere = "\" Then niveau = niveau + 1
                s = Microsoft.VisualBasic.Right(s, s.Length - 1)
            Next i

            For i = 0 To niveau - 1
                resultat = resultat & "../"
            Next i
        Else
            resultat = "?"
        End If

        Return resultat
    End Function

    Public Function LienRepertoire(ByVal cheminDuProjet As String, ByVal cheminDuRépertoire As String) As String
        Dim resultat As String = ""
        Dim i, niveau As Integer
        ' Only the first two characters, the drive letter and colon, are compared. A different
        ' drive gives "?".
        If Microsoft.VisualBasic.Left(cheminDuRépertoire, 2) = Microsoft.VisualBasic.Left(cheminDuProjet, 2) Then
            Dim cRDebut, cRBackslash As String
            Dim cPDebut, cPBackslash As String
            cRDebut = ""
            cPDebut = ""
            ' The upper bound is fixed at loop entry from the original lengths. Once the strings
            ' are shortened, Left past their end returns the whole string.
            For i = 1 To Math.Max(cheminDuProjet.Length, cheminDuRépertoire.Length)
                cRDebut = Microsoft.VisualBasic.Left(cheminDuRépertoire, i)
                cRBackslash = Microsoft.VisualBasic.Right(cRDebut, 1)
                cPDebut = Microsoft.VisualBasic.Left(cheminDuProjet, i)
                cPBackslash = Microsoft.VisualBasic.Right(cPDebut, 1)
                If cRBackslash = "\" Or cPBackslash = "\" Then
                    If cRDebut = cPDebut Then ' Les 2 chemins sont identiques jusqu'à ce niveau
                        ' Both prefixes are equal up to a backslash here, so that common part is
                        ' removed from each path.
                        cheminDuRépertoire = Microsoft.VisualBasic.Right(cheminDuRépertoire, cheminDuRépertoire.Length - cRDebut.Length) 'On supprime le début du chemin relatif, identique au chemin du projet
                        cheminDuProjet = Microsoft.VisualBasic.Right(cheminDuProjet, cheminDuProjet.Length - cPDebut.Length)
                        cRDebut = ""
                        cPDebut = ""
                        ' Next raises i to 2, so the scan restarts on the shortened strings.
                        i = 1
                    Else : Exit For
                    End If
                End If
            Next

            'Le chemin du projet est le referal pour calculer le chemin relatif
            Dim référal As String = "\" & cheminDuProjet
            ' The leading backslash makes the count one more than the number of backslashes in the
            ' remaining project path. The loop below therefore stops at niveau - 2.
            niveau = 0
            For i = 0 To référal.Length - 1
                cRBackslash = Microsoft.VisualBasic.Left(référal, 1)
                If cRBackslash = "\" Then niveau = niveau + 1
                référal = Microsoft.VisualBasic.Right(référal, référal.Length - 1)
            Next i

            ' Example: project "C:\web\site\" and directory "C:\web\img\" are stripped to "site\"
            ' and "img\". référal "\site\" gives niveau 2, hence one "../" and the result
            ' "../img/".
            For i = 0 To niveau - 2
                resultat = resultat & "../"
            Next i
            ' Backslashes become "/" for use in links.
            cheminDuRépertoire = Replace(cheminDuRépertoire, "\", "/")
            resultat = resultat & cheminDuRépertoire
        Else
            resultat = "?"
        End If
        Return resultat
    End Function

End Class
