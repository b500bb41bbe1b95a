''' <summary>
''' A dialog that shows input and, when present, output summaries in two property grids on separate
''' tabs. When shown, it selects the first child of the root of each grid's current selection. It
''' adds or removes the output tab depending on whether the output grid has an object. While that
''' tab is removed, the page is kept in a field so that a later showing can restore it.
''' </summary>
Public Class frmProfileSummary
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub frmProfileSummary_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim myInputGridItem As System.Windows.Forms.GridItem = Me.pgridInput.SelectedGridItem
        ' Climbs from the current selection to the root item, whose children hold the items to
        ' pick from.
        Do While Not myInputGridItem.Parent Is Nothing
            myInputGridItem = myInputGridItem.Parent
        Loop

        Dim myInputItemsCollection As System.Windows.Forms.GridItemCollection = myInputGridItem.GridItems

        'Select the first Grid Item in the Current Selected Category
        Me.pgridInput.SelectedGridItem = myInputItemsCollection(0)

        If Not Me.pgridOutput.SelectedObject Is Nothing Then
            'To prevent the output tab from being added a second time
            If Me.TabControl1.TabPages.Count = 1 Then
                Me.TabControl1.TabPages.Add(myOutputSummaryTabPage)
            End If

            Dim myOutputItem As System.Windows.Forms.GridItem = Me.pgridOutput.SelectedGridItem
            Do While Not myOutputItem.Parent Is Nothing
                myOutputItem = myOutputItem.Parent
            Loop

            Dim myOutputItemsCollection As System.Windows.Forms.GridItemCollection = myOutputItem.GridItems
            pgridOutput.SelectedGridItem = myOutputItemsCollection(0)

            ' Brings the output summary forward whenever there is output to show.
            Me.TabControl1.SelectedTab = myOutputSummaryTabPage

        Else
            ' Stores the page before detaching it, so the Count = 1 check above can add it back
            ' later.
            myOutputSummaryTabPage = Me.TabControl1.TabPages(1)
            Me.TabControl1.TabPages.RemoveAt(1)
        End If
    End Sub

    ''' <summary>
    ''' Holds the output tab while it is detached from TabControl1, and is Nothing until the first
    ''' removal.
    ''' </summary>
    Dim myOutputSummaryTabPage As System.Windows.Forms.TabPage
End Class
