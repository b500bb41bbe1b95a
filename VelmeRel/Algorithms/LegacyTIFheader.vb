Namespace VelmeRel.Algorithms

    ''' <summary>The header of a phase file of the earlier TIF format; kept with the data it came with.</summary>
    Public Class LegacyTIFheader
    End Class

End Namespace
