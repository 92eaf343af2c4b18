' Stand-in for FarsiLibrary.Win's tab strip, which no package registry here serves.
' The members the program uses: a strip of titles, each item's page shown when its title is clicked or it is set as SelectedItem.
Namespace FarsiLibrary.Win

    Public Class FATabStrip
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Private Const HeaderHeight As Integer = 26
        Private m_selected As FATabStripItem

        Public Sub New()
            Items = New FATabStripItemCollection(Me)
            DoubleBuffered = True
        End Sub

        Public ReadOnly Property Items As FATabStripItemCollection

        Public Property SelectedItem As FATabStripItem
            Get
                Return m_selected
            End Get
            Set(ByVal value As FATabStripItem)
                m_selected = value
                For Each item As FATabStripItem In Items
                    item.Selected = item Is value
                    item.Visible = item.Selected
                Next
                Invalidate()
            End Set
        End Property

        ' The titles share the header's width equally, in the items' order.
        Private Function TitleBounds(ByVal i As Integer) As Rectangle
            Dim w As Integer = Width \ Math.Max(Items.Count, 1)
            Return New Rectangle(i * w, 0, w, HeaderHeight)
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For i As Integer = 0 To Items.Count - 1
                If TitleBounds(i).Contains(e.Location) Then SelectedItem = Items(i)
            Next
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            PerformLayout()
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            For Each item As FATabStripItem In Items
                item.SetBounds(0, HeaderHeight, Width, Math.Max(Height - HeaderHeight, 0))
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            For i As Integer = 0 To Items.Count - 1
                Dim r As Rectangle = TitleBounds(i)
                e.Graphics.FillRectangle(If(Items(i) Is m_selected, Brushes.White, SystemBrushes.Control), r)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                TextRenderer.DrawText(e.Graphics, Items(i).Title, Font, r, ForeColor)
            Next
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
            If m_selected Is Nothing AndAlso Items.Count > 0 Then SelectedItem = Items(0)
        End Sub
    End Class

    Public Class FATabStripItemCollection
        Inherits ObjectModel.Collection(Of FATabStripItem)

        Private ReadOnly m_owner As FATabStrip

        Friend Sub New(ByVal owner As FATabStrip)
            m_owner = owner
        End Sub

        Public Sub AddRange(ByVal items() As FATabStripItem)
            For Each item As FATabStripItem In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As FATabStripItem)
            MyBase.InsertItem(index, item)
            m_owner.Controls.Add(item)
            item.Visible = item Is m_owner.SelectedItem
        End Sub
    End Class

    Public Class FATabStripItem
        Inherits Panel

        Public Property Title As String = ""
        ''' <summary>
        ''' CanClose is only stored here, because this strip offers no way to close an item, whereas
        ''' FarsiLibrary's strip lets the user close items that allow it.
        ''' </summary>
        Public Property CanClose As Boolean = True
        Public Property IsDrawn As Boolean
        Public Property Selected As Boolean
    End Class

End Namespace
