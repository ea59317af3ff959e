' Stand-in for the outside framework (MicroFour.StrataFrame): a container with a gradient title bar over its child controls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class ThemedContainer
        Inherits System.Windows.Forms.Panel
        Implements ISupportInitialize

        Private Const TitleBarHeight As Integer = 25
        Private _title As String = String.Empty

        Public Sub New()
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
            Me.Padding = New System.Windows.Forms.Padding(2, TitleBarHeight + 2, 2, 2)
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
            Dim bar As New Rectangle(0, 0, Me.Width, TitleBarHeight)
            If bar.Width > 0 Then
                Using brush As New LinearGradientBrush(bar, Me.TitlePrimaryColor, Me.TitleSecondaryColor, LinearGradientMode.Horizontal)
                    e.Graphics.FillRectangle(brush, bar)
                End Using
            End If
            Using titleFont As New Font(Me.Font, FontStyle.Bold), titleBrush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(Me._title, titleFont, titleBrush, 6, 6)
            End Using
            MyBase.OnPaint(e)
        End Sub

    End Class

End Namespace
