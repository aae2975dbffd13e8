' Main window for working through course exercises kept in an OLE DB database. It shows an outline
' tree of records, and for the selected record it shows the task page, score, RTF note and linked
' resources, then writes edits back. Tree handlers set the Shared flags for nodes present,
' selected, dirty and add pending, and then pass them to SetUIState, which enables or disables the
' outline menu items. Load calls loadDatabase, which rebuilds the tree through LoadTreeView and
' shows record 1. Selecting a node calls ShowRecord, which fills the resource list through
' fillListRes. SaveContent writes the record, and MenuSave hands the tree structure to CTree.
Imports System.Data.OleDb

Partial Public Class frmMain

    ''' <summary>
    ''' Shared alias of the outline tree, set during Load; MenuSave walks it to find the root of the
    ''' selected branch.
    ''' </summary>
    Public Shared g_oTv As TreeView
    ''' <summary>
    ''' Raised by drop, delete and rename, and cleared by a tree reload or a save; SetUIState uses
    ''' it to enable MenuSave.
    ''' </summary>
    Public Shared g_bState_NodesDirty As Boolean
    ''' <summary>
    ''' True when the tree holds at least one node at any depth; recomputed after a load and after a
    ''' delete.
    ''' </summary>
    Public Shared g_bState_NodesPresent As Boolean
    ''' <summary>
    ''' Set by AfterSelect and cleared whenever code drops the selection: after a load, a drop or a
    ''' delete.
    ''' </summary>
    Public Shared g_bState_NodeSelected As Boolean
    ''' <summary>
    ''' Raised when frmAddNode returns with g_bOk. While it is set, a selection does not show a
    ''' record and ShowRecord refuses to run, until MenuSave clears it.
    ''' </summary>
    Public Shared g_bState_NodeAdd As Boolean
    Public flag As Boolean = False
    ''' <summary>
    ''' RTF text of the current record's note: filled by ShowRecord, replaced by btnNote, and
    ''' written by SaveContent as its query parameter.
    ''' </summary>
    Public rtfTemp As String
    ''' <summary>
    ''' Helper that builds the tree, vets drops, deletes nodes and saves them.
    ''' </summary>
    Dim CTree As New CTreeView
    ''' <summary>
    ''' Parent id of the last record shown, parsed from iParentID; it stays -1 until a record has
    ''' been read.
    ''' </summary>
    Dim pnode As Integer = -1
    ''' <summary>
    ''' Set only after loadDatabase has loaded the tree and record 1 without an exception.
    ''' </summary>
    Dim m_bFormIsActivated As Boolean
    Private m_tnSource As TreeNode
    'only relevant to drag-drop

    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        'refresh

        TableLayoutPanel13.Visible = False
        ' Activated fires each time the form regains focus, not just once. Every return to it
        ' therefore hides the resource editing fields and buttons again and turns off the browser
        ' menus and shortcuts.
        TableLayoutPanel14.Visible = False
        ContextMenu1.Enabled = False
        oTv.LabelEdit = False
        ListRes.Visible = False
        ToolB.Visible = True
        oTv.ContextMenuStrip = Nothing
        btnRes.Visible = False
        txtTaskUrl.Visible = False
        txtRes.Visible = False
        txtLink.Visible = False
        txtImg.Visible = False
        lblRid.Visible = False
        btnStati.Visible = False
        txtScore.Enabled = False
        btnBrw.Visible = False
        btnNew.Visible = False
        btnDel.Visible = False
        lblRes.Visible = False
        WebTask.IsWebBrowserContextMenuEnabled = False
        WebTask.WebBrowserShortcutsEnabled = False
        WBLink.WebBrowserShortcutsEnabled = False
        WBLink.IsWebBrowserContextMenuEnabled = False

    End Sub

    ''' <summary>
    ''' Application.Exit asks the other open forms to close, and End then ends the process at once.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
        End
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(New System.Uri("http://www.galvodex.net/selfnav.html"))
        ' Mono's WebBrowser cannot start a browser once any other has been disposed, and a dialog
        ' then fails on one that was never started; each is started here while it still can.
        WebTask.Refresh() : WBLink.Refresh() : WebLab.Refresh()
        ' The Shared alias is set before any database load, so code that reads g_oTv finds the
        ' populated tree.
        g_oTv = oTv : Me.ActiveControl = oTv
        ToolTip1.SetToolTip(oTv, "内容目录")
        oTv.ShowNodeToolTips = True
        g_oTv.ShowNodeToolTips = True
        ' An empty setting and a path whose file is gone each get their own notice; only an
        ' existing file reaches loadDatabase.
        If Not String.IsNullOrEmpty(g_sDbLocation) Then
            If System.IO.File.Exists(g_sDbLocation) Then loadDatabase(g_sDbLocation) Else Dim dlgMsg As New frmDemo("实训项目库文件已经不存在或移动了位置，请重新设置。") : dlgMsg.ShowDialog()
        Else
            Dim dlgMsg As New frmDemo("您是第一次使用本系统，还没有设置实训项目库文件，请使用【选择项目】按钮 来选择文件。") : dlgMsg.ShowDialog()
        End If
        Me.Icon = My.Resources.w2p_icon
        Me.Text = "【立丰老师の课堂】JAVA 编程上机实训系统 2012 版—QQ:12345678"
    End Sub

    ''' <summary>
    ''' Clears the tree and rebuilds it through CTree.PopulateTree with the filter sCond; every
    ''' caller shown passes an empty string. GetNodeCount(True) counts nested nodes too, so a tree
    ''' holding only children still counts as present.
    ''' </summary>
    Private Sub LoadTreeView(ByVal sCond As String)
        oTv.Nodes.Clear()
        CTree.PopulateTree(oTv, sCond)
        If oTv.GetNodeCount(True) > 0 Then
            g_bState_NodesPresent = True
        Else
            g_bState_NodesPresent = False
        End If
        ' A fresh tree has no selection, no edits and no pending add, so all three flags are reset
        ' before the menus are refreshed.
        g_bState_NodeSelected = False
        g_bState_NodesDirty = False
        g_bState_NodeAdd = False
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
    End Sub

    ''' <summary>
    ''' Updates the selection flag and menus first, then shows the record for the new node unless an
    ''' add is still pending.
    ''' </summary>
    Private Sub oTv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles oTv.AfterSelect
        If Not e.Node Is Nothing Then
            g_bState_NodeSelected = True
        Else
            g_bState_NodeSelected = False
        End If
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        ' The node's Tag is handed to ShowRecord as the uid, which is placed directly into the
        ' SELECT.
        If g_bState_NodeAdd = False Then ShowRecord(oTv.SelectedNode.Tag)
        btnExpandAll.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the CourseX row with this uid and fills the labels, task browser, score, resource list
    ''' and note from it. A uid that matches nothing leaves the fields as they were, apart from the
    ''' info page and the tab.
    ''' </summary>
    Public Sub ShowRecord(ByVal iUID As String)
        Dim r As OleDbDataReader = Nothing
        Try
            ' A pending outline add must be saved first; otherwise the record view would change
            ' while the new node is still unsaved.
            If g_bState_NodeAdd = True Then Dim dlgMsg As New frmDemo("请先保存大纲内容！") : dlgMsg.ShowDialog() : Return
            ' Only a node without children gets the note and save buttons enabled; a node with
            ' children gets both disabled.
            If oTv.SelectedNode.FirstNode Is Nothing Then btnNote.Enabled = True : btnSave.Enabled = True Else btnNote.Enabled = False : btnSave.Enabled = False
            r = CDataSvcs.GetReader("SELECT * FROM [CourseX] WHERE uid = " & iUID & ";")
            ' The info page is loaded first; fillListRes later replaces it with the first
            ' resource's link when one exists.
            WBLink.Navigate(New System.Uri(GetAppPath() & "info.mht"))
            FaTabStrip1.SelectedItem = FaTabStripItem1
            While r.Read()
                Label1.Text = r("uid") : g_ID = Label1.Text
                labTaskName.Text = r("sName")
                ' Integer.Parse of the field text; a null parent id throws and ends in the Catch.
                pnode = Integer.Parse(r("iParentID"))
                ' A null task result falls back to the site root, so Navigate always receives an
                ' address.
                Dim turl As String = IIf(r("mTaskResult") Is DBNull.Value, "http://www.galvodex.net/", r("mTaskResult"))
                ' The remote online prefix is rewritten to the data folder under the application
                ' path, so task pages stored under that prefix open from disk.
                turl = turl.Replace("http://www.galvodex.net/html/online", GetAppPath() & "data")
                WebTask.Navigate(New System.Uri(turl))
                txtTaskUrl.Text = turl
                ' A null score is shown as 0.
                txtScore.Text = IIf(r("nScore") Is DBNull.Value, "0", r("nScore"))
                fillListRes(Label1.Text)
                ' An empty note is replaced by a short default RTF document, so the note dialog
                ' always receives valid RTF.
                rtfTemp = IIf(String.IsNullOrEmpty(r("mTemp").ToString), "{\rtf1\ansicpg936 此处填写您的笔记 \b 目前无内容\b0.}", r("mTemp").ToString)
                ' Resetting lblRid to "0" means no resource is picked; btnDel checks for that
                ' value.
                lblRid.Text = "0" : txtRes.Text = "" : txtLink.Text = "" : txtImg.Text = "0"
            End While
            r.Close()
        Catch ex As Exception
            ' Only a failure while reading a record is told; the first ShowRecord runs before the tree
            ' has a selection, and the selection then shows the record.
            If r IsNot Nothing Then r.Close() : MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the resource list for a record, in the order the reader returns rows, then gives
    ''' the first four items fixed roles. Item 0 goes to WBLink and item 1 to WebLab; items 2 and 3
    ''' go to the two media players only if their link contains .wmv. With, say, two resources, the
    ''' index 2 lookup throws, so both browsers load but the players keep their old URLs.
    ''' </summary>
    Private Sub fillListRes(ByVal uid As String)
        ListRes.LargeImageList = imgReslistview : ListRes.View = View.LargeIcon : ListRes.MultiSelect = False
        ListRes.Items.Clear()
        Try

            Dim r = CDataSvcs.GetReader("select rid, sResourceName, sLink, nImage from [ResourceX] where uid = " & uid)
            While r.Read()
                ' An empty name shows a placeholder, and an empty link becomes "N". ListRes_Click
                ' checks for "N" before treating the link as a URI.
                Dim sname As String = IIf(String.IsNullOrEmpty(r("sResourceName").ToString), "无", r("sResourceName").ToString)
                Dim slink As String = IIf(String.IsNullOrEmpty(r("sLink").ToString), "N", r("sLink").ToString)
                ' An empty image index defaults to 4, which is used as the icon index and is also
                ' stored in the Tag.
                Dim nImage As Integer = If(String.IsNullOrEmpty(r("nImage").ToString), 4, CInt(r("nImage")))
                slink = slink.Replace("http://www.galvodex.net/html/online", GetAppPath() & "data")
                ' Tag holds "rid|link|image", the link rewritten.
                Dim lvi As ListViewItem = ListRes.Items.Add(sname, nImage) : lvi.Tag = r("rid") & "|" & slink & "|" & nImage
            End While
            r.Close()
            Try
                ' Part 1 of the Tag is the link. A link of "N" is not a valid URI, so the inner
                ' Catch ends the remaining steps.
                WBLink.Navigate(New System.Uri(Split(ListRes.Items(0).Tag.ToString, "|")(1)))
                WebLab.Navigate(New System.Uri(Split(ListRes.Items(1).Tag.ToString, "|")(1)))
                webPoint.Dock = DockStyle.Fill : webDemo.Dock = DockStyle.Fill
                ' Each player gets a URL only when its link names a .wmv file; any other link
                ' leaves that player as it was.
                If Split(ListRes.Items(2).Tag.ToString, "|")(1).Contains(".wmv") Then webPoint.URL = Split(ListRes.Items(2).Tag.ToString, "|")(1)
                If Split(ListRes.Items(3).Tag.ToString, "|")(1).Contains(".wmv") Then webDemo.URL = Split(ListRes.Items(3).Tag.ToString, "|")(1)
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub ShowSWF(ByVal myweb As WebBrowser, ByVal sl As String)
        Try
            Dim l = New Uri(sl).ToString
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every drag is accepted as a move here; whether the drop is valid is decided only in
    ''' DragDrop.
    ''' </summary>
    Public Sub oTv_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles oTv.DragEnter
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Converts the drop point to tree coordinates and finds the target node, then lets
    ''' CTree.IsDropAllowed judge the pair of source and target. On success it attaches a clone of
    ''' the dragged subtree under the target and removes the original, so the moved nodes are new
    ''' objects.
    ''' </summary>
    Public Sub oTv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles oTv.DragDrop
        Dim tnParentNode As TreeNode
        Dim tnNewNode As TreeNode
        Dim pt As Point
        Dim tnParent As TreeNode
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            ' DragEventArgs gives screen coordinates, which GetNodeAt cannot use directly.
            pt = oTv.PointToClient(New Point(e.X, e.Y))
            tnParentNode = oTv.GetNodeAt(pt)
            If CTree.IsDropAllowed(m_tnSource, tnParentNode) Then
                ' The old parent is captured before Remove, because Remove detaches the node and
                ' its Parent no longer gives it.
                tnParent = m_tnSource.Parent
                'drop is allowed
                tnNewNode = CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)
                ' TreeNode.Clone copies the node with all its children, so the whole branch moves.
                tnParentNode.Nodes.Add(CType(tnNewNode.Clone, TreeNode))
                tnParentNode.ExpandAll()
                tnNewNode.Remove()
                ' A former parent left with no children takes the leaf icon; a root had none.
                If tnParent IsNot Nothing AndAlso tnParent.GetNodeCount(True) = 0 Then
                    With tnParent : .ImageIndex = g_myAppConsts.ImageIndexLeaf : .SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf : End With
                End If
                If Not tnParentNode.Parent Is Nothing Then
                    'the parent node is a branch not a root
                    With tnParentNode : .ImageIndex = g_myAppConsts.ImageIndexBranch : .SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch : End With
                End If
                ' A move changes the structure, so the tree is marked dirty and the selection is
                ' dropped to match the cleared flag.
                g_bState_NodesDirty = True
                g_bState_NodeSelected = False
                SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                oTv.SelectedNode = Nothing
            Else
                MsgBox("无法进行拖放，出现重复循环处理，请选择其他大纲项", MsgBoxStyle.Exclamation, g_myAppConsts.MsgCaption)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Stores the dragged node for IsDropAllowed in DragDrop before the drag starts.
    ''' </summary>
    Public Sub oTv_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles oTv.ItemDrag
        '----------------------------------------------
        'Purpose: Handles the itemdrag event of oTv
        '           Starts the drag-drop by calling
        '           the form's DoDragDrop method.
        '----------------------------------------------
        m_tnSource = CType(e.Item, TreeNode)  'keep global reference
        ' Passing the TreeNode itself makes it available under its type name, which is the format
        ' DragDrop tests for.
        DoDragDrop(e.Item, DragDropEffects.Move)

    End Sub
    ''' <summary>
    ''' Expand and collapse stay enabled in every state. With nodes present, add, delete and rename
    ''' follow the selection. With no nodes, only add is offered, so a first node can still be
    ''' created. Save follows the dirty flag in both cases; after deleting the last node, for
    ''' example, add and save are enabled and everything else is off.
    ''' </summary>
    Public Sub SetUIState(ByVal bNodesPresent As Boolean, _
                          ByVal bNodeSelected As Boolean, ByVal bNodesDirty As Boolean)
        btnCollAll.Enabled = True
        btnExpandAll.Enabled = True

        If bNodesPresent = True Then
            'Some nodes are present
            MenuCo.Enabled = True
            MenuEx.Enabled = True
            If bNodeSelected = True Then
                'a node is selected
                MenuAdd.Enabled = True
                MenuDelete.Enabled = True
                MenuRename.Enabled = True
            Else
                'no node is selected
                MenuAdd.Enabled = False
                MenuDelete.Enabled = False
                MenuRename.Enabled = False
            End If
            If bNodesDirty = True Then
                'nodes have been changed
                MenuSave.Enabled = True
            Else
                'no changes have been made
                MenuSave.Enabled = False
            End If
        Else
            'No nodes are present
            MenuAdd.Enabled = True
            MenuDelete.Enabled = False
            MenuCo.Enabled = False
            MenuEx.Enabled = False
            MenuRename.Enabled = False
            If bNodesDirty = True Then
                'nodes have been changed
                MenuSave.Enabled = True
            Else
                'no changes have been made
                MenuSave.Enabled = False
            End If
        End If
    End Sub
    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ods As OpenFileDialog = New OpenFileDialog
        If ods.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            btnExpandAll.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' frmAddNode is modal, and g_bOk is read only after it closes.
    ''' </summary>
    Private Sub MenuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAdd.Click
        Dim newfrm As New frmAddNode
        newfrm.ShowDialog()
        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        ' The flag is cleared before it is tested, so a cancelled dialog also clears an add left
        ' pending from earlier.
        g_bState_NodeAdd = False
        If g_bOk Then
            g_bState_NodeAdd = True
        End If
    End Sub

    ''' <summary>
    ''' The confirmation defaults to No. After a Yes the node count is recomputed, because the
    ''' deleted node may have been the last one.
    ''' </summary>
    Private Sub MenuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDelete.Click
        Dim msgResponse As Integer
        Dim tn As TreeNode
        If oTv.SelectedNode Is Nothing Then Return
        tn = oTv.SelectedNode
        msgResponse = MsgBox("确定删除 " & tn.Text & " 类别吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, g_myAppConsts.MsgCaption)
        If msgResponse = vbYes Then
            CTree.DeleteNode(tn)
            g_bState_NodesDirty = True
            If oTv.GetNodeCount(True) > 0 Then
                g_bState_NodesPresent = True
            Else
                g_bState_NodesPresent = False
            End If
            g_bState_NodeSelected = False
            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
            oTv.SelectedNode = Nothing
        End If
    End Sub

    Private Sub MenuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuRename.Click
        Dim newCaption As String
        Dim tn As TreeNode
        Dim msgResponse As Integer
        Try
            If Not oTv.SelectedNode Is Nothing Then
                tn = oTv.SelectedNode
                newCaption = InputBox("输入新名称：", "修改类别名称", tn.Text)
                ' InputBox returns an empty string on Cancel, so cancelling falls into the
                ' blank-name message.
                newCaption = Trim(newCaption)
                If newCaption <> "" Then
                    ' Names longer than 50 characters are offered truncation: Yes keeps the first
                    ' 50 characters, and No leaves the node unchanged and not dirty.
                    If Len(newCaption) > 50 Then
                        msgResponse = MsgBox("类别名称过长" & vbCrLf & _
                                             "不能超过50个字符！", _
                                             MsgBoxStyle.YesNo + MsgBoxStyle.Question, "修改类别名称")
                        If msgResponse = vbYes Then
                            ' user chose Yes.
                            newCaption = newCaption.Substring(0, 50)
                            tn.Text = newCaption
                            g_bState_NodesDirty = True
                            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                        Else
                            ' user chose No.
                            MsgBox("无法更新类别名称。", MsgBoxStyle.Exclamation, "修改类别名称")
                        End If
                    Else
                        ' Here the flag and menus are updated before the text; both orders leave
                        ' the same state.
                        g_bState_NodesDirty = True
                        SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
                        tn.Text = newCaption
                    End If
                Else
                    MsgBox("类别名称不能为空白。", MsgBoxStyle.Exclamation, "修改类别名称")
                End If
            Else
                MsgBox("必须首先选择一个类别。", MsgBoxStyle.Information, "修改类别名称")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "修改类别名称")
        End Try

    End Sub

    Private Sub MenuEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEx.Click
        oTv.ExpandAll()
    End Sub

    Private Sub MenuCo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCo.Click
        oTv.CollapseAll()
    End Sub

    ''' <summary>
    ''' Rebuilding from the database discards any tree edits that were not saved.
    ''' </summary>
    Private Sub MenuReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReload.Click
        LoadTreeView("")
    End Sub

    Private Sub MenuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSave.Click
        Dim rNode As TreeNode = Nothing
        Try
            ' The root of the selected node is saved. With no selection the NullReferenceException
            ' lands in the Catch, which shows the hint to select a root.
            If g_oTv.GetNodeCount(False) > 0 Then
                rNode = g_oTv.SelectedNode
                While rNode.Parent IsNot Nothing : rNode = rNode.Parent : End While
            End If
            ' Only the root of the selected branch is passed, so edits under other roots are not
            ' handed to CTree in this call.
            CTree.SaveNodeCollection(rNode)
            ' Clearing the add flag lets the next selection show records again.
            g_bState_NodesDirty = False
            g_bState_NodeAdd = False
            SetUIState(g_bState_NodesPresent, g_bState_NodeSelected, g_bState_NodesDirty)
        Catch ex As Exception
            MsgBox("请选择根节点，然后保存。", MsgBoxStyle.Information, "提示")
        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim dlgMsg As New frmHelp
        dlgMsg.WebBrowser1.Navigate(GetAppPath() & "help.mht")
        dlgMsg.Show()
    End Sub

    Private Sub nfInfo_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Show()
    End Sub

    ''' <summary>
    ''' SaveContent colours the selected node, so a selection is required.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If oTv.SelectedNode Is Nothing Then Return
        SaveContent()
    End Sub

    Private Sub btnReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReload.Click
        LoadTreeView("")
    End Sub

    Private Sub btnExpandAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpandAll.Click
        oTv.ExpandAll()
    End Sub

    Private Sub btnCollAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollAll.Click
        oTv.CollapseAll()
    End Sub

    ''' <summary>
    ''' Builds one UPDATE for the current record. The score and uid pass through Val, so "85abc"
    ''' becomes 85 and non-numeric text becomes 0. Quotes in the task URL are doubled, and the note
    ''' is sent separately as the query parameter.
    ''' </summary>
    Private Sub SaveContent()
        '保存按钮事件
        Dim cmd As String = "UPDATE [CourseX] SET nScore = " & Val(txtScore.Text)
        cmd = cmd & ",mTaskResult = '" & txtTaskUrl.Text.Replace("'", "''") & "'"
        ' Every save marks the record as read.
        cmd = cmd & ",bRecordRead=1"
        ' The only placeholder: UpdateRecord receives rtfTemp as its value.
        cmd = cmd & ",mTemp = ? "
        cmd = cmd & " WHERE uid = " & Val(Label1.Text) & ";"
        ' The node turns red before the update runs, so it changes colour even if the update then
        ' fails.
        oTv.SelectedNode.ForeColor = Color.Red
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            CDataSvcs.UpdateRecord(cmd, rtfTemp)
            Threading.Thread.Sleep(1)
        Catch ex As Exception
            ' Every failure shows the same fixed notice instead of the exception text.
            Dim dlgMsg As New frmDemo("内存过低，或者内容太多，请重新保存内容！")
            dlgMsg.ShowDialog()
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub btnDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoc.Click
        Dim dlgMsg As New frmReport
        dlgMsg.ShowDialog()

    End Sub

    ''' <summary>
    ''' Edits the note in a modal dialog. Only OK copies the RTF back into rtfTemp and saves it at
    ''' once; Cancel leaves rtfTemp unchanged.
    ''' </summary>
    Private Sub btnNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNote.Click
        Dim dlgMsg As New frmNote
        dlgMsg.rtfTemp.RichTextBox.Rtf = rtfTemp
        dlgMsg.Label1.Text = labTaskName.Text
        dlgMsg.ShowDialog()
        If dlgMsg.DialogResult = System.Windows.Forms.DialogResult.OK Then
            rtfTemp = dlgMsg.rtfTemp.RichTextBox.Rtf
            SaveContent()
        End If

    End Sub

    Private Sub btnMater_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMater.Click
        Dim f As New frmBook
        ' FullPath joins the captions of the node's ancestors with the tree's path separator; with
        ' no selection an empty string is used.
        f.Label2.Text = If(oTv.SelectedNode Is Nothing, "", oTv.SelectedNode.FullPath)
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' Updates the resource picked in the list, but only if a row with that rid exists, and then
    ''' refills the list to show the new values.
    ''' </summary>
    Private Sub btnRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRes.Click
        If Label1.Text = "0" Then Return
        Try
            ' A rid of "0" matches no row, so HasRows is false and nothing is written.
            Dim r = CDataSvcs.GetReader("select rid from [ResourceX] where rid = " & Val(lblRid.Text))
            If r.HasRows Then
                Dim cmd As String = "update [ResourceX] set sResourceName ='" & txtRes.Text.Replace("'", "''") & "',"
                cmd = cmd & "sLink ='" & txtLink.Text.Replace("'", "''") & "',"
                cmd = cmd & "nImage =" & Val(txtImg.Text)
                cmd = cmd & " where rid = " & Val(lblRid.Text)
                CDataSvcs.ExecuteNonQuery(cmd)
                fillListRes(Label1.Text)
            End If
            r.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Splits the picked item's Tag into rid, link and image for the edit fields. Any failure, such
    ''' as no selected item or a non-numeric image, is absorbed and leaves the fields partly filled.
    ''' </summary>
    Private Sub ListRes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListRes.Click
        Try
            lblRid.Text = Split(ListRes.SelectedItems(0).Tag.ToString, "|")(0)
            txtRes.Text = ListRes.SelectedItems(0).Text
            txtLink.Text = Split(ListRes.SelectedItems(0).Tag.ToString, "|")(1)
            txtImg.Text = Split(ListRes.SelectedItems(0).Tag.ToString, "|")(2)
            ' Image 3 with a real link is shown through an embedded Flash page written straight
            ' into WBLink. Every other resource is opened by navigating to its link.
            If Integer.Parse(txtImg.Text) = 3 And txtLink.Text <> "N" Then
                Dim l = New Uri(txtLink.Text).ToString
                Dim sHtml As String
                sHtml = "<html><body>"
                sHtml = sHtml & "<embed src='" & l & "'"
                sHtml = sHtml & "quality='high' width='640' height='480' align='middle' allowScriptAccess='sameDomain' "
                sHtml = sHtml & "type='application/x-shockwave-flash'></embed>"
                sHtml = sHtml & "</body></html>"
                WBLink.DocumentText = sHtml
            Else
                ' The online prefix is rewritten here too, so a link typed into txtLink also opens
                ' from the local data folder.
                Dim turl As String = txtLink.Text
                turl = turl.Replace("http://www.galvodex.net/html/online", GetAppPath() & "data")
                WBLink.Navigate(New System.Uri(turl))
            End If


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Reads the fields that the Click handler has just filled, since Click fires before
    ''' DoubleClick.
    ''' </summary>
    Private Sub ListRes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListRes.DoubleClick
        Dim turl As String = txtLink.Text
        turl = turl.Replace("http://www.galvodex.net/html/online", GetAppPath() & "data")
        ' Image 3 opens the media dialog with the link as typed; every other type opens the viewer
        ' with the rewritten path.
        Select Case CInt(txtImg.Text)
            Case Is = 3
                Dim fm As New frmMedia : fm.Label1.Text = labTaskName.Text : fm.sURL = txtLink.Text : fm.ShowDialog()
            Case Else
                Dim fm1 As New frmView : fm1.rtfc = turl : fm1.Label1.Text = labTaskName.Text : fm1.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Drops the old data services and closes m_cn before creating new services, then loads the
    ''' user name, the tree and record 1. Any failure shows a notice and ends the program, so the
    ''' buttons below are enabled only after a successful load.
    ''' </summary>
    Private Sub loadDatabase(ByVal db As String)
        Try
            CDataSvcs = Nothing : m_cn.Close()
            CDataSvcs = New CDataServices
            lblName.Text = g_sUserName
            LoadTreeView("")
            m_bFormIsActivated = True
            ShowRecord("1")
        Catch ex As Exception
            ' End stops the process right after the dialog closes.
            Dim dlgMsg As New frmDemo("系统提示：可能两个学生的作业相同，或者相互覆盖，请重新指定学生作业文件！") : dlgMsg.ShowDialog() : End
        End Try
        btnInfo.Enabled = True
        btnSave.Enabled = True : btnDoc.Enabled = True : btnNote.Enabled = True
    End Sub

    ''' <summary>
    ''' A rid of "0" means nothing is picked, so nothing is deleted.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If lblRid.Text = "0" Then Return
        Try
            CDataSvcs.ExecuteNonQuery("delete from [ResourceX] where rid = " & Val(lblRid.Text))
            fillListRes(Label1.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnBrw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrw.Click
        If dlgBrw.ShowDialog = Windows.Forms.DialogResult.OK Then
            If dlgBrw.FileName <> "" Then
                ' The whole path is kept, so ShowRecord can make a URI of it.
                txtTaskUrl.Text = dlgBrw.FileName
            End If
        End If
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim f As New studentdetail("1")
        f.ShowDialog()
    End Sub

    Private Sub btnStati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStati.Click
        Dim f As New frmStati
        f.ShowDialog()
    End Sub


    ''' <summary>
    ''' Inserts a resource for the current record from the edit fields; the image goes through Val,
    ''' so empty text inserts 0.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        If Label1.Text = "0" Then Return
        Try
            CDataSvcs.ExecuteNonQuery("insert into [ResourceX] (uid,sResourceName,sLink,nImage) VALUES(" & _
                Val(Label1.Text) & ",'" & txtRes.Text.Replace("'", "''") & "','" & _
                txtLink.Text.Replace("'", "''") & "'," & Val(txtImg.Text) & ")")
            fillListRes(Label1.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changes the password only when the dialog closes with OK.
    ''' </summary>
    Private Sub btnPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPwd.Click
        Dim f As New frmPassword
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim sql As String
            Try
                sql = "update Users set UserPassword = '" & f.txtPassword.Text.Replace("'", "''") & "' "
                ' The WHERE clause needs both the old password and the name to match, so a wrong
                ' old password changes no row; errors are absorbed.
                sql = sql & "where UserPassword = '" & f.txtOldPassword.Text.Replace("'", "''") & "' and Name = '" & f.txtUserName.Text.Replace("'", "''") & "';"
                CDataSvcs.UpdatePassword(sql)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the current database file into a folder the user picks, under a new name built from
    ''' the user name, today's date and the file name. The copy overwrites a file of the same name.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim sourceFile, destinationFile As String
        sourceFile = g_sDbLocation
        Dim i As Integer = 0
        fld.Description = "请选择保存作业的文件夹，本次作业将保存到该文件夹中。"
        If fld.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            If fld.SelectedPath <> "" Then

                Try
                    ' For user "u1" and database "course.mdb", the target is the chosen folder
                    ' plus "u1_" followed by the date as yyMMdd and "_course.mdb".
                    destinationFile = fld.SelectedPath & "\" & g_sUserName & "_" & Date.Today.ToString("yyMMdd") & "_" & System.IO.Path.GetFileName(g_sDbLocation)
                    System.IO.File.Copy(sourceFile, destinationFile, True)
                    Dim dlgMsg As New frmDemo("成功导出阶段工作成果文件，请到目录：【" & fld.SelectedPath & " 】中查看任务书文件，并提交给老师审核。") : dlgMsg.ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, g_myAppConsts.MsgCaption)
                End Try
            End If
        End If


    End Sub

End Class
