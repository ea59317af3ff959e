' Stand-in for the outside framework (MicroFour.StrataFrame): a container with a gradient title bar over its child controls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class ThemedContainer
        Inherits System.Windows.Forms.Panel
        Implements ISupportInitialize

        Private Const TitleBarHeight As Integer = 25

        Public Sub New()
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
            ' The top padding keeps docked child controls below the 25-pixel title bar that
            ' OnPaint draws.
            Me.Padding = New System.Windows.Forms.Padding(2, TitleBarHeight + 2, 2, 2)
        End Sub

        Public Property Title As String
        Public Property TitlePrimaryColor As Color = Color.White
        Public Property TitleSecondaryColor As Color = Color.SteelBlue
        Public Property CloseButtonStyle As CloseButtonType
        Public Property MinimizeBodyBehavior As MinimizeBodyBehaviorType
        Public Property ParentContainer As System.Windows.Forms.ContainerControl
        Public Property SpecialEffect As ApplicationThemeEffects
        Public Property TitleShadow As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            Gradient.Fill(e.Graphics, New Rectangle(0, 0, Me.Width, TitleBarHeight), Me.TitlePrimaryColor, Me.TitleSecondaryColor, LinearGradientMode.Horizontal)
            Using titleFont As New Font(Me.Font, FontStyle.Bold), titleBrush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(Me.Title, titleFont, titleBrush, 6, 6)
            End Using
            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
