''' <summary>
''' Adds a new outline item under the selected one (a root when none is selected). g_bOk tells
''' frmMain whether one was added.
''' </summary>
Public Class frmAddNode

    Private Sub frmAddNode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g_bOk = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim tn As New TreeNode(txtName.Text.Trim)
        If frmMain.g_oTv.SelectedNode Is Nothing Then
            frmMain.g_oTv.Nodes.Add(tn)
        Else
            tn.ImageIndex = g_myAppConsts.ImageIndexLeaf : tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
            frmMain.g_oTv.SelectedNode.Nodes.Add(tn)
        End If
        frmMain.g_bState_NodesPresent = True
        frmMain.g_bState_NodesDirty = True
        g_bOk = True
        Me.Close()
    End Sub

End Class
