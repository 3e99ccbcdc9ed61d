' Test helpers: each test runs on a thread of its own, where the program's default forms are new,
' answers the modal boxes that the program shows and writes a small tree of photos.
Imports System.Globalization
Imports System.Threading
Imports WindowsApplication1.My.MyProject

Module Ui
    Public Const Annuler As String = "<Annuler>"
    <ThreadStatic> Private minuterie As System.Windows.Forms.Timer

    ''' <summary>Runs corps on a new STA thread with the given culture, and throws again what it
    ''' throws.</summary>
    Sub Lancer(ByVal corps As Action, Optional ByVal culture As String = "en-US")
        Dim erreur As Exception = Nothing
        Dim fil As New Thread(Sub()
                                  Try
                                      corps()
                                  Catch ex As Exception
                                      erreur = ex
                                  Finally
                                      If minuterie IsNot Nothing Then minuterie.Dispose()
                                      For Each fenetre In Application.OpenForms.Cast(Of Form).Where(Function(f) Not f.InvokeRequired).ToList()
                                          fenetre.Dispose()
                                      Next
                                  End Try
                              End Sub)
        fil.SetApartmentState(ApartmentState.STA)
        fil.CurrentCulture = New CultureInfo(culture)
        fil.Start()
        fil.Join()
        If erreur IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erreur).Throw()
    End Sub

    ''' <summary>Shows the main window as the program starts it.</summary>
    Function Demarrer() As WindowsApplication1.atelier
        Forms.atelier.Show()
        Return Forms.atelier
    End Function

    ''' <summary>Answers, in turn, each modal box shown from now on: Nothing presses OK, Annuler
    ''' presses Cancel, any other text is typed into the box first. Boxes past the answers get OK.
    ''' Returns the text of each box: a message box's message, else its title.</summary>
    Function Repondre(ByVal ParamArray reponses As String()) As List(Of String)
        Dim vus As New List(Of String)
        If minuterie IsNot Nothing Then minuterie.Dispose()
        minuterie = New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler minuterie.Tick,
            Sub()
                For Each boite As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not boite.Modal OrElse Not boite.Visible Then Continue For
                    Dim message = boite.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    vus.Add(If(message Is Nothing, boite.Text, CStr(message.GetValue(boite))))
                    Dim reponse As String = If(vus.Count <= reponses.Length, reponses(vus.Count - 1), Nothing)
                    If reponse = Annuler Then
                        CType(boite.CancelButton, Button).PerformClick()
                        Continue For
                    End If
                    If reponse IsNot Nothing Then Saisie(boite).Text = reponse
                    If boite.AcceptButton IsNot Nothing Then
                        boite.AcceptButton.PerformClick()
                    Else
                        boite.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                    End If
                Next
            End Sub
        minuterie.Start()
        Return vus
    End Function

    ''' <summary>The box's text field: a text box, or the file name of a file dialog.</summary>
    Private Function Saisie(ByVal parent As Control) As Control
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown) Then Return c
            Dim trouve = Saisie(c)
            If trouve IsNot Nothing Then Return trouve
        Next
        Return Nothing
    End Function

    ''' <summary>Clicks a control as the user does, labels included.</summary>
    Sub Cliquer(ByVal controle As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(controle, {EventArgs.Empty})
    End Sub

    ''' <summary>Writes a new root holding vacances/v1.jpg, v2.jpg, v3.jpg, vacances/plage/p1.jpg
    ''' and noel/n1.png (300x200), and a thumbnail of each, 120 wide and hauteur high, where
    ''' location choix puts it: 1 Miniatures in each folder, 2 Miniatures in the root, 3 the
    ''' root's "vignettes" folder, 4 beside the photo with the prefix "small".</summary>
    Function Arbre(ByVal choix As Integer, Optional ByVal hauteur As Integer = 80) As String
        Dim racine = Path.Combine(Path.GetTempPath(), "album" & Guid.NewGuid().ToString("N"), "photos")
        For Each photo In {"vacances/v1.jpg", "vacances/v2.jpg", "vacances/v3.jpg", "vacances/plage/p1.jpg", "noel/n1.png"}
            Dim dossier = Path.GetDirectoryName(Path.Combine(racine, photo))
            Dim nom = Path.GetFileName(photo)
            Dim miniature = {Path.Combine(dossier, "Miniatures"), Path.Combine(racine, "Miniatures"), Path.Combine(racine, "vignettes"), dossier}(choix - 1)
            Directory.CreateDirectory(dossier)
            Directory.CreateDirectory(miniature)
            Using image As New Bitmap(300, 200)
                image.Save(Path.Combine(dossier, nom), Imaging.ImageFormat.Png)
            End Using
            Using image As New Bitmap(120, hauteur)
                image.Save(Path.Combine(miniature, If(choix = 4, "small", "") & nom), Imaging.ImageFormat.Bmp)
            End Using
        Next
        Return racine
    End Function

    ''' <summary>Starts the main window and makes a new project on a new tree (Arbre).</summary>
    Function Projet(Optional ByVal choix As Integer = 2, Optional ByVal hauteur As Integer = 80) As String
        Demarrer()
        Dim racine = Arbre(choix, hauteur)
        NouveauProjet(racine)
        Return racine
    End Function

    ''' <summary>New project on racine named nom, answering the folder dialog and the name.</summary>
    Function NouveauProjet(ByVal racine As String, Optional ByVal nom As String = "album") As List(Of String)
        Forms.atelier.FolderBrowserDialog1.SelectedPath = racine
        Dim vus = Repondre(Nothing, nom)
        Forms.atelier.newProject.PerformClick()
        Return vus
    End Function

    ''' <summary>Make page; returns the boxes shown.</summary>
    Function FairePage() As List(Of String)
        Dim vus = Repondre()
        Forms.atelier.makePage.PerformClick()
        Return vus
    End Function

    ''' <summary>The text of page n written in racine.</summary>
    Function Page(ByVal racine As String, Optional ByVal n As Integer = 0) As String
        Return File.ReadAllText(Path.Combine(racine, "album_" & n & ".htm"))
    End Function
End Module
