Imports Framework.Controls

Public Class frmBackgroundSaveInProgress

    Public SaveProgressBar As XpProgressBar

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SaveProgressBar = New XpProgressBar()
        ' The designer bar only supplies size and position, then is replaced by this one.
        SaveProgressBar.Size = ProgressBar1.Size
        SaveProgressBar.Location = ProgressBar1.Location
        SaveProgressBar.SteepDistance = 0

        Me.Controls.Remove(ProgressBar1)

        Me.Controls.Add(SaveProgressBar)
    End Sub
End Class
