' Stand-in for the licence library behind VelmeRel.Utility.WatcomLicense, which can't be had here.
' Validation always reports "not licensed"; every member that would make a key, a password or a
' hardware fingerprint refuses by throwing. No member ever returns a key.
Namespace VelmeRel.Utility

    Public Class WatcomLicense

        Public Const PreRelease As Integer = 1
        Private Const Refusal As String = "The licence library is not available: no key can be made."

        Public parser As Integer
        Public Author As String = ""
        Public AuthorAddress As String = ""
        Public ExpiredDate As Date
        Public KeyLicenceDays As Date
        Public ProductName As String = ""
        Public SerialNo As String = ""
        Public ProductOwner As String = ""
        Public ProductOwnerAddress As String = ""
        Public RegisteredUser As String = ""

        ''' <summary>Time left on a node lock: none without a licence.</summary>
        Public ReadOnly Property VariableTimeNodeLock() As Integer
            Get
                Return 0
            End Get
        End Property

        Public ReadOnly Property ProductLicensed() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property Hardwarelocked() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Every key is refused as expired.</summary>
        Public ReadOnly Property TrialExpired() As Boolean
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property AdditionalData() As String()
            Get
                Return New String() {}
            End Get
        End Property

        ''' <summary>Checks a key: none is ever accepted.</summary>
        Public Sub WatcomLicenseValidate(ByVal key As String)
        End Sub

        Public Function IsValid() As Boolean
            Return False
        End Function

        Public Function GetHardwareID(ByVal a As Integer, ByVal b As Integer) As String
            Throw New NotSupportedException("The licence library is not available: no hardware ID can be read.")
        End Function

        Public Function WatcomLicenseGenerate() As String
            Throw New NotSupportedException(Refusal)
        End Function

        Public Function KeyFileContentPrepare() As String
            Throw New NotSupportedException(Refusal)
        End Function

        Public Function GeneratedWatcomLicense() As String
            Throw New NotSupportedException(Refusal)
        End Function

        Public Function SNToPassword(ByVal serial As String) As String
            Throw New NotSupportedException(Refusal)
        End Function

        Public Function GenerateSNKey(ByVal serial As String) As String
            Throw New NotSupportedException(Refusal)
        End Function
    End Class

End Namespace
