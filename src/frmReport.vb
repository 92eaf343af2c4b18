Imports System.Data.OleDb
' The skill report: each task's score from CourseX, and the total.
Public Class frmReport
    Inherits Form
    Friend WithEvents lvReport As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}
    Friend WithEvents lblTotal As New Label With {.Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "技能成绩报告"
        ClientSize = New Size(480, 400)
        lvReport.Columns.Add("任务", 360)
        lvReport.Columns.Add("成绩", 80)
        Controls.AddRange(New Control() {lvReport, lblTotal})

        Dim dTotal As Double = 0
        ' A task is a row whose uid is no row's iParentID, which makes it a leaf of the outline;
        ' tasks are listed in uid order.
        Dim dr As OleDbDataReader = CDataSvcs.GetReader("SELECT sName, nScore FROM [CourseX] WHERE uid NOT IN (SELECT iParentID FROM [CourseX]) ORDER BY uid;")
        While dr.Read
            ' A NULL score counts as 0 in both the list and the total. For example, scores 85, 90,
            ' NULL and NULL list as 85, 90, 0 and 0, with a total of 175.
            Dim dScore As Double = IIf(dr("nScore") Is DBNull.Value, 0, dr("nScore"))
            lvReport.Items.Add(dr("sName").ToString).SubItems.Add(dScore.ToString)
            dTotal += dScore
        End While
        dr.Close()
        lblTotal.Text = "总分：" & dTotal.ToString
    End Sub
End Class
