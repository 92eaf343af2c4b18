' Shows the document at rtfc.
Public Class frmView
    Inherits Form
    Friend WithEvents Label1 As New Label With {.Dock = DockStyle.Top}
    Friend WithEvents WebBrowser1 As New WebBrowser With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Must hold an absolute URI before the form is shown, because Load builds a Uri from it and a
    ''' relative string throws.
    ''' </summary>
    Public rtfc As String

    Public Sub New()
        Text = "资源"
        ClientSize = New Size(800, 600)
        Controls.AddRange(New Control() {WebBrowser1, Label1})
    End Sub

    Private Sub frmView_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(New Uri(rtfc))
    End Sub
End Class
