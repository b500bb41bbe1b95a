Namespace VelmeRel.Utility

    ''' <summary>
    ''' Units of measure, one category per nested class. Each named unit is one shared instance;
    ''' a value converts through its category's base unit (meter, degree Celsius, second).
    ''' </summary>
    Public Class units

        ''' <summary>
        ''' Each unit maps a value to its category's base unit by value * scale + offset. Scale 0
        ''' marks the category's "none" unit.
        ''' </summary>
        Public MustInherit Class unit
            Public Enum unit_category
                none
                length
                temperature
                time
                nondim
            End Enum

            Private mName As String
            Private mPluralName As String
            Private mAbbr As String
            Private mScale As Double
            Private mOffset As Double
            ''' <summary>
            ''' The category is fixed at construction; convert and Equals both compare it.
            ''' </summary>
            Private mCategory As unit_category

            ''' <summary>A unit whose base value is value * scale + offset.</summary>
            Protected Sub New(ByVal category As unit_category, ByVal name As String, ByVal pluralName As String, ByVal abbr As String, ByVal scale As Double, ByVal offset As Double)
                mCategory = category
                mName = name
                mPluralName = pluralName
                mAbbr = abbr
                mScale = scale
                mOffset = offset
            End Sub

            ''' <summary>A new instance equal to the unit of the category that the name, plural or abbreviation names.</summary>
            Protected Sub New(ByVal category As unit_category, ByVal name As String)
                ' The new object copies every field from the shared instance that find returns. It
                ' is therefore a distinct object but compares equal to that instance.
                Dim u As unit = factory.find(category, name)
                If u Is Nothing Then
                    ' This is thrown for Nothing, empty or unknown text, and for a name that
                    ' belongs to another category, such as "second" when building a length.
                    Throw New ArgumentException("'" & name & "' is not a " & category.ToString & " unit.")
                End If
                mCategory = u.mCategory
                mName = u.mName
                mPluralName = u.mPluralName
                mAbbr = u.mAbbr
                mScale = u.mScale
                mOffset = u.mOffset
            End Sub

            Public ReadOnly Property name() As String
                Get
                    Return mName
                End Get
            End Property

            Public ReadOnly Property plural_name() As String
                Get
                    Return mPluralName
                End Get
            End Property

            Public ReadOnly Property abbr() As String
                Get
                    Return mAbbr
                End Get
            End Property

            Public ReadOnly Property category() As unit_category
                Get
                    Return mCategory
                End Get
            End Property

            Public Function is_category(ByVal cat As unit_category) As Boolean
                Return mCategory = cat
            End Function

            ''' <summary>True for the "none" unit of a category: its values carry no unit and are not converted.</summary>
            Public ReadOnly Property is_none() As Boolean
                Get
                    ' Scale 0 is the marker because only the none units are built with it. It also
                    ' keeps convert from dividing by a zero target scale.
                    Return mScale = 0
                End Get
            End Property

            ''' <summary>Converts a value in this unit to the unit target of the same category.</summary>
            Public Function convert(ByVal value As Double, ByVal target As unit) As Double
                ' When either side is none, or the target is Nothing, the value is returned
                ' unchanged, even across categories.
                If target Is Nothing OrElse Me.is_none OrElse target.is_none Then Return value
                If target.mCategory <> mCategory Then
                    Throw New InvalidOperationException("Cannot convert " & mName & " to " & target.mName & ".")
                End If
                ' The value goes to the base unit and then out of the target. For example, 2
                ' inches to millimeters gives (2 * 0.0254 + 0 - 0) / 0.001, about 50.8; 1500
                ' milliseconds to seconds gives 1.5.
                Return (value * mScale + mOffset - target.mOffset) / target.mScale
            End Function

            Public Overrides Function ToString() As String
                Return mName
            End Function

            Public Overrides Function Equals(ByVal obj As Object) As Boolean
                Dim u As unit = TryCast(obj, unit)
                ' Names are ignored, so micron and micrometer, both with scale 0.000001, are
                ' equal. Units of different categories never are.
                Return u IsNot Nothing AndAlso u.mCategory = mCategory AndAlso u.mScale = mScale AndAlso u.mOffset = mOffset
            End Function

            Public Overrides Function GetHashCode() As Integer
                ' Built only from fields that Equals compares, so equal units hash alike.
                Return mCategory.GetHashCode Xor mScale.GetHashCode
            End Function

            Public Shared Operator =(ByVal a As unit, ByVal b As unit) As Boolean
                ' Two Nothing operands compare equal; Nothing against a unit is False either way,
                ' because Equals rejects Nothing.
                If a Is Nothing Then Return b Is Nothing
                Return a.Equals(b)
            End Operator

            Public Shared Operator <>(ByVal a As unit, ByVal b As unit) As Boolean
                Return Not a = b
            End Operator
        End Class

        Public Class length
            Inherits unit

            ''' <summary>
            ''' Shared fields are set up in this order before any of the properties below return
            ''' them.
            ''' </summary>
            Private Shared ReadOnly mNone As New length("none", "none", "", 0)
            Private Shared ReadOnly mMeter As New length("meter", "meters", "m", 1)
            Private Shared ReadOnly mMillimeter As New length("millimeter", "millimeters", "mm", 0.001)
            Private Shared ReadOnly mMicrometer As New length("micrometer", "micrometers", "µm", 0.000001)
            ''' <summary>
            ''' The same abbreviation "µm" as micrometer. Because micron comes first in all, find
            ''' returns micron for "µm".
            ''' </summary>
            Private Shared ReadOnly mMicron As New length("micron", "microns", "µm", 0.000001)
            Private Shared ReadOnly mInch As New length("inch", "inches", "in", 0.0254)
            Private Shared ReadOnly mMil As New length("mil", "mils", "mil", 0.0000254)
            Private Shared ReadOnly mMicroinch As New length("microinch", "microinches", "µin", 0.0000000254)

            Private Sub New(ByVal name As String, ByVal pluralName As String, ByVal abbr As String, ByVal meters As Double)
                MyBase.New(unit_category.length, name, pluralName, abbr, meters, 0)
            End Sub

            ''' <summary>The length unit named by its name, plural, abbreviation or a Misc.ApplicationZunits name.</summary>
            Public Sub New(ByVal name As String)
                ' Looks the text up through factory.find in the length category; unknown text
                ' throws ArgumentException.
                MyBase.New(unit_category.length, name)
            End Sub

            Public Shared ReadOnly Property none() As length
                Get
                    Return mNone
                End Get
            End Property
            Public Shared ReadOnly Property meter() As length
                Get
                    Return mMeter
                End Get
            End Property
            Public Shared ReadOnly Property millimeter() As length
                Get
                    Return mMillimeter
                End Get
            End Property
            Public Shared ReadOnly Property micrometer() As length
                Get
                    Return mMicrometer
                End Get
            End Property
            Public Shared ReadOnly Property micron() As length
                Get
                    Return mMicron
                End Get
            End Property
            Public Shared ReadOnly Property inch() As length
                Get
                    Return mInch
                End Get
            End Property
            Public Shared ReadOnly Property mil() As length
                Get
                    Return mMil
                End Get
            End Property
            Public Shared ReadOnly Property microinch() As length
                Get
                    Return mMicroinch
                End Get
            End Property

            Friend Shared ReadOnly Property all() As length()
                Get
                    ' A new array on each call, so callers cannot alter the shared order. The
                    ' order sets which unit wins an abbreviation match in find.
                    Return New length() {mNone, mMeter, mMillimeter, mMicron, mMicrometer, mInch, mMil, mMicroinch}
                End Get
            End Property
        End Class

        Public Class temperature
            Inherits unit

            Private Shared ReadOnly mNone As New temperature("none", "none", "", 0)
            ''' <summary>
            ''' Both temperature units have offset 0, so a conversion between them only scales.
            ''' </summary>
            Private Shared ReadOnly mCelsius As New temperature("celsius", "celsius", "°C", 1)

            Private Sub New(ByVal name As String, ByVal pluralName As String, ByVal abbr As String, ByVal scale As Double)
                MyBase.New(unit_category.temperature, name, pluralName, abbr, scale, 0)
            End Sub

            Public Shared ReadOnly Property none() As temperature
                Get
                    Return mNone
                End Get
            End Property
            Public Shared ReadOnly Property celsius() As temperature
                Get
                    Return mCelsius
                End Get
            End Property

            Friend Shared ReadOnly Property all() As temperature()
                Get
                    Return New temperature() {mNone, mCelsius}
                End Get
            End Property
        End Class

        Public Class time
            Inherits unit

            Private Shared ReadOnly mNone As New time("none", "none", "", 0)
            ''' <summary>
            ''' Seconds are the base with scale 1; millisecond scales by 0.001.
            ''' </summary>
            Private Shared ReadOnly mSecond As New time("second", "seconds", "s", 1)
            Private Shared ReadOnly mMillisecond As New time("millisecond", "milliseconds", "ms", 0.001)

            Private Sub New(ByVal name As String, ByVal pluralName As String, ByVal abbr As String, ByVal seconds As Double)
                MyBase.New(unit_category.time, name, pluralName, abbr, seconds, 0)
            End Sub

            Public Shared ReadOnly Property none() As time
                Get
                    Return mNone
                End Get
            End Property
            Public Shared ReadOnly Property second() As time
                Get
                    Return mSecond
                End Get
            End Property
            Public Shared ReadOnly Property millisecond() As time
                Get
                    Return mMillisecond
                End Get
            End Property

            Friend Shared ReadOnly Property all() As time()
                Get
                    Return New time() {mNone, mSecond, mMillisecond}
                End Get
            End Property
        End Class

        ''' <summary>Values without a dimension.</summary>
        Public Class nondim
            Inherits unit

            ''' <summary>
            ''' The only nondim unit. Since it is a none unit, convert returns nondim values
            ''' unchanged.
            ''' </summary>
            Private Shared ReadOnly mNone As New nondim()

            Private Sub New()
                MyBase.New(unit_category.nondim, "none", "none", "", 0, 0)
            End Sub

            Public Shared ReadOnly Property none() As nondim
                Get
                    Return mNone
                End Get
            End Property
        End Class

        ''' <summary>Finds units by the names they are shown and saved under.</summary>
        Public Class factory

            ''' <summary>
            ''' The unit of the category whose name, plural name or abbreviation is text (any case),
            ''' or a Misc.ApplicationZunits name; Nothing if none fits.
            ''' </summary>
            Friend Shared Function find(ByVal category As unit.unit_category, ByVal text As String) As unit
                If text Is Nothing Then Return Nothing
                ' Trimming and lowercasing make " MM " match millimeter.
                Dim t As String = text.Trim.ToLowerInvariant
                Select Case t
                    ' These two texts are checked before any other lookup. For the length category
                    ' "um" gives micron and "milliinches" gives mil; other categories go on to the
                    ' normal search.
                    Case "um", "milliinches"
                        If category = unit.unit_category.length Then Return If(t = "um", length.micron, length.mil)
                End Select
                Dim candidates As unit()
                Select Case category
                    Case unit.unit_category.length
                        candidates = length.all
                    Case unit.unit_category.temperature
                        candidates = temperature.all
                    Case unit.unit_category.time
                        candidates = time.all
                    Case unit.unit_category.nondim
                        candidates = New unit() {nondim.none}
                    Case Else
                        ' Category none has no units, so find gives Nothing.
                        Return Nothing
                End Select
                ' All names and plurals are tried before any abbreviation, so a name match wins
                ' over an abbreviation match in a later unit.
                For Each u As unit In candidates
                    If t = u.name.ToLowerInvariant OrElse t = u.plural_name.ToLowerInvariant Then Return u
                Next
                For Each u As unit In candidates
                    ' Empty abbreviations are skipped so that empty text cannot match a none unit;
                    ' "" thus gives Nothing.
                    If u.abbr <> "" AndAlso t = u.abbr.ToLowerInvariant Then Return u
                Next
                Return Nothing
            End Function

            ''' <summary>The unit named by text, looked up in every category, lengths first.</summary>
            Public Shared Function create(ByVal text As String) As unit
                ' The first category that recognises the text wins, so "none" gives length.none
                ' rather than the none unit of another category.
                For Each cat As unit.unit_category In New unit.unit_category() {unit.unit_category.length, unit.unit_category.temperature, unit.unit_category.time, unit.unit_category.nondim}
                    Dim u As unit = find(cat, text)
                    If u IsNot Nothing Then Return u
                Next
                ' Thrown when no category recognises the text, including Nothing and empty text.
                Throw New ArgumentException("'" & text & "' is not a known unit.")
            End Function
        End Class

    End Class

End Namespace
