Namespace VelmeRel.Algorithms

    ''' <summary>
    ''' The predefined chords (straight profiles) across a surface: both centre lines, both
    ''' diagonals and the four edges.
    ''' </summary>
    Public Enum CHORD
        Center_Horizontal
        Center_Vertical
        Diagonal_LeftDown__LowerLeft_UpperRight
        Diagonal_LeftUp__LowerRight_UpperLeft
        Edge_Horizontal_Lower
        Edge_Horizontal_Upper
        Edge_Vertical_Left
        Edge_Vertical_Right
    End Enum

End Namespace
