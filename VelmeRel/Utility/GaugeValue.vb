Namespace VelmeRel.Utility

    ''' <summary>
    ''' The result of one gauge: its name and value, or, when the gauge could not be calculated,
    ''' the reason in GaugeCalculationError and no value.
    ''' </summary>
    Public Class GaugeValue
        Private mName As String
        Private mValue As Single_w_unit
        Private mGaugeCalculationError As String

        Public Sub New(ByVal Name As String, ByVal Value As Single_w_unit)
            mName = Name
            mValue = Value
        End Sub

        Public Sub New(ByVal Name As String, ByVal GaugeCalculationError As String)
            mName = Name
            mGaugeCalculationError = GaugeCalculationError
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property Value() As Single_w_unit
            Get
                Return mValue
            End Get
        End Property

        ''' <summary>The value's unit; setting it converts the value (no effect without a value).</summary>
        Public Property Unit() As units.unit
            Get
                If mValue Is Nothing Then Return Nothing
                Return mValue.unit
            End Get
            Set(ByVal value As units.unit)
                If mValue IsNot Nothing Then mValue = New Single_w_unit(mValue.val_as(value), value)
            End Set
        End Property

        Public ReadOnly Property GaugeCalculationError() As String
            Get
                Return mGaugeCalculationError
            End Get
        End Property
    End Class

    ''' <summary>The smallest and largest value one gauge took over several results.</summary>
    Public Class GaugeRange
        Private ReadOnly mName As String
        Private ReadOnly mMinimum As Single_w_unit
        Private ReadOnly mMaximum As Single_w_unit

        Public Sub New(ByVal Name As String, ByVal Minimum As Single_w_unit, ByVal Maximum As Single_w_unit)
            mName = Name
            mMinimum = Minimum
            mMaximum = Maximum
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property Minimum() As Single_w_unit
            Get
                Return mMinimum
            End Get
        End Property

        Public ReadOnly Property Maximum() As Single_w_unit
            Get
                Return mMaximum
            End Get
        End Property
    End Class

End Namespace
