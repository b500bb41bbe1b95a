Namespace VelmeRel.AtalasoftSupport

    ''' <summary>
    ''' Mirrors the Form members that callers need to place and show the selector. The class
    ''' implements each one with a wrapper whose name ends in 1, and the wrapper forwards to the
    ''' Form's own member of the same name.
    ''' </summary>
    Public Interface IfrmShapeSelector
        Property FormBorderStyle() As FormBorderStyle
        Property MDIParent() As Form
        Property Text() As String
        Property Location() As Point
        Property Size() As Size
        Property TopMost() As Boolean
        Sub Show()
    End Interface

    ''' <summary>
    ''' The one tool window where the user picks the shape (rectangle or ellipse) that the crop,
    ''' mask and partition tools draw.
    ''' </summary>
    Public Class frmShapeSelector
        Inherits Form
        Implements IfrmShapeSelector

        ''' <summary>
        ''' The constructor makes one radio button per member, in the order Enum.GetValues returns
        ''' them (by value). Rectangular is placed at y=8 and Elliptical at y=34, so a new member
        ''' here also gets its own button.
        ''' </summary>
        Public Enum ShapeValue
            Rectangular
            Elliptical
        End Enum

        ''' <summary>
        ''' Raised only when Shape really changes, and only after every button already shows the new
        ''' value.
        ''' </summary>
        Public Event ShapeChanged(ByVal PreviousShape As ShapeValue, ByVal CurrentShape As ShapeValue)

        ''' <summary>
        ''' Kept across closes; the accessor checks IsDisposed before reusing it.
        ''' </summary>
        Private Shared mInstance As frmShapeSelector
        Private mShape As ShapeValue = ShapeValue.Rectangular
        ''' <summary>
        ''' Holds one button per ShapeValue, each tagged with its value. The Shape setter walks this
        ''' list to keep the check marks in step.
        ''' </summary>
        Private ReadOnly mButtons As New List(Of RadioButton)

        ''' <summary>The shared selector; a new one replaces a closed one and keeps its shape.</summary>
        Public Shared ReadOnly Property thefrmShapeSelector() As frmShapeSelector
            Get
                ' A new form is built the first time, and again once the old one is disposed.
                ' OnFormClosing lets non-user closes go through, and those dispose the form.
                If mInstance Is Nothing OrElse mInstance.IsDisposed Then
                    ' ShapeChangedEvent is the hidden delegate field VB makes for the event.
                    ' Copying it moves the subscribers of the disposed form to the new one.
                    Dim shape As ShapeValue = If(mInstance Is Nothing, ShapeValue.Rectangular, mInstance.mShape)
                    Dim handlers As ShapeChangedEventHandler = If(mInstance Is Nothing, Nothing, mInstance.ShapeChangedEvent)
                    mInstance = New frmShapeSelector
                    ' Shape is set before the handlers come back. If the carried shape is
                    ' Elliptical, the setter raises ShapeChanged with no listeners yet, so old
                    ' subscribers are not told of a change they never saw.
                    mInstance.Shape = shape
                    mInstance.ShapeChangedEvent = handlers
                End If
                Return mInstance
            End Get
        End Property

        ''' <summary>
        ''' Private, so the only way to get an instance is thefrmShapeSelector.
        ''' </summary>
        Private Sub New()
            Text = "Shape Selector"
            ShowInTaskbar = False
            MaximizeBox = False
            MinimizeBox = False
            ClientSize = New Size(150, 64)
            Dim y As Integer = 8
            For Each s As ShapeValue In [Enum].GetValues(GetType(ShapeValue))
                Dim b As New RadioButton
                b.Text = s.ToString
                b.Tag = s
                b.SetBounds(12, y, 126, 22)
                ' The field initializer has already run, so mShape is Rectangular here and that
                ' button starts checked.
                b.Checked = (s = mShape)
                ' The handler is attached after Checked is set, so setting up the first check does
                ' not pass through Shape.
                AddHandler b.CheckedChanged, AddressOf Button_CheckedChanged
                mButtons.Add(b)
                Controls.Add(b)
                y += 26
            Next
        End Sub

        Private Sub Button_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' CheckedChanged fires for the button being unchecked too. Only the newly checked one
            ' writes Shape.
            Dim b As RadioButton = CType(sender, RadioButton)
            If b.Checked Then Shape = CType(b.Tag, ShapeValue)
        End Sub

        Public Property Shape() As ShapeValue
            Get
                Return mShape
            End Get
            Set(ByVal value As ShapeValue)
                ' mShape is updated before the loop. Checking a button in the loop calls back into
                ' this setter with the same value, and it returns here instead of raising the
                ' event again.
                If value = mShape Then Return
                Dim previous As ShapeValue = mShape
                mShape = value
                For Each b As RadioButton In mButtons
                    b.Checked = (CType(b.Tag, ShapeValue) = value)
                Next
                RaiseEvent ShapeChanged(previous, value)
            End Set
        End Property

        ''' <summary>Closing only hides the selector, so its shape stays in force.</summary>
        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            ' Only a close by the user is turned into a hide. Other reasons, such as the
            ' application or an MDI parent closing, go ahead and dispose the form.
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                Hide()
            End If
            ' The base is still called, so FormClosing handlers see e.Cancel already set.
            MyBase.OnFormClosing(e)
        End Sub

        ''' <summary>
        ''' Each wrapper carries the suffix 1 because the Form already has a member with the
        ''' interface's name; it only forwards to that member.
        ''' </summary>
        Public Property MDIParent1() As Form Implements IfrmShapeSelector.MDIParent
            Get
                Return MdiParent
            End Get
            Set(ByVal value As Form)
                MdiParent = value
            End Set
        End Property

        Public Property FormBorderStyle1() As FormBorderStyle Implements IfrmShapeSelector.FormBorderStyle
            Get
                Return FormBorderStyle
            End Get
            Set(ByVal value As FormBorderStyle)
                FormBorderStyle = value
            End Set
        End Property

        Public Property Text1() As String Implements IfrmShapeSelector.Text
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Property Location1() As Point Implements IfrmShapeSelector.Location
            Get
                Return Location
            End Get
            Set(ByVal value As Point)
                Location = value
            End Set
        End Property

        Public Property Size1() As Size Implements IfrmShapeSelector.Size
            Get
                Return Size
            End Get
            Set(ByVal value As Size)
                Size = value
            End Set
        End Property

        Public Property TopMost1() As Boolean Implements IfrmShapeSelector.TopMost
            Get
                Return TopMost
            End Get
            Set(ByVal value As Boolean)
                TopMost = value
            End Set
        End Property

        Public Sub Show1() Implements IfrmShapeSelector.Show
            Show()
        End Sub
    End Class

End Namespace
