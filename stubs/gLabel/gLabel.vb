' Stand-in for the third-party gLabel control, which no package registry serves: a Label that
' takes the designers' GlowState, ShadowColor and ShadowOffset and draws the text's shadow at
' that offset before the text itself. The glow effect is not drawn (every form sets it off).
Namespace gLabel
    Public Class gLabel
        Inherits Label

        Public Property GlowState As Boolean
        Public Property ShadowColor As Color = Color.Black
        Public Property ShadowOffset As Point

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not ShadowOffset.IsEmpty Then
                Dim align As String = TextAlign.ToString()
                Dim area As Rectangle = ClientRectangle
                area.Offset(ShadowOffset)
                Using format As New StringFormat(), shadow As New SolidBrush(ShadowColor)
                    format.Alignment = If(align.EndsWith("Left"), StringAlignment.Near, If(align.EndsWith("Right"), StringAlignment.Far, StringAlignment.Center))
                    format.LineAlignment = If(align.StartsWith("Top"), StringAlignment.Near, If(align.StartsWith("Bottom"), StringAlignment.Far, StringAlignment.Center))
                    e.Graphics.DrawString(Text, Font, shadow, area, format)
                End Using
            End If
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
