Imports Atalasoft.Imaging.Annotate

Namespace VelmeRel.dotAnnotateExtensions

    ''' <summary>The text drawn beside a line annotation.</summary>
    Public Class AnnotationLabel
        ''' <summary>
        ''' Starts as "", so Draw skips the label until text is given.
        ''' </summary>
        Public Property Text() As String = ""
    End Class

    ''' <summary>
    ''' A straight line from StartPoint to EndPoint (image pixels), drawn with its label; Location
    ''' is the start and Size the step to the end.
    ''' </summary>
    Public Class LineAnnotation
        Inherits Annotation

        Public Property LineColor() As Color = Color.Blue
        ''' <summary>
        ''' Read-only with an initialiser, so it is the same label object for the annotation's whole
        ''' life; change its Text in place.
        ''' </summary>
        Public ReadOnly Property LineLabel() As New AnnotationLabel

        Public Sub New(ByVal StartPoint As PointF, ByVal EndPoint As PointF)
            Me.StartPoint = StartPoint
            Me.EndPoint = EndPoint
        End Sub

        Public Property StartPoint() As PointF
            Get
                Return Location
            End Get
            Set(ByVal value As PointF)
                ' The end is read before Location moves, so it stays put. For example, start
                ' (0,0), end (10,5), new start (2,2) gives Location (2,2) and Size (8,3), with the
                ' end still at (10,5). Size goes negative when the end lies left of or above the
                ' start.
                Dim e As PointF = EndPoint
                Location = value
                Size = New SizeF(e.X - value.X, e.Y - value.Y)
            End Set
        End Property

        Public Property EndPoint() As PointF
            Get
                Return New PointF(Location.X + Size.Width, Location.Y + Size.Height)
            End Get
            Set(ByVal value As PointF)
                Size = New SizeF(value.X - Location.X, value.Y - Location.Y)
            End Set
        End Property

        Public Overrides Sub Draw(ByVal g As Graphics)
            ' A selected line is drawn yellow instead of LineColor, 2 pixels wide.
            Using p As New Pen(If(Selected, Color.Yellow, LineColor), 2)
                g.DrawLine(p, StartPoint, EndPoint)
            End Using
            If Not String.IsNullOrEmpty(LineLabel.Text) Then
                Using f As New Font(FontFamily.GenericSansSerif, 8)
                    ' Uses a fixed blue brush and an 8-point font; the label's own Color, Font and
                    ' Anchor aren't used here.
                    g.DrawString(LineLabel.Text, f, Brushes.Blue, StartPoint)
                End Using
            End If
        End Sub

        ''' <summary>Whether the point lies within tolerance of the line.</summary>
        Public Overrides Function HitTest(ByVal point As PointF, ByVal tolerance As Single) As Boolean
            Dim a As PointF = StartPoint, b As PointF = EndPoint
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y
            Dim len2 As Double = dx * dx + dy * dy
            ' t is where the point projects onto the line, clamped to 0..1 so distance is measured
            ' to the segment. For example, a (0,0), b (10,0), point (15,3): t = 150/100, clamped
            ' to 1, so the nearest point is (10,0) at about 5.83.
            Dim t As Double = If(len2 = 0, 0, Math.Max(0, Math.Min(1, ((point.X - a.X) * dx + (point.Y - a.Y) * dy) / len2)))
            Dim px As Double = a.X + t * dx - point.X, py As Double = a.Y + t * dy - point.Y
            ' The tolerance used is never below 2.
            Return Math.Sqrt(px * px + py * py) <= Math.Max(tolerance, 2)
        End Function
    End Class

End Namespace
