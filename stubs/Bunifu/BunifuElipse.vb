' Stand-in for Bunifu UI's BunifuElipse (namespace ns1): rounds a control's corners with a Region.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace ns1

    ''' <summary>Gives TargetControl rounded corners of radius ElipseRadius, kept up to date on resize.</summary>
    Public Class BunifuElipse
        Inherits Component

        Private _radius As Integer = 5
        Private _target As Control

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ElipseRadius As Integer
            Get
                Return _radius
            End Get
            Set(value As Integer)
                _radius = Math.Max(0, value)
                Apply()
            End Set
        End Property

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target Is value Then Return
                If _target IsNot Nothing Then
                    RemoveHandler _target.Resize, AddressOf OnTargetChanged
                    RemoveHandler _target.HandleCreated, AddressOf OnTargetChanged
                End If
                _target = value
                If _target IsNot Nothing Then
                    AddHandler _target.Resize, AddressOf OnTargetChanged
                    AddHandler _target.HandleCreated, AddressOf OnTargetChanged
                End If
                Apply()
            End Set
        End Property

        Private Sub OnTargetChanged(sender As Object, e As EventArgs)
            Apply()
        End Sub

        ''' <summary>Sets the target's Region to a rounded rectangle of its current size.</summary>
        Private Sub Apply()
            If _target Is Nothing Then Return
            Dim w As Integer = _target.Width, h As Integer = _target.Height
            If w <= 0 OrElse h <= 0 Then Return
            Dim old As Region = _target.Region
            If _radius = 0 Then
                _target.Region = Nothing
            Else
                Dim d As Integer = Math.Min(_radius * 2, Math.Min(w, h))
                Using p As New GraphicsPath()
                    p.AddArc(0, 0, d, d, 180, 90)
                    p.AddArc(w - d, 0, d, d, 270, 90)
                    p.AddArc(w - d, h - d, d, d, 0, 90)
                    p.AddArc(0, h - d, d, d, 90, 90)
                    p.CloseFigure()
                    _target.Region = New Region(p)
                End Using
            End If
            If old IsNot Nothing Then old.Dispose()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then TargetControl = Nothing
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
