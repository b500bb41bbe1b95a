' Lets the user choose an image filter type and edit its settings in a property grid, then exposes
' the chosen settings through read-only properties. Each filter type has its own properties
' object. A constructor creates the first one, and the combo box handler creates the others the
' first time their type is picked. Each object is then kept, so edits survive switching away and
' back. The string myFilterType picks which object every getter reads. For the custom-weighted
' average, a square grid of Single weights is edited in an ArrayElementEditor placed under the
' property grid, and the form grows to fit it.
Imports VelmeRel.Controls
Public Class frmFilterProperties
    ''' <summary>
    ''' One properties object per filter type. Each stays Nothing until its type is first shown and
    ''' is reused after that.
    ''' </summary>
    Dim myFilterAverageProperties As FilterAverageProperties
    Dim myFilterVelmeRelAverageProperties As FilterVelmeRelAverageProperties
    Dim myFilterCustomWeightedAverageProperties As FilterCustomWeightedAverageProperties
    Dim myFilterLSFProperties As FilterLSFProperties
    Dim myFilterMedianProperties As FilterMedianProperties
    Dim myFilterEdgeProperties As FilterEdgeProperties
    ''' <summary>
    ''' Name of the current filter. It must match the combo box item strings exactly, because every
    ''' Select Case below compares against them.
    ''' </summary>
    Dim myFilterType As String
    ''' <summary>
    ''' Square weight grid for the custom-weighted average. The same reference is handed to that
    ''' type's properties object and to the element editor.
    ''' </summary>
    Dim myKernelArray(,) As Single
    Dim myElementDisplay As ArrayElementEditor
    ''' <summary>
    ''' Client size captured right after InitializeComponent. It is restored before each layout
    ''' change so the editor's extra height never accumulates.
    ''' </summary>
    Dim myOrigClientSize As Drawing.Size

    Public ReadOnly Property FilterType() As String
        Get
            ' Any name outside these six falls through the Select and the getter returns Nothing.
            Select Case myFilterType
                Case "Average"
                    Return "Average"
                Case "VelmeRel Average"
                    Return "VelmeRel Average"
                Case "Custom-Weighted Average"
                    Return "Custom-Weighted Average"
                Case "LSF"
                    Return "LSF"
                Case "Median"
                    Return "Median"
                Case "Edge"
                    Return "Edge"
            End Select
        End Get
    End Property

    ''' <summary>
    ''' VelmeRel Average and Edge have fixed sizes of 5 and 3. The others read their own properties
    ''' object, which must exist for the current type. An unknown name gives 0.
    ''' </summary>
    Public ReadOnly Property KernelSize() As Byte
        Get
            Select Case myFilterType
                Case "Average"
                    Return myFilterAverageProperties.KernelSize
                Case "VelmeRel Average"
                    Return 5
                Case "Custom-Weighted Average"
                    Return myFilterCustomWeightedAverageProperties.KernelSize
                Case "LSF"
                    Return myFilterLSFProperties.KernelSize
                Case "Median"
                    Return myFilterMedianProperties.KernelSize
                Case "Edge"
                    Return 3
            End Select
        End Get
    End Property

    ''' <summary>
    ''' These four always read the VelmeRel object, whatever filter is current, so they are valid
    ''' only once that object has been created.
    ''' </summary>
    Public ReadOnly Property OuterKernelSize() As Byte
        Get
            Return myFilterVelmeRelAverageProperties.OuterKernelSize
        End Get
    End Property

    Public ReadOnly Property InnerKernelSize() As Byte
        Get
            Return myFilterVelmeRelAverageProperties.InnerKernelSize
        End Get
    End Property

    Public ReadOnly Property OuterKernelWeight() As Byte
        Get
            Return myFilterVelmeRelAverageProperties.OuterKernelWeight
        End Get
    End Property

    Public ReadOnly Property InnerKernelWeight() As Byte
        Get
            Return myFilterVelmeRelAverageProperties.InnerKernelWeight
        End Get
    End Property

    Public Property KernelArray() As Single(,)
        Get
            Return myKernelArray
        End Get
        Set(ByVal Value As Single(,))
            myKernelArray = Value
        End Set
    End Property

    Public ReadOnly Property ElementDisplay() As ArrayElementEditor
        Get
            Return myElementDisplay
        End Get
    End Property

    ''' <summary>
    ''' Reads the object of the current type, so that object must exist. An unknown type name yields
    ''' False.
    ''' </summary>
    Public ReadOnly Property MaskFlag() As Boolean
        Get
            Select Case myFilterType
                Case "Average"
                    Return myFilterAverageProperties.MaskFlag
                Case "VelmeRel Average"
                    Return myFilterVelmeRelAverageProperties.MaskFlag
                Case "Custom-Weighted Average"
                    Return myFilterCustomWeightedAverageProperties.MaskFlag
                Case "LSF"
                    Return myFilterLSFProperties.MaskFlag
                Case "Median"
                    Return myFilterMedianProperties.MaskFlag
                Case "Edge"
                    Return myFilterEdgeProperties.MaskFlag
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Edge exposes this value under the name LSFFlag, while the others use LSF_Edge. There is no
    ''' LSF case, so that type and unknown names yield False.
    ''' </summary>
    Public ReadOnly Property LSFFlag() As Boolean
        Get
            Select Case myFilterType
                Case "Average"
                    Return myFilterAverageProperties.LSF_Edge
                Case "VelmeRel Average"
                    Return myFilterVelmeRelAverageProperties.LSF_Edge
                Case "Custom-Weighted Average"
                    Return myFilterCustomWeightedAverageProperties.LSF_Edge
                Case "Median"
                    Return myFilterMedianProperties.LSF_Edge
                Case "Edge"
                    Return myFilterEdgeProperties.LSFFlag
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Builds the properties object matching FilterType and shows it in the grid. Custom-Weighted
    ''' Average has no case here; it goes through the overload that takes a kernel array. VelmeRel
    ''' Average and Edge are built without KernelSize.
    ''' </summary>
    Public Sub New(ByVal ImageName As String, ByVal FilterType As String, Optional ByVal MaskFlag As Boolean = True, _
                   Optional ByVal KernelSize As Byte = 5, Optional ByVal LSFFlag As Boolean = True)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myOrigClientSize = Me.ClientSize
        myFilterType = FilterType
        Select Case myFilterType
            Case "Average"
                myFilterAverageProperties = New FilterAverageProperties(KernelSize, MaskFlag, LSFFlag)
                prtyGridFilter.SelectedObject = myFilterAverageProperties
            Case "VelmeRel Average"
                myFilterVelmeRelAverageProperties = New FilterVelmeRelAverageProperties(MaskFlag, LSFFlag)
                prtyGridFilter.SelectedObject = myFilterVelmeRelAverageProperties
            Case "LSF"
                myFilterLSFProperties = New FilterLSFProperties(KernelSize, MaskFlag)
                prtyGridFilter.SelectedObject = myFilterLSFProperties
            Case "Median"
                myFilterMedianProperties = New FilterMedianProperties(KernelSize, MaskFlag, LSFFlag)
                prtyGridFilter.SelectedObject = myFilterMedianProperties
            Case "Edge"
                myFilterEdgeProperties = New FilterEdgeProperties(MaskFlag)
                prtyGridFilter.SelectedObject = myFilterEdgeProperties
        End Select
        Me.Text = "Filter Properties For " & ImageName
    End Sub

    ''' <summary>
    ''' Always builds the custom-weighted object, whatever FilterType says, and keeps the given
    ''' array as the current kernel.
    ''' </summary>
    Public Sub New(ByVal ImageName As String, ByVal FilterType As String, ByVal Kernel2DArray As Single(,), _
                    Optional ByVal KernelSize As Byte = 5, Optional ByVal MaskFlag As Boolean = True, _
                    Optional ByVal LSFFlag As Boolean = True)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        myOrigClientSize = Me.ClientSize
        myFilterType = FilterType
        myKernelArray = Kernel2DArray
        myFilterCustomWeightedAverageProperties = New FilterCustomWeightedAverageProperties(Kernel2DArray, _
                                            KernelSize, MaskFlag, LSFFlag)
        prtyGridFilter.SelectedObject = myFilterCustomWeightedAverageProperties
        Me.Text = "Filter Properties For " & ImageName
    End Sub

    ''' <summary>
    ''' Returns a Size by Size array filled with Value. VB array bounds are upper indices, so Size -
    ''' 1 is used: Size 3 gives indices 0 to 2. Size 0 gives an upper bound of -1, which is an empty
    ''' array, and the loops do not run.
    ''' </summary>
    Private Function InitializeArray(ByVal Size As Byte, ByVal Value As Byte) As Byte(,)
        Dim X As Integer
        Dim Y As Integer
        Dim myByteArray(CInt(Size - 1), CInt(Size - 1)) As Byte
        For X = 0 To Size - 1
            For Y = 0 To Size - 1
                myByteArray(X, Y) = Value
            Next Y
        Next X
        Return myByteArray
    End Function

    ''' <summary>
    ''' Single overload of the same routine. Callers pass 1.0F to get an all-ones kernel.
    ''' </summary>
    Private Function InitializeArray(ByVal Size As Byte, ByVal Value As Single) As Single(,)
        Dim X As Integer
        Dim Y As Integer
        Dim mySingleArray(CInt(Size - 1), CInt(Size - 1)) As Single
        For X = 0 To Size - 1
            For Y = 0 To Size - 1
                mySingleArray(X, Y) = Value
            Next Y
        Next X
        Return mySingleArray
    End Function

    ''' <summary>
    ''' Parameterless constructor: shows an Average object with size 5, mask on and LSF off. It
    ''' leaves myFilterType unset and does not record myOrigClientSize.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        myFilterAverageProperties = New FilterAverageProperties(5, True, False)
        prtyGridFilter.SelectedObject = myFilterAverageProperties
    End Sub

    Private Sub frmFilterProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting the item raises SelectedIndexChanged. That handler finds the object the
        ' constructor already made and, for the custom-weighted type, adds the element editor.
        cmbFilterType.SelectedItem = myFilterType
    End Sub

    Private Sub cmbFilterType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilterType.SelectedIndexChanged
        ' Undo any enlargement left by a previous element editor before showing another type.
        Me.ClientSize = myOrigClientSize
        Select Case cmbFilterType.SelectedItem
            Case "Average"
                ' A new object is seeded from the KernelSize, MaskFlag and LSFFlag getters. At
                ' this point they still read the previous type's object, because myFilterType
                ' changes only afterwards. Example: switching from Median with kernel 7 to Average
                ' for the first time gives Average a kernel of 7.
                If myFilterAverageProperties Is Nothing Then myFilterAverageProperties = New  _
                    FilterAverageProperties(KernelSize, MaskFlag, LSFFlag)
                prtyGridFilter.SelectedObject = myFilterAverageProperties
                myFilterType = "Average"
            Case "VelmeRel Average"
                If myFilterVelmeRelAverageProperties Is Nothing Then myFilterVelmeRelAverageProperties = _
                    New FilterVelmeRelAverageProperties(MaskFlag, LSFFlag)
                prtyGridFilter.SelectedObject = myFilterVelmeRelAverageProperties
                myFilterType = "VelmeRel Average"
            Case "Custom-Weighted Average"
                If myFilterCustomWeightedAverageProperties Is Nothing Then
                    ' The new kernel takes its size from the previous type and starts with every
                    ' weight at 1.0.
                    myKernelArray = InitializeArray(KernelSize, 1.0F)
                    myFilterCustomWeightedAverageProperties = New FilterCustomWeightedAverageProperties(KernelArray, _
                                    KernelSize, MaskFlag, LSFFlag)
                End If
                prtyGridFilter.SelectedObject = myFilterCustomWeightedAverageProperties
                myFilterType = "Custom-Weighted Average"
                ' The editor is rebuilt each time this type is shown, since the reset above shrank
                ' the form back.
                UpdateByteArrayElement(myKernelArray)
            Case "LSF"
                If myFilterLSFProperties Is Nothing Then myFilterLSFProperties = New FilterLSFProperties(KernelSize, MaskFlag)
                prtyGridFilter.SelectedObject = myFilterLSFProperties
                myFilterType = "LSF"
            Case "Median"
                If myFilterMedianProperties Is Nothing Then myFilterMedianProperties = New  _
                    FilterMedianProperties(KernelSize, MaskFlag, LSFFlag)
                prtyGridFilter.SelectedObject = myFilterMedianProperties
                myFilterType = "Median"
            Case "Edge"
                If myFilterEdgeProperties Is Nothing Then myFilterEdgeProperties = New  _
                    FilterEdgeProperties(MaskFlag)
                prtyGridFilter.SelectedObject = myFilterEdgeProperties
                myFilterType = "Edge"
        End Select
    End Sub

    Private Sub prtyGridFilter_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles prtyGridFilter.PropertyValueChanged
        ' KernelSize has already been updated here, so the getter returns the new size. The old
        ' weights are replaced by a fresh all-ones grid of that size, and the editor is rebuilt to
        ' match.
        If myFilterType = "Custom-Weighted Average" And e.ChangedItem.Label = "KernelSize" Then
            myKernelArray = InitializeArray(KernelSize, 1.0F)
            UpdateByteArrayElement(myKernelArray)
        End If
    End Sub

    ''' <summary>
    ''' Replaces any existing editor with a new one bound to Array and to this form. The new editor
    ''' sits just below the original client area, and the form is then resized to hold both.
    ''' </summary>
    Private Sub UpdateByteArrayElement(ByVal Array(,) As Single)
        Dim myCtlSize As Size
        Me.ClientSize = myOrigClientSize

        ' Dispose the previous editor so stacked editors do not remain on the form.
        If myElementDisplay IsNot Nothing Then myElementDisplay.Dispose()
        myElementDisplay = New ArrayElementEditor(ArrayElementEditor.ElementStyleValue.Single, Me, Array)
        myElementDisplay.DecimalPlaces = 1
        myElementDisplay.MaximumAllowableValue = 3000.0F
        myElementDisplay.MinimumAllowableValue = -0.589089F
        ' Placed at the original client height, which is the bottom edge of the property grid
        ' area.
        myElementDisplay.Location = New Point(0, Me.ClientSize.Height)
        ' The new client width is the larger of the two widths, and the height is their sum.
        ' Example: a 300 by 200 client with a 400 by 150 editor becomes 400 by 350.
        If Me.ClientSize.Width < myElementDisplay.Size.Width Then
            myCtlSize.Width = myElementDisplay.Size.Width
        Else
            myCtlSize.Width = Me.ClientSize.Width
        End If
        myCtlSize.Height = Me.ClientSize.Height + myElementDisplay.Size.Height
        Me.ClientSize = myCtlSize
        myElementDisplay.Show()
    End Sub

    Private Sub frmFilterProperties_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub


End Class
