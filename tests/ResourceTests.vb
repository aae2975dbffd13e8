''' <summary>
''' Tests the resource list on tab B of frmMain for the task selected in the tree. Clicking an item
''' fills lblRid, txtRes, txtLink and txtImg. btnRes updates the item, btnNew adds one and btnDel
''' removes it. Double-clicking opens frmMedia for .wmv links or frmView for other links. Raise
''' fires each event by the name of the control's On method. A separate test browses to a task file
''' and saves a score, then re-selects the task to check both come back.
''' </summary>
Public Class ResourceTests

    Private Function Resources(ByVal f As frmMain) As String
        Return String.Join(",", f.ListRes.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "=" & i.Tag.ToString))
    End Function

    ' The list shows on tab B once frmMain_Activated no longer hides it.
    Private Sub ClickItem(ByVal f As frmMain, ByVal sName As String)
        f.FaTabStrip1.SelectedItem = f.FaTabStripItem2
        f.ListRes.Visible = True
        ' The item is selected before the click, since the click handler works from the current
        ' selection.
        f.ListRes.Items.Cast(Of ListViewItem).First(Function(i) i.Text = sName).Selected = True
        Raise(f.ListRes, "OnClick")
    End Sub

    <Fact>
    Public Sub ResourcesAreSelectedAddedUpdatedAndDeleted()
        Dim sFile As String = Make()
        Dim f As frmMain = Open(sFile)
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task A")
        ClickItem(f, "Lab")
        ' The four fields hold the resource id, name, link and image number.
        Assert.Equal(New String() {"2", "Lab", "http://localhost/lab.html", "2"}, New String() {f.lblRid.Text, f.txtRes.Text, f.txtLink.Text, f.txtImg.Text})
        f.txtRes.Text = "Lab 2"
        Raise(f.btnRes, "OnClick")
        f.txtRes.Text = "Extra" : f.txtLink.Text = "http://localhost/x.html" : f.txtImg.Text = "1"
        Raise(f.btnNew, "OnClick")
        ClickItem(f, "Tech")
        Raise(f.btnDel, "OnClick")
        ' Lab was renamed in place with its id 2 kept, Tech is gone, and Extra gets the next id,
        ' 5.
        Assert.Equal("Lab 2=2|http://localhost/lab.html|2,Talk=3|http://localhost/talk.wmv|3,Demo=4|http://localhost/demo.wmv|3,Extra=5|http://localhost/x.html|1", Resources(f))
        ' Four ResourceX rows have uid 2, matching the four items listed for Task A.
        Assert.Equal(4L, Scalar(sFile, "SELECT COUNT(*) FROM ResourceX WHERE uid = 2"))
    End Sub

    <Fact>
    Public Sub OpeningAResourceShowsTheMediaOrTheViewerWindow()
        Dim f As frmMain = Open(Make())
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task A")
        Dim sPlayed As String = Nothing
        Answer("frmMedia", Sub(d)
                               sPlayed = CType(d, frmMedia).Player.URL
                               d.Close()
                           End Sub)
        ClickItem(f, "Talk")
        Raise(f.ListRes, "OnDoubleClick")
        ' The .wmv link is handed to the media player unchanged.
        Assert.Equal("http://localhost/talk.wmv", sPlayed)
        Dim sShown As String = Nothing
        Answer("frmView", Sub(d)
                              sShown = CType(d, frmView).rtfc & "|" & CType(d, frmView).Label1.Text
                              d.Close()
                          End Sub)
        ClickItem(f, "Tech")
        Raise(f.ListRes, "OnDoubleClick")
        ' frmView receives the link in rtfc, and its label shows the selected task's name.
        Assert.Equal("http://localhost/tech.html|Task A", sShown)
    End Sub

    <Fact>
    Public Sub BrowsedTaskFileIsSavedAndShownAgain()
        Dim f As frmMain = Open(Make())
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task B")
        Dim sTask As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & ".java")
        IO.File.WriteAllText(sTask, "class A {}")
        AnswerFileDialog(sTask, "Open")
        Raise(f.btnBrw, "OnClick")
        Assert.Equal(sTask, f.txtTaskUrl.Text)
        f.txtScore.Text = "90"
        f.btnSave.PerformClick()
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task A")
        ' Selecting another task and then coming back reloads the fields, so the score and file
        ' path must come from what btnSave stored.
        f.oTv.SelectedNode = Find(f.oTv.Nodes, "Task B")
        Assert.Equal("90", f.txtScore.Text)
        Assert.Equal(sTask, f.txtTaskUrl.Text)
    End Sub

End Class
