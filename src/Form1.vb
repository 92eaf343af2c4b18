Imports System.Data.OleDb
' The course material: the outline in tree order, each node with the names and links of its resources.
Public Class Form1
    Inherits Form
    ''' <summary>
    ''' Read-only; it shows the text that AddNodes builds, and btnSave writes that text out
    ''' unchanged.
    ''' </summary>
    Friend WithEvents txtMater As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both}
    Friend WithEvents btnSave As New Button With {.Dock = DockStyle.Bottom, .Text = "保存教材"}
    Friend WithEvents dlgSave As New SaveFileDialog With {.Filter = "文本文件(*.txt)|*.txt", .FileName = "教材.txt"}

    Public Sub New()
        Text = "生成教材"
        ClientSize = New Size(640, 480)
        Controls.AddRange(New Control() {txtMater, btnSave})
        Dim sb As New System.Text.StringBuilder
        ' The text follows frmMain's tree as it is loaded now, so node order and names come from
        ' the tree, not from CourseX.
        AddNodes(frmMain.g_oTv.Nodes, "", sb)
        txtMater.Text = sb.ToString
    End Sub

    ''' <summary>
    ''' Depth-first: a node's line, then its resources four spaces deeper, then its children at that
    ''' deeper indent. A second-level node gets 4 spaces and its resources get 8.
    ''' </summary>
    Private Sub AddNodes(ByVal nodes As TreeNodeCollection, ByVal sIndent As String, ByVal sb As System.Text.StringBuilder)
        For Each tn As TreeNode In nodes
            sb.AppendLine(sIndent & tn.Text)
            Dim cmd As New OleDbCommand("SELECT sResourceName, sLink FROM [ResourceX] WHERE uid = ? ORDER BY rid;", m_cn)
            ' The parameter's name plays no part; the node's Tag supplies the CourseX uid for the
            ' single ?.
            cmd.Parameters.AddWithValue("@uid", tn.Tag)
            Dim dr As OleDbDataReader = cmd.ExecuteReader()
            While dr.Read
                sb.AppendLine(sIndent & "    " & dr("sResourceName").ToString & "：" & dr("sLink").ToString)
            End While
            dr.Close()
            AddNodes(tn.Nodes, sIndent & "    ", sb)
        Next
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Cancel writes nothing; OK replaces any existing file at the chosen path.
        If dlgSave.ShowDialog() = DialogResult.OK Then
            IO.File.WriteAllText(dlgSave.FileName, txtMater.Text)
        End If
    End Sub
End Class
