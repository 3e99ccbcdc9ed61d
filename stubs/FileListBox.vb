' Stand-in for the FileListBox of the VB6 compatibility library, which is not to be had here: a
' ListBox that lists the names of the files of Path that match Pattern, read from the disk, with
' only the members that the program calls.
Imports System.IO
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class FileListBox
        Inherits ListBox

        Private cheminCourant As String = ""

        ''' <summary>One or more patterns joined by ";", such as "*.jpg;*.png".</summary>
        Public Property Pattern() As String = "*.*"

        ''' <summary>Setting it fills Items with the names, without their folder, of the files
        ''' that match a pattern, without regard to case, sorted.</summary>
        Public Property Path() As String
            Get
                Return cheminCourant
            End Get
            Set(ByVal value As String)
                cheminCourant = value
                Items.Clear()
                Dim disque As String = value.Replace("\"c, IO.Path.DirectorySeparatorChar)
                If Not Directory.Exists(disque) Then Return
                Dim noms As New List(Of String)
                Dim motifs As String() = Pattern.ToLowerInvariant().Split(";"c)
                For Each fichier As String In Directory.GetFiles(disque)
                    Dim nom As String = IO.Path.GetFileName(fichier)
                    For Each motif As String In motifs
                        If nom.ToLowerInvariant() Like motif.Trim() Then
                            noms.Add(nom)
                            Exit For
                        End If
                    Next
                Next
                noms.Sort(StringComparer.OrdinalIgnoreCase)
                Items.AddRange(noms.ToArray())
            End Set
        End Property
    End Class
End Namespace
