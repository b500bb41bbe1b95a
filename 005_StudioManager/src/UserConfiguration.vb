Imports System.IO

''' <summary>
''' Studio Manager's settings, kept as a property set in an XML file.
''' </summary>
Public Class UserConfiguration

    ''' <summary>
    ''' Holds every setting of this class. The constructor adds each item with its default, Load
    ''' overwrites it from a file and Save writes it out, so an item must be added in New before its
    ''' property can read it.
    ''' </summary>
    Private mPropertySet As New VelmeRel.Utility.property_set

    Public Property StudioManagerVisible() As Boolean
        Get
            Return mPropertySet.item("StudioManagerVisible").val_obj
        End Get
        Set(ByVal Value As Boolean)
            mPropertySet.item("StudioManagerVisible").set(Value)
        End Set
    End Property

    ''' <summary>
    ''' Protected, so other code gets the instance through Singleton. Each setting is registered
    ''' here with its default (True) and with gui_visible off.
    ''' </summary>
    Protected Sub New()
        mPropertySet.name = "UserConfiguration"

        Dim msp As VelmeRel.Utility.property_item

        msp = New VelmeRel.Utility.property_item("StudioManagerVisible", True)
        msp.gui_visible = False
        mPropertySet.add(msp)
    End Sub

    Private Shared mSingleton As UserConfiguration
    ''' <summary>
    ''' Creates the instance on the first call and returns that same instance on every later call.
    ''' </summary>
    Public Shared Function Singleton() As UserConfiguration
        If mSingleton Is Nothing Then
            mSingleton = New UserConfiguration
        End If
        Return mSingleton
    End Function

    Public Sub Load(ByVal Filename As String)
        ' Checking first makes a missing file fail with a message that names it. from_xml_file
        ' then fills mPropertySet from the set named "UserConfiguration".
        If Not File.Exists(Filename) Then
            Throw New FileNotFoundException("The file " & Filename & " does not exist.")
        End If
        VelmeRel.Utility.property_set.from_xml_file(Filename, mPropertySet, "UserConfiguration")
    End Sub

    Public Sub Save(ByVal Filename As String)
        ' to_xml_file takes a list of sets, so the one set goes in a one-item list.
        Dim files As New List(Of VelmeRel.Utility.property_set)
        files.Add(mPropertySet)
        VelmeRel.Utility.property_set.to_xml_file(files, Filename)
    End Sub

End Class
