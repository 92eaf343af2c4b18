''' <summary>
''' A window that holds only a docked WebBrowser; this class never navigates it.
''' </summary>
Public Class frmHelp
    Inherits Form
    Friend WithEvents WebBrowser1 As New WebBrowser

    Public Sub New()
        Text = "帮助"
        ClientSize = New Size(800, 600)
        WebBrowser1.Dock = DockStyle.Fill
        Controls.Add(WebBrowser1)
    End Sub
End Class
