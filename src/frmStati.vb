Imports System.Data.OleDb
' The source analysis: for each task with a saved note, the lines of its text and their characters.
Public Class frmStati
    Inherits Form
    Friend WithEvents lvStati As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public Sub New()
        Text = "源代码分析"
        ClientSize = New Size(480, 400)
        lvStati.Columns.Add("任务", 280)
        lvStati.Columns.Add("行数", 80)
        lvStati.Columns.Add("字数", 80)
        Controls.Add(lvStati)

        Dim rtf As New RichTextBox
        ' A NULL mTemp also fails the <> test, so tasks with no note are left out, not listed with
        ' zeros.
        Dim dr As OleDbDataReader = CDataSvcs.GetReader("SELECT sName, mTemp FROM [CourseX] WHERE mTemp <> '' ORDER BY uid;")
        While dr.Read
            ' mTemp holds RTF, and loading it into this hidden box yields its plain text, with
            ' lines separated by LF.
            rtf.Rtf = dr("mTemp").ToString
            Dim sText As String = rtf.Text.TrimEnd(ControlChars.Lf)
            Dim item As ListViewItem = lvStati.Items.Add(dr("sName").ToString)
            ' Trailing LFs were trimmed, so a final line break adds no line; empty text counts 0
            ' lines, because Split would give one. The character count leaves out the LFs.
            item.SubItems.Add(If(sText = "", 0, sText.Split(ControlChars.Lf).Length).ToString)
            item.SubItems.Add(sText.Replace(ControlChars.Lf, "").Length.ToString)
        End While
        dr.Close()
    End Sub
End Class
