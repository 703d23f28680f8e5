''' <summary>
''' A drop-down of named colours that draws a swatch of each colour beside its name.
''' </summary>
Public Class ColorPicker
    Inherits ComboBox

    ''' <summary>
    ''' OnDrawItem and SelectedValue cast every entry of Items to ColorItem, so the list should hold
    ''' nothing else; ToString supplies the text shown.
    ''' </summary>
    Public Class ColorItem
        Public Property Color As Color

        Public Overrides Function ToString() As String
            Return Color.Name
        End Function
    End Class

    Public Sub AddDigitColors()
        Items.Clear()
        ' Sixteen colours are added in this order after the clear, so calling it again never
        ' doubles them.
        For Each c As Color In {Color.White, Color.Silver, Color.Gray, Color.Black, Color.Red, Color.Maroon, Color.Yellow, Color.Olive,
                                Color.Lime, Color.Green, Color.Aqua, Color.Teal, Color.Blue, Color.Navy, Color.Fuchsia, Color.Purple}
            Items.Add(New ColorItem With {.Color = c})
        Next
    End Sub

    ''' <summary>
    ''' Selects the item of this colour; a colour that no item has changes nothing.
    ''' </summary>
    Public Shadows WriteOnly Property SelectedValue As Color
        Set(ByVal value As Color)
            For Each item As ColorItem In Items
                ' ToArgb ignores names, so Color.Teal matches an unnamed colour of equal value;
                ' the loop runs on, so with two matches the later one stays selected.
                If item.Color.ToArgb() = value.ToArgb() Then SelectedItem = item
            Next
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        e.DrawBackground()
        If e.Index >= 0 Then
            Dim item As ColorItem = Items(e.Index)
            ' For a 16-pixel row the swatch is 20 by 11, and the text starts 26 pixels in.
            Dim swatch As New Rectangle(e.Bounds.Left + 2, e.Bounds.Top + 2, 20, e.Bounds.Height - 5)
            Using brush As New SolidBrush(item.Color)
                e.Graphics.FillRectangle(brush, swatch)
            End Using
            e.Graphics.DrawRectangle(Pens.Black, swatch)
            TextRenderer.DrawText(e.Graphics, item.ToString(), e.Font, New Point(swatch.Right + 4, e.Bounds.Top + 1), e.ForeColor)
        End If
        e.DrawFocusRectangle()
        MyBase.OnDrawItem(e)
    End Sub
End Class
