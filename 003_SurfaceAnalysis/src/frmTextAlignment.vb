' Lets the user choose one of the nine ContentAlignment positions with nine radio buttons. The
' Alignment property converts in both directions: reading it returns the value for the checked
' button, and setting it checks the button that matches. The constructor adds a hover label to
' each button and checks the button for the starting value.
Partial Public Class frmTextAlignment

	Private tltpTopLeft As ToolTip
	Private tltpTopCenter As ToolTip
	Private tltpTopRight As ToolTip
	Private tltpMiddleLeft As ToolTip
	Private tltpMiddleCenter As ToolTip
	Private tltpMiddleRight As ToolTip
	Private tltpBottomLeft As ToolTip
	Private tltpBottomCenter As ToolTip
	Private tltpBottomRight As ToolTip

	''' <summary>
	''' Starts as MiddleCenter, so a new form opens with the center button checked. It is also the
	''' value the getter returns when no button is checked.
	''' </summary>
	Private mAlignment As ContentAlignment = ContentAlignment.MiddleCenter

	Public Property Alignment() As System.Drawing.ContentAlignment

		Get
			' The first checked button in this order decides the result, which is stored in
			' mAlignment. For example, if only rbtBottomRight is checked, every earlier test
			' fails, the last branch runs, and the getter returns BottomRight.
			If rbtTopLeft.Checked Then
				Me.mAlignment = ContentAlignment.TopLeft
			ElseIf rbtTopCenter.Checked Then
				Me.mAlignment = ContentAlignment.TopCenter
			ElseIf rbtTopRight.Checked Then
				Me.mAlignment = ContentAlignment.TopRight
			ElseIf rbtMiddleLeft.Checked Then
				Me.mAlignment = ContentAlignment.MiddleLeft
			ElseIf rbtMiddleCenter.Checked Then
				Me.mAlignment = ContentAlignment.MiddleCenter
			ElseIf rbtMiddleRight.Checked Then
				Me.mAlignment = ContentAlignment.MiddleRight
			ElseIf rbtBottomLeft.Checked Then
				Me.mAlignment = ContentAlignment.BottomLeft
			ElseIf rbtBottomCenter.Checked Then
				Me.mAlignment = ContentAlignment.BottomCenter
			ElseIf rbtBottomRight.Checked Then
				Me.mAlignment = ContentAlignment.BottomRight
			End If

			Return Me.mAlignment

		End Get

		Set(ByVal Value As System.Drawing.ContentAlignment)
			' Stores the value and checks the matching button, so the getter reads it back.
			Me.mAlignment = Value
			' If the value is not one of the nine named members, every button ends up unchecked.
			' The getter then falls through all its tests and returns the stored value as it is.
			Me.rbtTopLeft.Checked = (Value = ContentAlignment.TopLeft)
			Me.rbtTopCenter.Checked = (Value = ContentAlignment.TopCenter)
			Me.rbtTopRight.Checked = (Value = ContentAlignment.TopRight)
			Me.rbtMiddleLeft.Checked = (Value = ContentAlignment.MiddleLeft)
			Me.rbtMiddleCenter.Checked = (Value = ContentAlignment.MiddleCenter)
			Me.rbtMiddleRight.Checked = (Value = ContentAlignment.MiddleRight)
			Me.rbtBottomLeft.Checked = (Value = ContentAlignment.BottomLeft)
			Me.rbtBottomCenter.Checked = (Value = ContentAlignment.BottomCenter)
			Me.rbtBottomRight.Checked = (Value = ContentAlignment.BottomRight)
		End Set
	End Property

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Set up tooltips
		Me.tltpTopLeft = New ToolTip()
		' Each button gets its own ToolTip instance, kept in a field, with a label that names its
		' position. This runs after InitializeComponent so the buttons already exist.
		Me.tltpTopLeft.SetToolTip(Me.rbtTopLeft, "Top Left")
		Me.tltpTopCenter = New ToolTip()
		Me.tltpTopCenter.SetToolTip(Me.rbtTopCenter, "Top Center")
		Me.tltpTopRight = New ToolTip()
		Me.tltpTopRight.SetToolTip(Me.rbtTopRight, "Top Right")
		Me.tltpMiddleLeft = New ToolTip()
		Me.tltpMiddleLeft.SetToolTip(Me.rbtMiddleLeft, "Middle Left")
		Me.tltpMiddleCenter = New ToolTip()
		Me.tltpMiddleCenter.SetToolTip(Me.rbtMiddleCenter, "Middle Center")
		Me.tltpMiddleRight = New ToolTip()
		Me.tltpMiddleRight.SetToolTip(Me.rbtMiddleRight, "Middle Right")
		Me.tltpBottomLeft = New ToolTip()
		Me.tltpBottomLeft.SetToolTip(Me.rbtBottomLeft, "Bottom Left")
		Me.tltpBottomCenter = New ToolTip()
		Me.tltpBottomCenter.SetToolTip(Me.rbtBottomCenter, "Bottom Center")
		Me.tltpBottomRight = New ToolTip()
		Me.tltpBottomRight.SetToolTip(Me.rbtBottomRight, "Bottom Right")

		' mAlignment still holds its initial MiddleCenter here, so this selection checks
		' rbtMiddleCenter.
		Select Case mAlignment
			Case ContentAlignment.TopLeft
				Me.rbtTopLeft.Checked = True
			Case ContentAlignment.TopCenter
				Me.rbtTopCenter.Checked = True
			Case ContentAlignment.TopRight
				Me.rbtTopRight.Checked = True
			Case ContentAlignment.MiddleLeft
				Me.rbtMiddleLeft.Checked = True
			Case ContentAlignment.MiddleCenter
				Me.rbtMiddleCenter.Checked = True
			Case ContentAlignment.MiddleRight
				Me.rbtMiddleRight.Checked = True
			Case ContentAlignment.BottomLeft
				Me.rbtBottomLeft.Checked = True
			Case CType(0, ContentAlignment)
				Me.rbtBottomLeft.Checked = True
			Case ContentAlignment.BottomRight
				Me.rbtBottomRight.Checked = True
		End Select

	End Sub

End Class
