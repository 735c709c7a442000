' Stands for Bunifu UI (ns1): an image button that zooms on hover, and a component that rounds a control's corners.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace ns1
    ' A picture that acts as a button: Click, a hand cursor, the image grows by Zoom pixels (or ImageActive shows) while the mouse is over it.
    Public Class BunifuImageButton
        Inherits PictureBox
        Implements ISupportInitialize
        Private _image As Image, _hover As Boolean
        Public Property ImageActive As Image
        Public Property Zoom As Integer = 10
        Public Sub New()
            Cursor = Cursors.Hand
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : MyBase.Image = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            _hover = True
            If ImageActive IsNot Nothing Then MyBase.Image = ImageActive
            Invalidate()
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            _hover = False
            MyBase.Image = _image
            Invalidate()
        End Sub
        Protected Overrides Sub OnPaint(pe As PaintEventArgs)
            Dim img = If(_hover AndAlso ImageActive IsNot Nothing, ImageActive, _image)
            If img Is Nothing OrElse SizeMode <> PictureBoxSizeMode.Zoom Then MyBase.OnPaint(pe) : Return
            ' Zoom: fit the image, smaller by Zoom pixels unless the mouse is over it.
            Dim shrink = If(_hover, 0, Zoom)
            Dim area As New Rectangle(shrink \ 2, shrink \ 2, Math.Max(1, Width - shrink), Math.Max(1, Height - shrink))
            Dim s = Math.Min(area.Width / img.Width, area.Height / img.Height)
            Dim w = CInt(img.Width * s), h = CInt(img.Height * s)
            pe.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic
            pe.Graphics.DrawImage(img, New Rectangle(area.X + (area.Width - w) \ 2, area.Y + (area.Height - h) \ 2, w, h))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Gives TargetControl rounded corners of radius ElipseRadius (a clipping Region, renewed when it resizes).
    Public Class BunifuElipse
        Inherits Component
        Private _target As Control, _radius As Integer = 5
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property ElipseRadius As Integer
            Get
                Return _radius
            End Get
            Set(value As Integer)
                _radius = value : Apply()
            End Set
        End Property
        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then RemoveHandler _target.SizeChanged, AddressOf Target_SizeChanged
                _target = value
                If _target IsNot Nothing Then AddHandler _target.SizeChanged, AddressOf Target_SizeChanged
                Apply()
            End Set
        End Property
        Private Sub Target_SizeChanged(sender As Object, e As EventArgs)
            Apply()
        End Sub
        Private Sub Apply()
            If _target Is Nothing OrElse _target.Width <= 0 OrElse _target.Height <= 0 Then Return
            Dim d = Math.Max(1, Math.Min(_radius * 2, Math.Min(_target.Width, _target.Height)))
            Dim w = _target.Width, h = _target.Height
            Using p As New GraphicsPath
                p.AddArc(0, 0, d, d, 180, 90)
                p.AddArc(w - d, 0, d, d, 270, 90)
                p.AddArc(w - d, h - d, d, d, 0, 90)
                p.AddArc(0, h - d, d, d, 90, 90)
                p.CloseFigure()
                Dim old = _target.Region
                _target.Region = New Region(p)
                If old IsNot Nothing Then old.Dispose()
            End Using
        End Sub
    End Class
End Namespace
