Imports System.Data.OleDb

''' <summary>
''' Loads, changes and saves the course outline in CourseX. Each node's Tag is its uid.
''' </summary>
Public Class CTreeView

    ''' <summary>
    ''' Builds in two passes so a row sorted before its parent still lands under it: first every
    ''' node is made, then each goes under the node of its iParentID, or to the top level when no
    ''' returned row has that uid (0, or a parent left out by sCond, which is used as the WHERE
    ''' clause as written).
    ''' </summary>
    Public Sub PopulateTree(ByVal tree As TreeView, ByVal sCond As String)
        Dim sSql As String = "SELECT uid, iParentID, sName FROM [CourseX]"
        If sCond <> "" Then sSql = sSql & " WHERE " & sCond
        Dim r As OleDbDataReader = CDataSvcs.GetReader(sSql & " ORDER BY iSort;")
        Dim nodes As New Collections.Generic.Dictionary(Of Integer, TreeNode)
        Dim all As New Collections.Generic.List(Of TreeNode)
        Dim parents As New Collections.Generic.List(Of Integer)
        While r.Read()
            Dim tn As New TreeNode(r("sName").ToString)
            tn.Tag = CInt(r("uid"))
            nodes.Add(CInt(r("uid")), tn)
            all.Add(tn)
            parents.Add(CInt(r("iParentID")))
        End While
        r.Close()
        For i As Integer = 0 To all.Count - 1
            ' With the seed outline, Task A (iParentID 1) goes under Chapter 1, while Chapter 1
            ' (iParentID 0) finds no key 0 and stays at the top.
            If nodes.ContainsKey(parents(i)) Then nodes(parents(i)).Nodes.Add(all(i)) Else tree.Nodes.Add(all(i))
        Next
        For Each tn As TreeNode In all
            If tn.Parent Is Nothing Then Continue For
            If tn.Nodes.Count > 0 Then
                tn.ImageIndex = g_myAppConsts.ImageIndexBranch : tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch
            Else
                tn.ImageIndex = g_myAppConsts.ImageIndexLeaf : tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
            End If
        Next
    End Sub

    ''' <summary>
    ''' A node may not be dropped on nothing, on itself or on one of its own descendants.
    ''' </summary>
    Public Function IsDropAllowed(ByVal source As TreeNode, ByVal target As TreeNode) As Boolean
        If source Is Nothing OrElse target Is Nothing Then Return False
        While target IsNot Nothing
            ' Reaching source from target by Parent links means target is source or lies inside
            ' it, where the move would make a cycle.
            If target Is source Then Return False
            target = target.Parent
        End While
        Return True
    End Function

    Public Sub DeleteNode(ByVal node As TreeNode)
        ' Children go first, always at index 0 since each removal shrinks the collection; a node
        ' with no Tag has no row, so only the tree loses it.
        While node.Nodes.Count > 0
            DeleteNode(node.Nodes(0))
        End While
        If node.Tag IsNot Nothing Then CDataSvcs.DeleteRecord(CInt(node.Tag))
        node.Remove()
    End Sub

    ''' <summary>
    ''' Writes root and its descendants to CourseX: parent, name, sfullname (the node's FullPath) and
    ''' iSort, the node's place in the whole outline. A node without a uid gets its row.
    ''' </summary>
    Public Sub SaveNodeCollection(ByVal root As TreeNode)
        If root Is Nothing Then Return
        Dim iSort As Integer = 0
        ' A root's first iSort counts every node of the top-level trees before it: with the seed
        ' outline, Chapter 1 plus its two tasks make 3, Chapter 2's number.
        For i As Integer = 0 To root.Index - 1
            iSort += 1 + root.TreeView.Nodes(i).GetNodeCount(True)
        Next
        SaveNode(root, iSort)
    End Sub

    ''' <summary>
    ''' Numbers nodes in pre-order through the shared ByRef counter, and saving a parent before its
    ''' children gives each child a parent Tag to store.
    ''' </summary>
    Private Sub SaveNode(ByVal node As TreeNode, ByRef iSort As Integer)
        Dim cmd As OleDbCommand = m_cn.CreateCommand()
        cmd.Parameters.AddWithValue("@iParentID", If(node.Parent Is Nothing, 0, CInt(node.Parent.Tag)))
        cmd.Parameters.AddWithValue("@sName", node.Text)
        cmd.Parameters.AddWithValue("@iSort", iSort)
        cmd.Parameters.AddWithValue("@sfullname", node.FullPath)
        ' Values go in the order of the ? marks, and UPDATE adds uid last to match its WHERE.
        If node.Tag Is Nothing Then
            cmd.CommandText = "INSERT INTO [CourseX] (iParentID, sName, iSort, sfullname) VALUES (?, ?, ?, ?);"
            cmd.ExecuteNonQuery()
            node.Tag = CDataSvcs.GetScalar("SELECT MAX(uid) FROM [CourseX];")
        Else
            cmd.CommandText = "UPDATE [CourseX] SET iParentID = ?, sName = ?, iSort = ?, sfullname = ? WHERE uid = ?;"
            cmd.Parameters.AddWithValue("@uid", CInt(node.Tag))
            cmd.ExecuteNonQuery()
        End If
        iSort += 1
        For Each child As TreeNode In node.Nodes
            SaveNode(child, iSort)
        Next
    End Sub

End Class
