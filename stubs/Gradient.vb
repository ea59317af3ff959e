' Stand-in for the outside framework (MicroFour.StrataFrame): paints the themed controls' gradients.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Friend Module Gradient

        Friend Sub Fill(ByVal g As Graphics, ByVal area As Rectangle, ByVal fromColor As Color, ByVal toColor As Color, ByVal mode As LinearGradientMode)
            ' LinearGradientBrush throws on an empty rectangle, so skip painting.
            If area.Width > 0 AndAlso area.Height > 0 Then
                Using brush As New LinearGradientBrush(area, fromColor, toColor, mode)
                    g.FillRectangle(brush, area)
                End Using
            End If
        End Sub

    End Module

End Namespace
