Namespace VelmeRel.Controls

    ''' <summary>
    ''' A drop-down list whose items show an image before their text.
    ''' </summary>
    Public Class AdvancedCombobox
        Inherits ComboBox

        ''' <summary>
        ''' Pairs a text with an optional image. ToString gives the text, which OnDrawItem draws.
        ''' </summary>
        Public Class AdvancedComboBoxItem
            Public ReadOnly Text As String
            Public ReadOnly Image As Image
            Public Sub New(ByVal text As String, ByVal image As Image)
                Me.Text = text
                Me.Image = image
            End Sub
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Sub New()
            ' DropDownList stops typed text. OwnerDrawFixed hands the painting of every item to
            ' OnDrawItem.
            DropDownStyle = ComboBoxStyle.DropDownList
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            ' Index is -1 when there is no item to draw, and then only the background and focus
            ' rectangle are painted.
            If e.Index >= 0 Then
                Dim item As Object = Items(e.Index)
                Dim textLeft As Integer = e.Bounds.Left
                Dim withImage As AdvancedComboBoxItem = TryCast(item, AdvancedComboBoxItem)
                If withImage IsNot Nothing AndAlso withImage.Image IsNot Nothing Then
                    ' The image is a square the height of the row, and the text moves right by
                    ' that plus a 2 px gap. For example, a 16 px row gives a 16×16 image with the
                    ' text at Left+18.
                    Dim side As Integer = e.Bounds.Height
                    e.Graphics.DrawImage(withImage.Image, New Rectangle(e.Bounds.Left, e.Bounds.Top, side, side))
                    textLeft += side + 2
                End If
                ' Items that are not AdvancedComboBoxItem are drawn by their ToString, with no
                ' indent.
                TextRenderer.DrawText(e.Graphics, item.ToString(), e.Font, New Point(textLeft, e.Bounds.Top), e.ForeColor)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

    End Class

End Namespace
