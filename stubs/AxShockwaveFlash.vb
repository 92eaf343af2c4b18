' Stand-in for the Flash player's ActiveX control (AxShockwaveFlashObjects.AxShockwaveFlash), which cannot be had here.
' A plain control that keeps what it is told and shows the movie's address and whether it plays.
Namespace AxShockwaveFlashObjects

    Public Class AxShockwaveFlash
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Private m_sMovie As String = ""

        Public Property OcxState As AxHost.State

        Public ReadOnly Property Playing As Boolean

        Public Property Movie As String
            Get
                Return m_sMovie
            End Get
            Set(ByVal value As String)
                m_sMovie = value
                Invalidate()
            End Set
        End Property

        Public Sub Play()
            _Playing = True
            Invalidate()
        End Sub

        Public Sub [Stop]()
            _Playing = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(Color.Black)
            TextRenderer.DrawText(e.Graphics, If(Playing, "▶ ", "■ ") & m_sMovie, Font, ClientRectangle, Color.White, TextFormatFlags.WordBreak)
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
