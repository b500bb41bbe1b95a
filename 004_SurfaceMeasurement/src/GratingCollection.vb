' Keeps the list of Grating definitions, loaded from and saved to an XML file of named property
' sets. Singleton() gives a shared instance, although the public constructor also allows separate
' collections. Load appends one Grating per file entry and remembers the filename, and the
' parameterless Save writes back to whichever file was last loaded or saved. Serial-number lookups
' pass a predicate to List.Find through a shared field, and Sort turns a field selector into a
' comparer.
Imports VelmeRel
Imports VelmeRel.Algorithms
Imports System.Collections.Generic
Imports System.IO
Imports VelmeRel.Utility
Imports VelmeRel.Algorithms.Grating

Public Class GratingCollection
    Inherits List(Of Grating)

#Region "Internal Comparer Class"
    Private Class GratingComparer
        Implements IComparer(Of Grating)

        Private mSortBy As SortByValue
        Public Sub New(ByVal SortBy As SortByValue)
            mSortBy = SortBy
        End Sub
        'NOTE: This sort of is reverse as the grating with the lower height
        '      think grid height should sort to the front of the entry list on the form.
        Public Function Compare(ByVal x As Grating, ByVal y As Grating) As Integer Implements System.Collections.Generic.IComparer(Of Grating).Compare
            ' A SortBy value outside these cases falls through, and the function returns 0.
            Select Case mSortBy
                Case SortByValue.FringeHeight
                    Return CInt(x.FringeHeight < y.FringeHeight)
                Case SortByValue.Frequency
                    Return CInt(x.Frequency < y.Frequency)
                Case SortByValue.FringeValue
                    Return CInt(x.FringeValue < y.FringeValue)
                Case SortByValue.Pitch
                    Return CInt(x.Pitch < y.Pitch)
                Case SortByValue.SerialNumber
                    Return CInt(x.SerialNumber < y.SerialNumber)
            End Select
        End Function
    End Class
#End Region

    Public Enum SortByValue
        Frequency
        Pitch
        SerialNumber
        FringeHeight
        FringeValue
    End Enum

#Region "Singleton"
    Private Shared mSingleton As GratingCollection
    Public Shared Function Singleton() As GratingCollection
        If mSingleton Is Nothing Then
            mSingleton = New GratingCollection
        End If
        Return mSingleton
    End Function
#End Region

    Private mPreviousFile As String

    Public Sub New()
        'Nothing for now
    End Sub

    Public Overloads Sub Sort(ByVal Value As SortByValue)
        MyBase.Sort(New GratingComparer(Value))
    End Sub

    Public Sub Load(ByVal Filename As String)
        ' Stored before the existence check, so the name is kept even when the file is missing and
        ' the exception is thrown.
        mPreviousFile = Filename
        If Not File.Exists(Filename) Then
            Throw New IO.FileNotFoundException(Filename)
        Else
            Dim contents As List(Of property_set.file_contents_t)
            contents = property_set.xml_file_contents(Filename)
            ' Entries are appended to whatever the list already holds; nothing is cleared first,
            ' so loading the same file twice duplicates gratings.
            For i As Integer = 0 To contents.Count - 1
                ' Each entry starts from a fresh template and is filled from the file entry of the
                ' same name.
                Dim ps As property_set = Algorithms.Grating.property_template()
                Dim name As String = contents(i).name
                property_set.from_xml_file(Filename, ps, name)
                Add(New Algorithms.Grating(ps))
            Next
        End If
    End Sub

    Public Sub Save()
        If String.IsNullOrEmpty(mPreviousFile) Then
            Throw New Exception("There is no previously loaded or saved Gratings.xml file filename in memory.")
        End If
        Save(mPreviousFile)
    End Sub

    Public Sub Save(ByVal Filename As String)
        Dim ps As New List(Of property_set)
        For Each grating As Grating In Me
            Dim p As property_set = grating.properties
            ' The serial number becomes the entry name, which Load later reads back through
            ' contents(i).name.
            p.name = grating.SerialNumber
            ps.Add(p)
        Next
        property_set.to_xml_file(ps, Filename)
        Me.mPreviousFile = Filename
    End Sub

    'Definitions come in frequency, pitch or both.
    'As the unit matures, more and more will be defined by pitch only.
    'In the future, the application will want to use only a subsect of Gratings
    'either frequency, pitch or both
    Default Public ReadOnly Property ItemWithSerialNumber(ByVal SerialNumber As String) As Grating
        Get
            ' The predicate cannot take the serial number as an argument, so it reads
            ' SerialNumberToFind, which must be set just before each Find; no match yields Nothing
            ' here and -1 from IndexWithSerialNumber.
            SerialNumberToFind = SerialNumber
            Return Find(AddressOf FindItemWithSerialNumber)
        End Get
    End Property
    Public ReadOnly Property IndexWithSerialNumber(ByVal SerialNumber As String) As Integer
        Get
            SerialNumberToFind = SerialNumber
            Return FindIndex(AddressOf FindItemWithSerialNumber)
        End Get
    End Property
    Private SerialNumberToFind As String
    Private Function FindItemWithSerialNumber(ByVal item As Grating) As Boolean
        ' Both sides are lowercased, so serial numbers match regardless of case.
        If item.SerialNumber.ToLower = SerialNumberToFind.ToLower Then
            Return True
        End If
        Return False
    End Function

    Public Function FindAllDefinedBy(ByVal Definition As Grating.GratingDefinition) As List(Of Grating)
        Select Case Definition
            Case Grating.GratingDefinition.FrequencyValue
                Return FindAll(AddressOf FindItemDefinedByFrequency)
            Case Grating.GratingDefinition.PitchValue
                Return FindAll(AddressOf FindItemDefinedByPitch)
        End Select
        ' Any definition other than frequency or pitch gives Nothing rather than an empty list.
        Return Nothing
    End Function
    Private Function FindItemDefinedByFrequency(ByVal item As Grating) As Boolean
        If item.DefinedBy = Grating.GratingDefinition.FrequencyValue Then
            Return True
        End If
        Return False
    End Function
    Private Function FindItemDefinedByPitch(ByVal item As Grating) As Boolean
        If item.DefinedBy = Grating.GratingDefinition.PitchValue Then
            Return True
        End If
        Return False
    End Function

End Class
