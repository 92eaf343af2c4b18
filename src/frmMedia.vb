' Plays the video at sURL.
Public Class frmMedia
    Inherits Form
    Friend WithEvents Label1 As New Label With {.Dock = DockStyle.Top}
    Friend WithEvents AxShockwaveFlash1 As New AxShockwaveFlashObjects.AxShockwaveFlash With {.Dock = DockStyle.Fill}
    ''' <summary>
    ''' Must be set before the form is shown. Load hands it to the player as the movie and starts
    ''' playback at once.
    ''' </summary>
    Public sURL As String

    Public Sub New()
        Text = "视频"
        ClientSize = New Size(660, 520)
        Controls.AddRange(New Control() {AxShockwaveFlash1, Label1})
    End Sub

    Private Sub frmMedia_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        AxShockwaveFlash1.Movie = sURL
        AxShockwaveFlash1.Play()
    End Sub
End Class
