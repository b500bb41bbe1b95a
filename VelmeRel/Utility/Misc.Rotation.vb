Namespace VelmeRel.Utility

    Partial Public Class Misc

        Public Const Zero As Integer = 0
        Public Const One As Integer = 1
        Public Const Three As Integer = 3

        ''' <summary>
        ''' The levelling applied to a displacement: none, a least-squares plane (LSF, optionally
        ''' shifted so the lowest or highest point is 0), or a plane through three or four points.
        ''' Names with "_" are shown with spaces in menus and lists.
        ''' </summary>
        Public Enum AvailableRotation
            None
            LSF
            LSF_Low0
            LSF_High0
            ThreePoint
            FourPoint
        End Enum

        ''' <summary>Plain-text data file formats.</summary>
        Public Enum DataFileFormatValue
            CSV
        End Enum

    End Class

End Namespace
