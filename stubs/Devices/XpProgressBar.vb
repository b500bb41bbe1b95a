' Stand-in for the XpProgressBar control of the Framework.Controls library, which can't be had
' here: a progress bar drawn with its text on it.
Namespace Framework.Controls

    Public Class XpProgressBar
        Inherits Control

        Public Property SteepDistance() As Integer
        Public Property PositionMin() As Integer
        Public Property PositionMax() As Integer = 100
        Public Property Position() As Integer

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            e.Graphics.Clear(SystemColors.Control)
            Dim span As Integer = Math.Max(1, PositionMax - PositionMin)
            Dim fraction As Single = Math.Max(0, Math.Min(1, CSng(Position - PositionMin) / span))
            e.Graphics.FillRectangle(Brushes.LimeGreen, 0, 0, ClientSize.Width * fraction, ClientSize.Height)
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor)
        End Sub
    End Class

End Namespace
