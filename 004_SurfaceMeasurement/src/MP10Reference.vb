' Stores one shared reference Displacement for the whole application. Both get and set build a new
' Displacement from the given object, so callers never hold the stored field itself, and Nothing
' passes through unchanged.
Imports VelmeRel
Imports VelmeRel.Algorithms
Imports VelmeRel.Algorithms.Grating

Public Class MP10Reference
    Private Shared mReferenceData As Displacement
    Public Shared Property ReferenceData() As Algorithms.Displacement
        Get
            If mReferenceData IsNot Nothing Then
                Return New Algorithms.Displacement(mReferenceData)
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Algorithms.Displacement)
            If value IsNot Nothing Then
                mReferenceData = New Algorithms.Displacement(value)
            Else
                mReferenceData = Nothing
            End If
        End Set
    End Property
End Class
