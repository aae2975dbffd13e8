Imports System.IO

''' <summary>
''' Lists a folder's files: name, size, created, modified.
''' </summary>
Public Class FileList
    Inherits ListView

    Public Sub llenar(ByVal sPath As String)
        Items.Clear()
        For Each f As FileInfo In New DirectoryInfo(sPath).GetFiles()
            Items.Add(New ListViewItem(New String() {f.Name, f.Length.ToString, f.CreationTime.ToString, f.LastWriteTime.ToString}))
        Next
    End Sub

End Class
