' Stand-in for the outside framework (MicroFour.StrataFrame): a form header with a gradient, a title and detail text.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class GradientFormHeader
        Inherits System.Windows.Forms.Control

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        Public Property Title As String
        Public Property DetailText As String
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
            Gradient.Fill(e.Graphics, Me.ClientRectangle, Me.PrimaryGradient, Me.SecondaryGradient, LinearGradientMode.Horizontal)
            ' TitleShadow, TitleShadowColor, TitleShadowAlpha and SpecialEffect are never read, so
            ' this stub draws no title shadow, unlike the framework's header when TitleShadow is
            ' set.
            Using titleFont As New Font(Me.Font.FontFamily, 14, FontStyle.Bold), titleBrush As New SolidBrush(Me.TitleColor)
                e.Graphics.DrawString(Me.Title, titleFont, titleBrush, 10, 6)
            End Using
            Using detailBrush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(Me.DetailText, Me.Font, detailBrush, New RectangleF(12, 32, Me.Width - 24, Me.Height - 32))
            End Using
            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
