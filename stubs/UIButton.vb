' Stand-in for the Janus UIButton control, which no registry serves: a Windows Forms button that
' paints the gradient of its StateStyles.FormatStyle when UseThemes is off.
Namespace Janus.Windows.UI
    Public Enum BackgroundGradientMode
        None = 0
        Horizontal = 1
        Vertical = 2
        ForwardDiagonal = 3
        BackwardDiagonal = 4
    End Enum
End Namespace

Namespace Janus.Windows.EditControls

    Public Class UIButtonFormatStyle
        Public Property BackColor As Color = SystemColors.Control
        Public Property BackColorGradient As Color = Color.Empty
        Public Property BackgroundGradientMode As Janus.Windows.UI.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.None
        Public Property ForeColor As Color = SystemColors.ControlText
    End Class

    Public Class UIButtonStateStyles
        Public ReadOnly Property FormatStyle As New UIButtonFormatStyle
    End Class

    Public Class UIButton
        Inherits Button

        Public ReadOnly Property StateStyles As New UIButtonStateStyles
        Public Property UseThemes As Boolean = True

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If UseThemes Then
                MyBase.OnPaint(e)
                Return
            End If
            Dim style As UIButtonFormatStyle = StateStyles.FormatStyle
            Dim area As Rectangle = ClientRectangle
            If style.BackgroundGradientMode = Janus.Windows.UI.BackgroundGradientMode.None OrElse style.BackColorGradient.IsEmpty Then
                e.Graphics.Clear(style.BackColor)
            Else
                Using brush As New Drawing2D.LinearGradientBrush(area, style.BackColor, style.BackColorGradient, CType(style.BackgroundGradientMode - 1, Drawing2D.LinearGradientMode))
                    e.Graphics.FillRectangle(brush, area)
                End Using
            End If
            ControlPaint.DrawBorder(e.Graphics, area, style.BackColorGradient, ButtonBorderStyle.Solid)
            TextRenderer.DrawText(e.Graphics, Text, Font, area, style.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
