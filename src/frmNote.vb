''' <summary>
''' A note dialog with a top label, an RtfEditor filling the middle, and OK and Cancel buttons that
''' only set the dialog result that ShowDialog returns. Escape cancels, but there is no accept
''' button, so Enter stays in the editor. The form itself loads and stores nothing.
''' </summary>
Public Class frmNote
    Inherits Form
    Friend WithEvents Label1 As New Label
    Friend WithEvents rtfTemp As New RtfEditor
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Text = "笔记"
        ClientSize = New Size(640, 480)
        Label1.Dock = DockStyle.Top
        rtfTemp.Dock = DockStyle.Fill
        Dim pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        btnOK.Text = "确定"
        btnOK.DialogResult = DialogResult.OK
        btnCancel.Text = "取消"
        btnCancel.DialogResult = DialogResult.Cancel
        ' In the right-to-left panel, btnCancel is added first and sits at the right edge, with OK
        ' to its left.
        pnlButtons.Controls.AddRange(New Control() {btnCancel, btnOK})
        Controls.AddRange(New Control() {rtfTemp, Label1, pnlButtons})
        CancelButton = btnCancel
    End Sub
End Class

' The note's editor: its RichTextBox holds the note.
Public Class RtfEditor
    Inherits UserControl

    ''' <summary>
    ''' Created once with the control and exposed read-only, so users of the editor reach the note's
    ''' text and RTF through it.
    ''' </summary>
    Public ReadOnly Property RichTextBox As New RichTextBox With {.Dock = DockStyle.Fill}

    Public Sub New()
        Controls.Add(RichTextBox)
    End Sub
End Class
