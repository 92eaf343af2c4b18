''' <summary>
''' A dialog that collects a user name, the old password and a new one. The table has two columns
''' and fills row by row, so each caption sits beside its box and the two buttons share the last
''' row. The two password boxes mask what is typed. The form checks and stores nothing; OK and
''' Cancel only set its dialog result, and Enter and Escape trigger them.
''' </summary>
Public Class frmPassword
    Inherits Form
    Friend WithEvents txtUserName As New TextBox
    Friend WithEvents txtOldPassword As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents txtPassword As New TextBox With {.UseSystemPasswordChar = True}
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Text = "修改密码"
        ClientSize = New Size(300, 150)
        Dim tbl As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8)}
        tbl.Controls.Add(New Label With {.Text = "用户名：", .AutoSize = True})
        tbl.Controls.Add(txtUserName)
        tbl.Controls.Add(New Label With {.Text = "原密码：", .AutoSize = True})
        tbl.Controls.Add(txtOldPassword)
        tbl.Controls.Add(New Label With {.Text = "新密码：", .AutoSize = True})
        tbl.Controls.Add(txtPassword)
        btnOK.Text = "确定"
        btnOK.DialogResult = DialogResult.OK
        btnCancel.Text = "取消"
        btnCancel.DialogResult = DialogResult.Cancel
        tbl.Controls.Add(btnOK)
        tbl.Controls.Add(btnCancel)
        Controls.Add(tbl)
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub
End Class
