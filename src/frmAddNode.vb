''' <summary>
''' Asks for a name and, on OK, adds a leaf node with the trimmed text to frmMain's outline; a blank
''' name still adds a node with empty text. The constructor resets the global g_bOk and only OK sets
''' it, so after ShowDialog a caller can tell whether a node was added. The node is given no Tag and
''' no row is written here; SaveNodeCollection treats a node with no Tag as a new CourseX row to
''' insert.
''' </summary>
Public Class frmAddNode
    Inherits Form
    Friend WithEvents txtName As New TextBox
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Text = "添加大纲项"
        ClientSize = New Size(320, 90)
        txtName.SetBounds(12, 12, 296, 24)
        btnOK.Text = "确定"
        btnOK.SetBounds(152, 50, 75, 28)
        btnCancel.Text = "取消"
        btnCancel.SetBounds(233, 50, 75, 28)
        btnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {txtName, btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
        g_bOk = False
    End Sub

    ' The new node goes under the outline's selected node, or at the top where none is selected.
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim tn As New TreeNode(txtName.Text.Trim())
        tn.ImageIndex = g_myAppConsts.ImageIndexLeaf
        tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
        If frmMain.g_oTv.SelectedNode Is Nothing Then
            frmMain.g_oTv.Nodes.Add(tn)
        Else
            frmMain.g_oTv.SelectedNode.Nodes.Add(tn)
        End If
        g_bOk = True
        DialogResult = DialogResult.OK
    End Sub
End Class
