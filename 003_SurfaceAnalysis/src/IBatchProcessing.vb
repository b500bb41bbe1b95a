''' <summary>
''' Contract for an MDI child window that a caller positions, sizes and shows, optionally maximized.
''' </summary>
Public Interface IBatchProcessing

    Property Location() As System.Drawing.Point
    Property Size() As System.Drawing.Size

    Property MdiParent() As Windows.Forms.Form

    Overloads Sub Show(ByVal Maximized As Boolean)

End Interface
