' Defines two exceptions for configuration files that cannot be used, and interfaces listing the
' members other code may call on several dialogs and forms. Each exception keeps the values passed
' to its constructor and builds its Message from the file name (and, in one case, the version).
' Any extra detail text is kept in Details and is never part of Message. The interfaces hold only
' signatures, so callers can use them without depending on a concrete form class.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Drawing

Imports VelmeRel.Utility


''' <summary>
''' For Filename "a.xml" and Version "3", Message reads "The specified file a.xml is of an
''' incompatible version (V 3).".
''' </summary>
Public Class UserConfigurationXMLUnsupportedVersionException
    Inherits System.Exception

    Private mFilename As String
    Private mVersion As String
    ''' <summary>
    ''' Holds the empty string when the optional constructor argument is omitted, so Details returns
    ''' "" rather than Nothing in that case.
    ''' </summary>
    Private mDetails As String

    Public ReadOnly Property Filename() As String
        Get
            Return mFilename
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Return mVersion
        End Get
    End Property

    ''' <summary>
    ''' No message is passed to the base constructor, so this override is the only message text. A
    ''' Nothing file name or version joins as empty text.
    ''' </summary>
    Public Overrides ReadOnly Property Message() As String
        Get
            Return "The specified file " & mFilename & " is of an incompatible version (V " & mVersion & ")."
        End Get
    End Property

    Public ReadOnly Property Details() As String
        Get
            Return mDetails
        End Get
    End Property

    Public Sub New(ByVal Filename As String, ByVal Version As String, Optional ByVal DetailedInformation As String = "")
        mFilename = Filename
        mVersion = Version
        mDetails = DetailedInformation
    End Sub
End Class

''' <summary>
''' Follows the same pattern as the version exception, but Message names only the file.
''' </summary>
Public Class UserConfigurationXMLCorruptedException
    Inherits System.Exception

    Private mFilename As String
    Private mDetails As String

    Public ReadOnly Property Filename() As String
        Get
            Return mFilename
        End Get
    End Property

    Public Overrides ReadOnly Property Message() As String
        Get
            Return "The specified file " & mFilename & " could not be read."
        End Get
    End Property

    Public ReadOnly Property Details() As String
        Get
            Return mDetails
        End Get
    End Property

    Public Sub New(ByVal Filename As String, Optional ByVal DetailedInformation As String = "")
        mFilename = Filename
        mDetails = DetailedInformation
    End Sub
End Class

Public Interface IfrmEStop
    Sub Hide()
    Sub Close()
    ''' <summary>
    ''' Lets code that holds only the interface react to this form's end-program click.
    ''' </summary>
    Event EndProgram_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Property Visible() As Boolean
    Property TopMost() As Boolean
    Function ShowDialog() As DialogResult
    Function ShowDialog(ByVal Owner As IWin32Window) As DialogResult
    Property BeepOnActivation() As Boolean
    Property AlarmAcknowledgeVisible() As Boolean
End Interface

Public Interface IfrmMotionControl
    Sub Init()
    Sub Show()
    Sub Hide()
    Sub ShutDown()
    Sub Focus()
    Property SpeedVisible() As Boolean
    Property PositionUpdateInterval() As Single_w_time
    Property FormBorderStyle() As FormBorderStyle
    Property FarMotion() As String
    Property NearMotion() As String
    Property AbsolutePositionAvailable() As Boolean
    Property PositionDecimalPlaces() As Integer
    Property PositionUnit() As units.length
    ''' <summary>
    ''' Ties the interface to the nested PositionModeValue type of frmMotionControl, so that type
    ''' must stay public.
    ''' </summary>
    Property PositionMode() As frmMotionControl.PositionModeValue
    Property Title() As String
    Property TopLevel() As Boolean
    Property Visible() As Boolean
    Property Location() As Point
    Property MdiParent() As Form
    Property Size() As Size
    ReadOnly Property Focused() As Boolean
    Property BorderStyle() As BorderStyle
End Interface

Public Interface IfrmBlockStepHeight
    Property StepHeight() As Single_w_length
    Property StepHeightMinimum() As Single_w_length
    Property StepHeightMaximum() As Single_w_length
    Property DecimalPlaces() As Integer

    Function ShowDialog() As DialogResult
    Property Title() As String
    Property MdiParent() As Form
End Interface

Public Interface IfrmPhaseAmplitude

    Property Enabled() As Boolean
    Property Threshold() As Single

    Function ShowDialog() As DialogResult
End Interface
Public Interface IfrmROI
    Property Location() As Point
    Property Size() As Size
    Function ShowDialog() As DialogResult

End Interface
