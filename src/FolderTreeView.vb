Imports System.IO

''' <summary>
''' The folder tree: the file system's roots, each folder's subfolders loaded as it is expanded.
''' A node's FullPath is the folder's path.
''' </summary>
Public Class FolderTreeView
    Inherits UserControl

    Public Event SelectionChanged(ByVal SelectedIndex As Integer, ByVal SelectedNode As String, ByVal FullPath As String)
    Public WithEvents TreeView1 As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False, .PathSeparator = Path.DirectorySeparatorChar}

    Public Sub New()
        Controls.Add(TreeView1)
        ' A root shows its path without the closing separator ("C:"); the Unix root "/" would show
        ' nothing, so its folders stand as the roots ("/home").
        For Each sRoot As String In Directory.GetLogicalDrives()
            If sRoot = "/" Then
                For Each sDir As String In Directory.GetDirectories(sRoot)
                    AddFolder(TreeView1.Nodes, sDir)
                Next
            Else
                AddFolder(TreeView1.Nodes, sRoot.TrimEnd(Path.DirectorySeparatorChar))
            End If
        Next
    End Sub

    ' A dummy child shows the expand box until the subfolders are loaded.
    Private Sub AddFolder(ByVal nodes As TreeNodeCollection, ByVal sName As String)
        nodes.Add(sName).Nodes.Add("")
    End Sub

    Private Sub TreeView1_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles TreeView1.BeforeExpand
        If e.Node.Nodes.Count <> 1 OrElse e.Node.Nodes(0).Text <> "" Then Return
        e.Node.Nodes.Clear()
        Try
            For Each sDir As String In Directory.GetDirectories(e.Node.FullPath & Path.DirectorySeparatorChar)
                AddFolder(e.Node.Nodes, Path.GetFileName(sDir))
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        RaiseEvent SelectionChanged(e.Node.Index, e.Node.Text, e.Node.FullPath)
    End Sub

End Class
