Imports System.ComponentModel
Imports VelmeRel.Controls
''' <summary>
''' Holds the chosen options in its own fields. Shown copies them into the controls, OK copies the
''' controls back, and Cancel leaves the fields as they were.
''' </summary>
Public Class frmFitData
    Implements IfrmFitData
    ''' <summary>Allowed options for fit method</summary>
    Enum FitMethodValue
        Polynomial
        Sphere
    End Enum
    ''' <summary>
    ''' False until the caller sets it, so the sphere option is disabled unless AllowSphereFit is
    ''' set to True before ShowDialog.
    ''' </summary>
    Private mAllowSphereFit As Boolean
    ''' <summary>
    ''' Stops rbtPolynomial_CheckedChanged from moving focus while Shown is still filling the
    ''' controls.
    ''' </summary>
    Private BeenShown As Boolean
    Private mFitMethod As FitMethodValue
    Private mRetainMaskedPoints As Boolean
    Private mPolynomialOrder As Integer
    ''' <summary>
    ''' Replaces the designer order box in the constructor. Range and value are read from this
    ''' control, not from nudPolynomialOrder, whose designer maximum of 4 is never used.
    ''' </summary>
    Private advnudPolynomialOrder As AdvancedNumericUpDown
    ''' <summary>Value set to 1 to allow sphere fitting.  Value set to 0 disallows sphere fitting, used in operations when sphere fitting does not make sense</summary>
    ''' <value>Boolean called mAllowSphereFit</value>
    ''' <returns>The value of Boolean mAllowSphereFit</returns>
    Public Property AllowSphereFit() As Boolean Implements IfrmFitData.AllowSphereFit
        Get
            Return mAllowSphereFit
        End Get
        Set(ByVal Value As Boolean)
            mAllowSphereFit = Value
        End Set
    End Property
    ''' <summary>Sets or retrieves the fit method value</summary>
    ''' <value>A fit method value</value>
    ''' <returns>A fit method value called mFitMethod</returns>
    Public Property FitMethod() As FitMethodValue Implements IfrmFitData.FitMethod
        Get
            Return mFitMethod
        End Get
        Set(ByVal Value As FitMethodValue)
            mFitMethod = Value
        End Set
    End Property
    ''' <summary>Sets or retrieves the polynomial order to be used when fitting a polynomial</summary>
    ''' <value>An Integer value between 1 and 3 corresponding to a 1st, 2nd, or 3rd order polynomial</value>
    ''' <returns>An Integer value between 1 and 3 called mPolynomialOrder</returns>
    Public Property PolynomialOrder() As Integer Implements IfrmFitData.PolynomialOrder
        Get
            Return mPolynomialOrder
        End Get
        Set(ByVal Value As Integer)
            ' The bounds come from the constructor, 1 and 3. For example, 4 or 0 throws and the
            ' stored order is left unchanged.
            If Value < CInt(advnudPolynomialOrder.Minimum) Or Value > CInt(advnudPolynomialOrder.Maximum) Then
                Throw New ArgumentOutOfRangeException("PolynomialOrder", "The allowable range for the PolynomialOrder property is [" & advnudPolynomialOrder.Minimum & "," & advnudPolynomialOrder.Maximum & "].")
            End If
            ' Only the field changes here. The order box picks it up the next time Shown runs.
            mPolynomialOrder = Value
        End Set
    End Property
    ''' <summary>Sets or retrieves the boolean tellig whether to retain masked points or not</summary>
    ''' <value>A boolean value</value>
    ''' <returns>A boolean value called mRetainMaskedPoints</returns>
    Public Property RetainMaskedPoints() As Boolean Implements IfrmFitData.RetainMaskedPoints
        Get
            Return mRetainMaskedPoints
        End Get
        Set(ByVal Value As Boolean)
            mRetainMaskedPoints = Value
        End Set
    End Property
    ''' <summary>Subroutine called when OK button is clicked.  This routine sets the public variables FitMethod, PolynomialOrder, and RetainMaskedPoints.  It also closes the Fit Data dialog.</summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' If neither button is checked, mFitMethod keeps its previous value.
        If rbtPolynomial.Checked Then
            mFitMethod = FitMethodValue.Polynomial
        ElseIf rbtSphere.Checked Then
            mFitMethod = FitMethodValue.Sphere
        End If
        ' The order is taken even when Sphere is chosen, so PolynomialOrder always reflects the
        ' box.
        mPolynomialOrder = CInt(advnudPolynomialOrder.Value)
        mRetainMaskedPoints = chkRetainMaskedPoints.Checked
        ' This is what ShowDialog returns to the caller. The fields above are new only when the
        ' result is OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>Subroutine called when Cancel button is clicked.  This routine closes the Fit Data dialog.</summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' The fields are not touched, so the properties still hold the values they had before the
        ' dialog opened.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>Function called when ShowDialog() is invoked</summary>
    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IfrmFitData.ShowDialog
        ' Shadows Form.ShowDialog so the dialog can be shown through IfrmFitData.
        Return MyBase.ShowDialog()
    End Function
    ''' <summary>Constructor for the Fit Data dialog box</summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' These handlers are attached by AddHandler because this field is not declared WithEvents.
        advnudPolynomialOrder = New AdvancedNumericUpDown
        AddHandler advnudPolynomialOrder.KeyDown, AddressOf advnudPolynomialOrder_KeyDown
        AddHandler advnudPolynomialOrder.Enter, AddressOf advnudPolynomialOrder_Enter
        AddHandler advnudPolynomialOrder.Validating, AddressOf advnudPolynomialOrder_Validating
        ' Takes position, size, decimal places and tab order from the designer control so the
        ' layout and tab sequence stay the same.
        advnudPolynomialOrder.Location = nudPolynomialOrder.Location
        advnudPolynomialOrder.Size = nudPolynomialOrder.Size
        advnudPolynomialOrder.DecimalPlaces = nudPolynomialOrder.DecimalPlaces
        advnudPolynomialOrder.TabIndex = nudPolynomialOrder.TabIndex

        ' The designer control is removed so that only one order box is on the form.
        Me.Controls.Remove(nudPolynomialOrder)
        Me.Controls.Add(advnudPolynomialOrder)

        ' Defaults: a 2nd order polynomial with masked points retained.
        mPolynomialOrder = 2
        mFitMethod = FitMethodValue.Polynomial
        mRetainMaskedPoints = True
        ' Minimum and Maximum are set before Value so that the value 2 lies inside the range when
        ' it is assigned.
        advnudPolynomialOrder.Minimum = 1
        advnudPolynomialOrder.Maximum = 3
        advnudPolynomialOrder.Value = mPolynomialOrder
    End Sub

#Region " Keydown Event Handlers for Controls "
    ''' <summary>
    ''' Escape in these controls closes the dialog the same way Cancel does.
    ''' </summary>
    Private Sub rbtPolynomial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbtPolynomial.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub
    Private Sub chkRetainMaskedPoints_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkRetainMaskedPoints.KeyDown
        If e.KeyCode = Keys.Escape Then
            Call Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub
    Private Sub advnudPolynomialOrder_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Escape Then
            Call Cancel_Button_Click(Me, New EventArgs)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Selecting all the text lets a typed digit replace the current order.
    ''' </summary>
    Private Sub advnudPolynomialOrder_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This handler was added in the constructor
        ' See Constructor
        advnudPolynomialOrder.Select(0, Me.advnudPolynomialOrder.Text.Length)
    End Sub
    Private Sub advnudPolynomialOrder_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
        ' Typed text is only checked when focus is moving to OK. Leaving for any other control
        ' silently restores the last valid value.
        If Me.ActiveControl IsNot OK_Button Then
            advnudPolynomialOrder.Text = advnudPolynomialOrder.Value
            Return
        End If

        If IsNumeric(Me.advnudPolynomialOrder.EnteredText) Then
            ' For example, 2 is inside 1..3 and passes, so validation succeeds and the OK click
            ' goes ahead.
            If CDbl(Me.advnudPolynomialOrder.EnteredText) >= advnudPolynomialOrder.Minimum And CDbl(Me.advnudPolynomialOrder.EnteredText) <= advnudPolynomialOrder.Maximum Then
                Return
            End If
        Else
            ' Non-numeric text is reset to the current value, but the check still fails below.
            advnudPolynomialOrder.Text = advnudPolynomialOrder.Value
        End If
        ' Cancelling keeps focus in the order box, so the dialog stays open until a valid order is
        ' entered.
        e.Cancel = True
        ' Formats the bounds with the box's decimal places. With 0 decimals, "F0" shows 1 and 3.
        MessageBox.Show("Enter a valid polynomial order value between " & Me.advnudPolynomialOrder.Minimum.ToString("F" & advnudPolynomialOrder.DecimalPlaces) & " and " & Me.advnudPolynomialOrder.Maximum.ToString("F" & advnudPolynomialOrder.DecimalPlaces) & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        advnudPolynomialOrder.Select(0, Me.advnudPolynomialOrder.Text.Length)
    End Sub
    ''' <summary>
    ''' Runs on every showing, so properties set before ShowDialog become the initial state of the
    ''' controls.
    ''' </summary>
    Private Sub frmFitData_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        advnudPolynomialOrder.Value = mPolynomialOrder
        ' When sphere fitting is not allowed, Polynomial is forced whatever FitMethod holds, and
        ' OK will then store Polynomial.
        If Not mAllowSphereFit Then
            rbtPolynomial.Checked = True
            rbtSphere.Enabled = False
            Me.ActiveControl = advnudPolynomialOrder
        Else
            rbtSphere.Enabled = True
            Select Case mFitMethod
                Case FitMethodValue.Polynomial
                    rbtPolynomial.Checked = True
                    Me.ActiveControl = advnudPolynomialOrder
                Case FitMethodValue.Sphere
                    rbtSphere.Checked = True
            End Select
        End If
        chkRetainMaskedPoints.Checked = mRetainMaskedPoints
        ' Set last so that the CheckedChanged events raised above do not move focus a second time.
        BeenShown = True
    End Sub
    Private Sub rbtPolynomial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtPolynomial.CheckedChanged
        ' The order label and box are usable only while Polynomial is selected.
        lblOrder.Enabled = rbtPolynomial.Checked
        advnudPolynomialOrder.Enabled = rbtPolynomial.Checked
        If rbtPolynomial.Checked Then
            If BeenShown Then
                Me.ActiveControl = advnudPolynomialOrder
            End If
        End If
    End Sub
End Class
