''' <summary>
''' A modal message box, used by CDataServices.UpdatePassword, that shows the given text under the
''' app's caption; its single OK button is also the Accept button and closes it with
''' DialogResult.OK.
''' </summary>
Public Class frmDemo
    Inherits Form
    Friend WithEvents lblMessage As New Label
    Friend WithEvents btnOK As New Button

    Public Sub New(ByVal sMessage As String)
        Text = g_myAppConsts.MsgCaption
        ClientSize = New Size(400, 150)
        StartPosition = FormStartPosition.CenterScreen
        lblMessage.Text = sMessage
        lblMessage.Dock = DockStyle.Fill
        lblMessage.Padding = New Padding(12)
        btnOK.Text = "确定"
        btnOK.DialogResult = DialogResult.OK
        btnOK.Dock = DockStyle.Bottom
        Controls.Add(lblMessage)
        Controls.Add(btnOK)
        AcceptButton = btnOK
    End Sub
End Class
