Imports System.Globalization

Namespace VelmeRel.Utility

    ''' <summary>A number with its unit; it converts to any unit of the same category.</summary>
    Public Class Single_w_unit
        ''' <summary>
        ''' The number as written in mUnit. Only setting unit converts it, so val reads and writes
        ''' it as it stands.
        ''' </summary>
        Private mVal As Single
        ''' <summary>
        ''' May be Nothing. Then val_as returns the number unchanged, and setting unit only labels
        ''' it with no conversion.
        ''' </summary>
        Private mUnit As units.unit

        Public Sub New(ByVal value As Single, ByVal unit As units.unit)
            mVal = value
            mUnit = unit
        End Sub

        Public Sub New(ByVal other As Single_w_unit)
            ' Takes other's number and unit as they stand, with no conversion.
            Me.New(other.mVal, other.mUnit)
        End Sub

        Public Property val() As Single
            Get
                Return mVal
            End Get
            Set(ByVal value As Single)
                mVal = value
            End Set
        End Property

        ''' <summary>Setting the unit converts the value into it.</summary>
        Public Property unit() As units.unit
            Get
                Return mUnit
            End Get
            Set(ByVal value As units.unit)
                ' Converting before storing the new unit keeps the quantity the same, because
                ' convert goes from the old unit to value. Swapping these two lines would convert
                ' from the new unit to itself. With no unit yet, the number is kept and only given
                ' the new unit.
                If mUnit IsNot Nothing Then mVal = CSng(mUnit.convert(mVal, value))
                mUnit = value
            End Set
        End Property

        ''' <summary>The value expressed in the unit u.</summary>
        Public Function val_as(ByVal u As units.unit) As Single
            ' With no unit, the stored number is returned whatever u is, since there is nothing to
            ' convert from.
            If mUnit Is Nothing Then Return mVal
            Return CSng(mUnit.convert(mVal, u))
        End Function

        ''' <summary>The value and the unit's abbreviation, e.g. "2.5 mil".</summary>
        Public Overloads Function ToString(ByVal format As String) As String
            Dim text As String = mVal.ToString(format)
            ' Only the number takes format, in the current culture. The abbreviation is left off
            ' when there is no unit or the unit reports is_none.
            If mUnit IsNot Nothing AndAlso Not mUnit.is_none Then text &= " " & mUnit.abbr
            Return text
        End Function

        Public Overrides Function ToString() As String
            Return ToString("G")
        End Function

        ''' <summary>The invariant text "value unitname" that Parse reads back (property_set XML).</summary>
        Friend Function to_invariant() As String
            ' The "R" format and the invariant culture let Single.Parse in from_invariant read the
            ' same number back in any locale, e.g. 2.5 is written "2.5", never "2,5". A missing
            ' unit is written as "none".
            Return mVal.ToString("R", CultureInfo.InvariantCulture) & " " & If(mUnit Is Nothing, "none", mUnit.name)
        End Function

        ''' <summary>Reads to_invariant's text into a new value of type t (a Single_w_unit class).</summary>
        Friend Shared Function from_invariant(ByVal text As String, ByVal t As Type) As Single_w_unit
            ' Splits at the first space only, into at most two parts, so the unit name after it
            ' stays whole. Text with no space gives the number alone and the unit "none". A number
            ' that doesn't parse makes Single.Parse throw.
            Dim parts() As String = text.Trim.Split(New Char() {" "c}, 2)
            Dim value As Single = Single.Parse(parts(0), CultureInfo.InvariantCulture)
            Dim u As units.unit = units.factory.create(If(parts.Length > 1, parts(1), "none"))
            ' t must have a public constructor taking a Single and a unit. The base class and each
            ' subclass below has one, and the result is cast back to Single_w_unit.
            Return CType(Activator.CreateInstance(t, value, u), Single_w_unit)
        End Function

        ''' <summary>
        ''' Compares in a's unit, since b is converted into it first. The order of the arguments
        ''' therefore picks the unit the comparison is made in.
        ''' </summary>
        Private Shared Function compare(ByVal a As Single_w_unit, ByVal b As Single_w_unit) As Integer
            Return a.mVal.CompareTo(b.val_as(a.mUnit))
        End Function

        ''' <summary>
        ''' All four operators go through compare. No = or &lt;&gt; operator is defined for this
        ''' class.
        ''' </summary>
        Public Shared Operator <(ByVal a As Single_w_unit, ByVal b As Single_w_unit) As Boolean
            Return compare(a, b) < 0
        End Operator
        Public Shared Operator >(ByVal a As Single_w_unit, ByVal b As Single_w_unit) As Boolean
            Return compare(a, b) > 0
        End Operator
        Public Shared Operator <=(ByVal a As Single_w_unit, ByVal b As Single_w_unit) As Boolean
            Return compare(a, b) <= 0
        End Operator
        Public Shared Operator >=(ByVal a As Single_w_unit, ByVal b As Single_w_unit) As Boolean
            Return compare(a, b) >= 0
        End Operator
    End Class

    ''' <summary>
    ''' The subclasses below add only constructors, so they behave as Single_w_unit. They differ
    ''' only in type, which is what from_invariant's t argument picks.
    ''' </summary>
    Public Class Single_w_length
        Inherits Single_w_unit
        Public Sub New(ByVal value As Single, ByVal unit As units.unit)
            MyBase.New(value, unit)
        End Sub
        Public Sub New(ByVal other As Single_w_unit)
            MyBase.New(other)
        End Sub
    End Class

    Public Class Single_w_temperature
        Inherits Single_w_unit
        Public Sub New(ByVal value As Single, ByVal unit As units.unit)
            MyBase.New(value, unit)
        End Sub
        Public Sub New(ByVal other As Single_w_unit)
            MyBase.New(other)
        End Sub
    End Class

    Public Class Single_w_time
        Inherits Single_w_unit
        Public Sub New(ByVal value As Single, ByVal unit As units.unit)
            MyBase.New(value, unit)
        End Sub
        Public Sub New(ByVal other As Single_w_unit)
            MyBase.New(other)
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the other subclasses, this one has no copy constructor.
    ''' </summary>
    Public Class Single_w_nondim
        Inherits Single_w_unit
        Public Sub New(ByVal value As Single, ByVal unit As units.unit)
            MyBase.New(value, unit)
        End Sub
    End Class

    ''' <summary>A width and height with their length unit.</summary>
    Public Class SizeF_w_length
        Private mVal As SizeF
        Private mUnit As units.length
        ''' <summary>
        ''' Guards only the val and unit setters; readonly itself stays settable. The copy
        ''' constructor doesn't carry it over, so a copy starts writable.
        ''' </summary>
        Private mReadonly As Boolean

        Public Sub New(ByVal value As SizeF, ByVal unit As units.length)
            mVal = value
            mUnit = unit
        End Sub

        Public Sub New(ByVal width As Single, ByVal height As Single, ByVal unit As units.length)
            Me.New(New SizeF(width, height), unit)
        End Sub

        Public Sub New(ByVal other As SizeF_w_length)
            Me.New(other.mVal, other.mUnit)
        End Sub

        Public Property val() As SizeF
            Get
                Return mVal
            End Get
            Set(ByVal value As SizeF)
                check_writable()
                mVal = value
            End Set
        End Property

        ''' <summary>Setting the unit converts the size into it.</summary>
        Public Property unit() As units.length
            Get
                Return mUnit
            End Get
            Set(ByVal value As units.length)
                check_writable()
                ' val_as must run while mUnit is still the old unit. Run after the assignment, it
                ' would convert from the new unit to itself.
                mVal = val_as(value)
                mUnit = value
            End Set
        End Property

        ''' <summary>When True, val and unit can't be changed.</summary>
        Public Property [readonly]() As Boolean
            Get
                Return mReadonly
            End Get
            Set(ByVal value As Boolean)
                mReadonly = value
            End Set
        End Property

        Private Sub check_writable()
            If mReadonly Then Throw New InvalidOperationException("The size is read-only.")
        End Sub

        Public Function val_as(ByVal u As units.unit) As SizeF
            If mUnit Is Nothing Then Return mVal
            Return New SizeF(CSng(mUnit.convert(mVal.Width, u)), CSng(mUnit.convert(mVal.Height, u)))
        End Function

        Public Overrides Function ToString() As String
            ' Width and height are joined as text using the current culture's default number
            ' format.
            Return mVal.Width & " x " & mVal.Height & If(mUnit Is Nothing OrElse mUnit.is_none, "", " " & mUnit.abbr)
        End Function

        Public Shared Operator =(ByVal a As SizeF_w_length, ByVal b As SizeF_w_length) As Boolean
            ' Two Nothings are equal; Nothing and an object are not.
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            ' b is brought into a's unit, then width and height are compared exactly, together.
            Return a.mVal = b.val_as(a.mUnit)
        End Operator
        Public Shared Operator <>(ByVal a As SizeF_w_length, ByVal b As SizeF_w_length) As Boolean
            Return Not a = b
        End Operator
        ''' <summary>True when a is wider or taller than b.</summary>
        Public Shared Operator >(ByVal a As SizeF_w_length, ByVal b As SizeF_w_length) As Boolean
            ' Either dimension is enough, so a > b and a < b can both hold. For example, a 4 x 1
            ' against b 2 x 3 in the same unit is wider (4 > 2) and also shorter (1 < 3).
            Dim s As SizeF = b.val_as(a.mUnit)
            Return a.mVal.Width > s.Width OrElse a.mVal.Height > s.Height
        End Operator
        ''' <summary>True when a is narrower or shorter than b.</summary>
        Public Shared Operator <(ByVal a As SizeF_w_length, ByVal b As SizeF_w_length) As Boolean
            Dim s As SizeF = b.val_as(a.mUnit)
            Return a.mVal.Width < s.Width OrElse a.mVal.Height < s.Height
        End Operator
    End Class

    ''' <summary>A rectangle with its length unit.</summary>
    Public Class RectF_w_length
        Private mVal As RectangleF
        Private mUnit As units.length

        Public Sub New(ByVal value As RectangleF, ByVal unit As units.length)
            mVal = value
            mUnit = unit
        End Sub

        Public Sub New(ByVal other As RectF_w_length)
            Me.New(other.mVal, other.mUnit)
        End Sub

        Public Property val() As RectangleF
            Get
                Return mVal
            End Get
            Set(ByVal value As RectangleF)
                mVal = value
            End Set
        End Property

        Public Property unit() As units.length
            Get
                Return mUnit
            End Get
            Set(ByVal value As units.length)
                ' Converted before mUnit changes, as in SizeF_w_length.unit. This class has no
                ' read-only check.
                mVal = val_as(value)
                mUnit = value
            End Set
        End Property

        Public ReadOnly Property Size() As SizeF_w_length
            Get
                ' Returns a new object each time, holding this size. Changing it or its unit
                ' doesn't reach this rectangle, and it starts writable.
                Return New SizeF_w_length(mVal.Size, mUnit)
            End Get
        End Property

        Public Function val_as(ByVal u As units.unit) As RectangleF
            If mUnit Is Nothing Then Return mVal
            ' Each edge is converted on its own and the rectangle is rebuilt from left, top, right
            ' and bottom, so both position and size change unit.
            Return RectangleF.FromLTRB(CSng(mUnit.convert(mVal.Left, u)), CSng(mUnit.convert(mVal.Top, u)), _
                                       CSng(mUnit.convert(mVal.Right, u)), CSng(mUnit.convert(mVal.Bottom, u)))
        End Function
    End Class

End Namespace
