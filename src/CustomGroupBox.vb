''' <summary>
''' Paints a group box with a border in a settable colour, then covers a caption-sized strip six
''' pixels in from the left and writes the text there.
''' </summary>
Public Class CustomGroupBox
    Inherits GroupBox

    Private _borderColor As Color = Color.Black

    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value

        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim strSize As Size = TextRenderer.MeasureText(Me.Text, Me.Font)

        ' Draw the border
        Dim rect As Rectangle = Me.ClientRectangle


        ' Shifting the top down by half the text height puts the border line through the caption's
        ' middle; text 16 pixels high gives an 8-pixel offset.
        rect.Y = CInt(rect.Y + (strSize.Height / 2))
        rect.Height = CInt(rect.Height - (strSize.Height / 2))
        ControlPaint.DrawBorder(e.Graphics, rect, _borderColor, ButtonBorderStyle.Solid)

        ' Cut out space for the Text and draw it
        Dim textRect As Rectangle = Me.ClientRectangle

        textRect.X += 6
        textRect.Width = strSize.Width
        textRect.Height = strSize.Height
        Using backBrush As New SolidBrush(Me.BackColor), foreBrush As New SolidBrush(Me.ForeColor)
            ' Filling with the back colour first hides the border segment behind the caption
            ' before the text is drawn.
            e.Graphics.FillRectangle(backBrush, textRect)
            e.Graphics.DrawString(Me.Text, Me.Font, foreBrush, textRect)
        End Using
    End Sub

End Class
