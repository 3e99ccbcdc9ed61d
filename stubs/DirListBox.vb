' Stand-in for the DirListBox of the VB6 compatibility library, which is not to be had here: a
' ListBox that lists the sub-folders of Path, read from the disk, with only the members that the
' program calls. Paths use "\" as the separator, as the control gives them on Windows.
Imports System.IO
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class DirListBox
        Inherits ListBox

        Private cheminCourant As String = ""
        Private sousRepertoires As String() = New String() {}

        ''' <summary>The folder shown, without a trailing "\". Setting it reads its sub-folders
        ''' and puts DirListIndex back to -1.</summary>
        Public Property Path() As String
            Get
                Return cheminCourant
            End Get
            Set(ByVal value As String)
                cheminCourant = value.TrimEnd("\"c)
                Dim disque As String = (cheminCourant & "\").Replace("\"c, IO.Path.DirectorySeparatorChar)
                If Directory.Exists(disque) Then
                    sousRepertoires = Directory.GetDirectories(disque)
                    For i As Integer = 0 To sousRepertoires.Length - 1
                        sousRepertoires(i) = IO.Path.GetFileName(sousRepertoires(i))
                    Next
                    Array.Sort(sousRepertoires, StringComparer.OrdinalIgnoreCase)
                Else
                    sousRepertoires = New String() {}
                End If
                Items.Clear()
                Items.AddRange(sousRepertoires)
                DirListIndex = -1
            End Set
        End Property

        ''' <summary>How many sub-folders Path holds.</summary>
        Public ReadOnly Property DirListCount() As Integer
            Get
                Return sousRepertoires.Length
            End Get
        End Property

        ''' <summary>0 and up: the full path of a sub-folder; -1: Path itself; -2: its parent.
        ''' Any other index gives "".</summary>
        Public ReadOnly Property DirList(ByVal index As Integer) As String
            Get
                Select Case index
                    Case -1
                        Return cheminCourant
                    Case -2
                        Return cheminCourant.Substring(0, Math.Max(cheminCourant.LastIndexOf("\"c), 0))
                    Case 0 To sousRepertoires.Length - 1
                        Return cheminCourant & "\" & sousRepertoires(index)
                    Case Else
                        Return ""
                End Select
            End Get
        End Property

        ''' <summary>The sub-folder picked; setting it does not move Path.</summary>
        Public Property DirListIndex() As Integer
    End Class
End Namespace
