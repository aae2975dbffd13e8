''' <summary>
''' Tests frmMain's outline tree against a fresh database file from Make. Each test changes the tree
''' through the form's buttons, context menu or drag-drop handler. It then checks the tree's shape
''' with Names and the stored CourseX rows with SQL run through Scalar. Changes reach the file only
''' when MenuSave is clicked, and btnReload shows that they stick. Drop calls oTv_DragDrop directly
''' after setting the private m_tnSource field, so the handler sees the dragged node as it would
''' during a real drag.
''' </summary>
Public Class OutlineTests

    ''' <summary>
    ''' Gives the tree as text, with children in parentheses after their parent and leaves bare,
    ''' recursing into each level, e.g. "Chapter 1(Task A,Task B),Chapter 2(Task C)".
    ''' </summary>
    Private Function Names(ByVal nodes As TreeNodeCollection) As String
        Return String.Join(",", nodes.Cast(Of TreeNode).Select(Function(n) n.Text & If(n.Nodes.Count > 0, "(" & Names(n.Nodes) & ")", "")))
    End Function

    ''' <summary>
    ''' Drops source on target as a drag with the mouse over target would.
    ''' </summary>
    Private Sub Drop(ByVal f As frmMain, ByVal source As TreeNode, ByVal target As TreeNode)
        ' Reflection is needed because the handler reads the dragged node from this private field,
        ' so the name here must match frmMain's field exactly.
        GetType(frmMain).GetField("m_tnSource", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, source)
        ' The drop point is 2 pixels inside the target's bounds, or 5 pixels in from the
        ' bottom-left of the client area when target is Nothing. It is converted to screen
        ' coordinates because DragEventArgs carries screen positions.
        Dim pt As Drawing.Point = f.oTv.PointToScreen(If(target Is Nothing, New Drawing.Point(5, f.oTv.ClientSize.Height - 5), target.Bounds.Location + New Drawing.Size(2, 2)))
        ' Move is given as both the allowed and the requested effect, with no keys held.
        f.oTv_DragDrop(f.oTv, New DragEventArgs(New DataObject(source), 0, pt.X, pt.Y, DragDropEffects.Move, DragDropEffects.Move))
    End Sub

    <Fact>
    Public Sub ReloadExpandAndCollapse()
        Dim sFile As String = Make()
        Dim f As frmMain = Open(sFile)
        f.btnExpandAll.PerformClick()
        Assert.True(Find(f.oTv.Nodes, "Chapter 2").IsExpanded)
        f.btnCollAll.PerformClick()
        Assert.False(Find(f.oTv.Nodes, "Chapter 1").IsExpanded)
        ' A third chapter is inserted while the form stays open. It has parent 0, the same top
        ' level as the other chapters. Task E is inserted in the same statement as its parent, yet
        ' after reload it still appears nested under Chapter 3.
        Scalar(sFile, "INSERT INTO CourseX (uid, iParentID, sName, iSort) VALUES (6, 7, 'Task E', 5), (7, 0, 'Chapter 3', 6)")
        f.btnReload.PerformClick()
        Assert.Equal("Chapter 1(Task A,Task B),Chapter 2(Task C),Chapter 3(Task E)", Names(f.oTv.Nodes))
    End Sub

    <Fact>
    Public Sub DragMovesAnItemAndSaveKeepsIt()
        Dim sFile As String = Make()
        Dim f As frmMain = Open(sFile)
        f.ContextMenu1.Enabled = True
        f.oTv.ExpandAll()
        ' Dropping Task B on Chapter 2 makes it Chapter 2's first child, ahead of Task C.
        Drop(f, Find(f.oTv.Nodes, "Task B"), Find(f.oTv.Nodes, "Chapter 2"))
        Assert.Equal("Chapter 1(Task A),Chapter 2(Task B,Task C)", Names(f.oTv.Nodes))
        ' Saving from an item saves the whole branch it is in.
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task B")
        f.MenuSave.PerformClick()
        ' uid 3 is Task B, and its new parent 4 is Chapter 2. sfullname joins the path with a
        ' backslash.
        Assert.Equal("4|Chapter 2\Task B", Scalar(sFile, "SELECT iParentID || '|' || sfullname FROM CourseX WHERE uid = 3"))
        ' iSort is rewritten across the whole tree, so reading rows by iSort gives the tree's
        ' top-to-bottom order.
        Assert.Equal("Chapter 1,Task A,Chapter 2,Task B,Task C", Scalar(sFile, "SELECT group_concat(sName) FROM (SELECT sName FROM CourseX ORDER BY iSort)"))
        f.btnReload.PerformClick()
        Assert.Equal("Chapter 1(Task A),Chapter 2(Task B,Task C)", Names(f.oTv.Nodes))
        f.oTv.ExpandAll()
        ' Dropping onto a task is allowed: Chapter 1 and its child become children of the leaf
        ' Task C.
        Drop(f, Find(f.oTv.Nodes, "Chapter 1"), Find(f.oTv.Nodes, "Task C"))
        Assert.Equal("Chapter 2(Task B,Task C(Chapter 1(Task A)))", Names(f.oTv.Nodes))
    End Sub

    <Fact>
    Public Sub DropOnItselfItsDescendantOrNothingIsRefused()
        Dim f As frmMain = Open(Make())
        f.oTv.ExpandAll()
        Dim chapter As TreeNode = Find(f.oTv.Nodes, "Chapter 1")
        ' The three refused targets are the node itself, one of its descendants and empty space.
        ' Each must bring up a message with the application caption and leave the tree unchanged.
        For Each target As TreeNode In New TreeNode() {chapter, Find(f.oTv.Nodes, "Task A"), Nothing}
            Dim said As Func(Of String) = AnswerMessage(DialogResult.OK)
            Drop(f, chapter, target)
            Application.DoEvents()
            Assert.Equal(g_myAppConsts.MsgCaption, said())
        Next
        Assert.Equal("Chapter 1(Task A,Task B),Chapter 2(Task C)", Names(f.oTv.Nodes))
    End Sub

    <Fact>
    Public Sub MenuAddsRenamesDeletesAndSaves()
        Dim sFile As String = Make()
        Dim f As frmMain = Open(sFile)
        f.ContextMenu1.Enabled = True
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Chapter 1")
        Answer("frmAddNode", Sub(d)
                                 CType(d, frmAddNode).txtName.Text = "Task D"
                                 CType(d, frmAddNode).btnOK.PerformClick()
                             End Sub)
        f.MenuAdd.PerformClick()
        f.MenuSave.PerformClick()
        Dim added As TreeNode = Find(f.oTv.Nodes, "Task D")
        ' The new node's Tag holds its uid, and the row is stored under Chapter 1 (uid 1).
        Assert.Equal("1|Chapter 1\Task D", Scalar(sFile, "SELECT iParentID || '|' || sfullname FROM CourseX WHERE uid = " & CInt(added.Tag)))

        f.oTv.SelectedNode = added
        Dim sLong As String = New String("x"c, 62)
        ' The rename dialog is a plain Form with a TextBox and an OK button. The nested
        ' AnswerMessage answers the Yes prompt that follows the 62-character name, and the name is
        ' then cut to 50 characters.
        Answer("Form", Sub(d)
                           d.Controls.OfType(Of TextBox).First().Text = sLong
                           AnswerMessage(DialogResult.Yes)
                           d.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                       End Sub)
        f.MenuRename.PerformClick()
        Assert.Equal(New String("x"c, 50), added.Text)

        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Chapter 2")
        AnswerMessage(DialogResult.Yes)
        f.MenuDelete.PerformClick()
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Chapter 1")
        f.MenuSave.PerformClick()
        Assert.Equal(New String("x"c, 50), Scalar(sFile, "SELECT sName FROM CourseX WHERE uid = " & CInt(added.Tag)))
        ' Deleting Chapter 2 (uid 4) also removes its child Task C (uid 5) from the file, even
        ' though the save starts from Chapter 1.
        Assert.Equal(0L, Scalar(sFile, "SELECT COUNT(*) FROM CourseX WHERE uid IN (4, 5)"))
        Assert.Equal("Chapter 1(Task A,Task B," & New String("x"c, 50) & ")", Names(f.oTv.Nodes))
    End Sub

End Class
