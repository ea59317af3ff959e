' Stand-in for the outside framework (MicroFour.StrataFrame): a form header with a gradient, a title and detail text.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class GradientFormHeader
        Inherits System.Windows.Forms.Control

        Private _title As String = String.Empty
        Private _detailText As String = String.Empty

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        Public Property Title() As String
            Get
                Return Me._title
            End Get
            Set(ByVal value As String)
                Me._title = value
                Me.Invalidate()
            End Set
        End Property

        Public Property DetailText() As String
            Get
                Return Me._detailText
            End Get
            Set(ByVal value As String)
                Me._detailText = value
                Me.Invalidate()
            End Set
        End Property

        Public Property PrimaryGradient As Color = Color.White
        Public Property SecondaryGradient As Color = Color.SteelBlue
        Public Property TitleColor As Color = Color.Black
        Public Property ParentContainer As System.Windows.Forms.ContainerControl
        Public Property PropertyToLocalize As String
        Public Property SpecialEffect As ApplicationThemeEffects
        Public Property TitleShadow As Boolean
        Public Property TitleShadowAlpha As Integer
        Public Property TitleShadowColor As Color

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            If Me.Width > 0 AndAlso Me.Height > 0 Then
                Using brush As New LinearGradientBrush(Me.ClientRectangle, Me.PrimaryGradient, Me.SecondaryGradient, LinearGradientMode.Horizontal)
                    e.Graphics.FillRectangle(brush, Me.ClientRectangle)
                End Using
            End If
            Using titleFont As New Font(Me.Font.FontFamily, 14, FontStyle.Bold), titleBrush As New SolidBrush(Me.TitleColor)
                e.Graphics.DrawString(Me._title, titleFont, titleBrush, 10, 6)
            End Using
            Using detailBrush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(Me._detailText, Me.Font, detailBrush, New RectangleF(12, 32, Me.Width - 24, Me.Height - 32))
            End Using
            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
