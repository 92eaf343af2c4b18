Imports System.Data.OleDb
Public Class CTreeView

    ' The outline from CourseX, each node's Tag its uid; sCond follows the FROM clause as the caller gives it.
    Public Sub PopulateTree(ByVal oTv As TreeView, ByVal sCond As String)
        Dim rows As New List(Of String())
        Dim dr As OleDbDataReader = CDataSvcs.GetReader("SELECT uid, sName, iParentID FROM [CourseX] " & sCond & " ORDER BY uid;")
        While dr.Read
            rows.Add(New String() {dr("uid").ToString, dr("sName").ToString, dr("iParentID").ToString})
        End While
        dr.Close()
        AddChildren(oTv.Nodes, "0", rows)
    End Sub

    Private Sub AddChildren(ByVal nodes As TreeNodeCollection, ByVal sParent As String, ByVal rows As List(Of String()))
        For Each row As String() In rows
            If row(2) = sParent Then
                Dim tn As TreeNode = nodes.Add(row(1))
                tn.Tag = row(0)
                AddChildren(tn.Nodes, row(0), rows)
                If tn.Nodes.Count = 0 Then
                    tn.ImageIndex = g_myAppConsts.ImageIndexLeaf
                    tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexLeaf
                Else
                    tn.ImageIndex = g_myAppConsts.ImageIndexBranch
                    tn.SelectedImageIndex = g_myAppConsts.SelectedImageIndexBranch
                End If
            End If
        Next
    End Sub

    ' Removes the node and all under it, with their CourseX and ResourceX rows.
    Public Sub DeleteNode(ByVal tn As TreeNode)
        DeleteRows(tn)
        tn.Remove()
    End Sub

    Private Sub DeleteRows(ByVal tn As TreeNode)
        For Each child As TreeNode In tn.Nodes
            DeleteRows(child)
        Next
        If Not tn.Tag Is Nothing Then
            CDataSvcs.UpdateRecord("DELETE FROM [ResourceX] WHERE uid = ?;", tn.Tag)
            CDataSvcs.UpdateRecord("DELETE FROM [CourseX] WHERE uid = ?;", tn.Tag)
        End If
    End Sub

    ' A node may not be dropped onto no node, onto itself, or inside its own subtree.
    Public Function IsDropAllowed(ByVal tnSource As TreeNode, ByVal tnTarget As TreeNode) As Boolean
        Dim tn As TreeNode = tnTarget
        While Not tn Is Nothing
            If tn Is tnSource Then Return False
            tn = tn.Parent
        End While
        Return Not tnTarget Is Nothing
    End Function

    ' Writes the node and all under it back to CourseX; a new node gets its new uid as Tag.
    Public Sub SaveNodeCollection(ByVal tn As TreeNode)
        SaveNode(tn, If(tn.Parent Is Nothing, "0", tn.Parent.Tag))
    End Sub

    Private Sub SaveNode(ByVal tn As TreeNode, ByVal sParentID As String)
        If tn.Tag Is Nothing Then
            CDataSvcs.UpdateRecord("INSERT INTO [CourseX] (sName, iParentID) VALUES (?, ?);", tn.Text, sParentID)
            tn.Tag = New OleDbCommand("SELECT MAX(uid) FROM [CourseX];", m_cn).ExecuteScalar().ToString
        Else
            CDataSvcs.UpdateRecord("UPDATE [CourseX] SET sName = ?, iParentID = ? WHERE uid = ?;", tn.Text, sParentID, tn.Tag)
        End If
        For Each child As TreeNode In tn.Nodes
            SaveNode(child, tn.Tag)
        Next
    End Sub
End Class
