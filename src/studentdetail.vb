Imports System.Data.OleDb
Public Class studentdetail
    Inherits Form
    Friend WithEvents lblID As New Label With {.AutoSize = True}
    Friend WithEvents lblName As New Label With {.AutoSize = True}

    ' Shows the student of Users whose ID is sID.
    Public Sub New(ByVal sID As String)
        Text = "个人信息"
        ClientSize = New Size(280, 90)
        ' The table fills row by row, so each caption label is followed by its value label in the
        ' next cell.
        Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8)}
        tbl.Controls.Add(New Label With {.Text = "学号：", .AutoSize = True})
        tbl.Controls.Add(lblID)
        tbl.Controls.Add(New Label With {.Text = "姓名：", .AutoSize = True})
        tbl.Controls.Add(lblName)
        Controls.Add(tbl)

        ' Runs on the shared m_cn, so CDataServices must already have opened it.
        Dim cmd As New OleDbCommand("SELECT ID, Name FROM [Users] WHERE ID = ?;", m_cn)
        cmd.Parameters.AddWithValue("@ID", sID)
        Dim dr As OleDbDataReader = cmd.ExecuteReader()
        ' Only the first match is shown; if there is no match, both value labels stay empty.
        If dr.Read Then
            lblID.Text = dr("ID").ToString
            lblName.Text = dr("Name").ToString
        End If
        dr.Close()
    End Sub
End Class
