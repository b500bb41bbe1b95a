' Stand-in for the licence service (VelmeRel.License), which can't be had here.
' It always refuses: check_license throws ExLicenseViolation and every feature licence is False.
' No setting, date, file or call can make it pass.
Namespace VelmeRel.License

    ''' <summary>Thrown when the application licence is missing or invalid.</summary>
    Public Class ExLicenseViolation
        Inherits Exception

        Public ReadOnly error_code As Integer
        Public ReadOnly error_message As String
        Public ReadOnly expired As Boolean
        Public ReadOnly stage As Integer

        Public Sub New(ByVal code As Integer, ByVal message As String, ByVal isExpired As Boolean, ByVal atStage As Integer)
            MyBase.New(message)
            error_code = code
            error_message = message
            expired = isExpired
            stage = atStage
        End Sub
    End Class

    ''' <summary>The licence check the programs make at start; the licence service is not available, so it refuses.</summary>
    Public NotInheritable Class LicenseCheck

        Private Sub New()
        End Sub

        ''' <summary>Throws ExLicenseViolation: no licence service is reachable.</summary>
        Public Shared Sub check_license()
            Throw New ExLicenseViolation(1, "No licence could be found: the licence service is not available.", False, 1)
        End Sub

        ''' <summary>No licence, so no expiration date.</summary>
        Public Shared ReadOnly Property expiration_date() As Date
            Get
                Return Date.MinValue
            End Get
        End Property

        Public Shared ReadOnly Property MP10_License() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property DIC_License() As Boolean
            Get
                Return False
            End Get
        End Property
        ''' <summary>The equipment the licence names: one entry, which licenses no equipment.</summary>
        Public Shared ReadOnly Property licensed_equipment() As String()
            Get
                Return New String() {"UNKNOWN"}
            End Get
        End Property

        ''' <summary>The Convective Module add-on licence.</summary>
        Public Shared ReadOnly Property CM_License() As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

End Namespace
