''' <summary>
''' Tests frmStati. Picking folders in the two FolderTreeViews sets lblS and lblD and fills
''' FileList1. btnCount then counts the code lines of files matching cboExt, and btnAnaly compares
''' the source code against the reference folder.
''' </summary>
Public Class StatiTests

    ''' <summary>
    ''' Opens the folders of sPath one by one in the tree, as a user clicks down to it.
    ''' </summary>
    Private Sub Pick(ByVal tree As FolderTreeView, ByVal sPath As String)
        Dim nodes As TreeNodeCollection = tree.TreeView1.Nodes
        Dim tn As TreeNode = Nothing
        For Each sPart As String In sPath.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
            ' Each part is matched either as it is or with a leading slash, which allows for a
            ' top-level node shown as "/name". RemoveEmptyEntries drops the empty part that a
            ' leading "/" in the path would produce.
            tn = nodes.Cast(Of TreeNode).First(Function(n) n.Text = sPart OrElse n.Text = "/" & sPart)
            tn.Expand()
            nodes = tn.Nodes
        Next
        tree.TreeView1.SelectedNode = tn
    End Sub

    <Fact>
    Public Sub CountsLinesAndComparesCode()
        Dim sRoot As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString)
        Dim sSource As String = IO.Directory.CreateDirectory(IO.Path.Combine(sRoot, "src")).FullName
        Dim sRef As String = IO.Directory.CreateDirectory(IO.Path.Combine(sRoot, "ref")).FullName
        ' A.java has four lines: two of code, one empty and one of spaces only. The expected count
        ' of 2 shows that blank and whitespace-only lines are skipped.
        IO.File.WriteAllText(IO.Path.Combine(sSource, "A.java"), "int a = 1;" & vbLf & vbLf & "   " & vbLf & "int b = a + 1;" & vbLf)
        IO.File.WriteAllText(IO.Path.Combine(sSource, "B.txt"), "not java" & vbLf)
        IO.File.WriteAllText(IO.Path.Combine(sRef, "R.java"), "int a = 1;" & vbLf & "int c = 2;" & vbLf & "int d = 3;" & vbLf)
        Dim f As New frmStati
        f.Show()
        Pick(f.FolderTreeView1, sSource)
        Pick(f.FolderTreeView2, sRef)
        Assert.Equal(sSource, f.lblS.Text)
        Assert.Equal(sRef, f.lblD.Text)
        ' The file list shows every file, B.txt included, whatever the extension filter says.
        Assert.Equal(New String() {"A.java", "B.txt"}, f.FileList1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(s) s).ToArray())
        f.cboExt.Text = "*.java"
        ' Only files matching "*.java" are counted, so B.txt adds nothing.
        f.btnCount.PerformClick()
        Assert.Equal("总代码量：2", f.lblLine.Text)
        ' The counted file is closed again, so it can be edited.
        IO.File.AppendAllText(IO.Path.Combine(sSource, "A.java"), vbLf)
        ' The analysis runs after the append, so it reads A.java with one more empty line at the
        ' end.
        f.btnAnaly.PerformClick()
        Assert.Equal("总代码重复率：67%", f.lbl.Text)
        f.Close()
    End Sub

End Class
