' Stand-in for the VB6 compatibility library's FileListBox, which is not to be had here: a ListBox
' that lists the names of the files of Path that match Pattern. A Windows-style Path is taken with
' its backslashes as slashes, so "C:\x" reads back as "C:/x", below the working folder.
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class FileListBox
        Inherits ListBox

        Private folder As String = ""

        Public Property Pattern As String = "*.*"

        Public Property Path As String
            Get
                Return folder
            End Get
            Set(value As String)
                folder = value.Replace("\"c, "/"c)
                Dim names As String() = System.IO.Directory.GetFiles(folder, Pattern)
                Array.Sort(names)
                Items.Clear()
                For Each name As String In names
                    Items.Add(System.IO.Path.GetFileName(name))
                Next
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return If(SelectedItem Is Nothing, "", SelectedItem.ToString())
            End Get
        End Property
    End Class
End Namespace
