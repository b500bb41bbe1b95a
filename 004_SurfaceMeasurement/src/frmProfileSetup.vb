Imports VelmeRel.Engine

''' <summary>
''' Set-up of a thermal-profile run, asked before it starts: where the results go, the name
''' they start with and how the profiler decides a step is done. OK keeps the choices in the user
''' configuration, which the run then reads.
''' </summary>
Public Class frmProfileSetup
    Inherits Form

    Private txtOutputPath As New TextBox
    Private WithEvents btnBrowse As New Button
    Private cmbPrefixName As New ComboBox
    Private cmbControlCriteria As New ComboBox
    Private WithEvents OK_Button As New Button
    Private Cancel_Button As New Button

    Public Sub New()
        Text = "Profile Setup"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(420, 150)
        ' The labels sit at y 16, 46 and 76, beside the input rows at 12, 42 and 72.
        Dim labels() As String = {"Output folder:", "Result name:", "Control criteria:"}
        For i As Integer = 0 To 2
            Controls.Add(New Label With {.Text = labels(i), .AutoSize = True, .Location = New Point(12, 16 + i * 30)})
        Next
        txtOutputPath.SetBounds(120, 12, 210, 20)
        btnBrowse.Text = "Browse..."
        btnBrowse.SetBounds(336, 10, 72, 23)
        cmbPrefixName.SetBounds(120, 42, 288, 20)
        cmbControlCriteria.SetBounds(120, 72, 160, 20)
        cmbControlCriteria.DropDownStyle = ComboBoxStyle.DropDownList
        ' Lists the enum names, so the selected string parses back with Enum.Parse in OK.
        cmbControlCriteria.Items.AddRange([Enum].GetNames(GetType(ThermalProfiler.ControlCriteria_t)))
        OK_Button.Text = "OK"
        OK_Button.SetBounds(252, 114, 75, 23)
        Cancel_Button.Text = "Cancel"
        Cancel_Button.SetBounds(333, 114, 75, 23)
        Cancel_Button.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {txtOutputPath, btnBrowse, cmbPrefixName, cmbControlCriteria, OK_Button, Cancel_Button})
        AcceptButton = OK_Button
        CancelButton = Cancel_Button

        ' The fields are filled from the configuration once, when the form is built.
        Dim config As UserConfiguration = UserConfiguration.Singleton
        txtOutputPath.Text = config.OutputPath
        cmbPrefixName.Items.AddRange(config.RecentPrefixName.ToArray)
        ' The most recent name is first in the list and becomes the default.
        If config.RecentPrefixName.Count > 0 Then cmbPrefixName.Text = config.RecentPrefixName(0)
        ' If the stored criterion is not among the items, nothing is selected. OK then leaves the
        ' configuration's criterion unchanged.
        cmbControlCriteria.SelectedItem = config.ControlCriteria.ToString
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Using dlg As New FolderBrowserDialog
            dlg.SelectedPath = txtOutputPath.Text
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtOutputPath.Text = dlg.SelectedPath
        End Using
    End Sub

    ''' <summary>The folder is created if missing; the name goes to the front of the recent names.</summary>
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Try
            ' Does nothing for a folder that already exists. An invalid or empty path throws,
            ' which keeps the dialog open and the configuration untouched.
            IO.Directory.CreateDirectory(txtOutputPath.Text)
        Catch ex As Exception
            MessageBox.Show("The output folder can't be used: " & ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Dim config As UserConfiguration = UserConfiguration.Singleton
        config.OutputPath = txtOutputPath.Text
        Dim name As String = cmbPrefixName.Text.Trim
        ' Removing the name before inserting it moves a repeated name to the front without
        ' duplicates. For example, [A, B, C] with B gives [B, A, C].
        config.RecentPrefixName.Remove(name)
        config.RecentPrefixName.Insert(0, name)
        ' With no criterion selected, the previous one in the configuration stays.
        If cmbControlCriteria.SelectedItem IsNot Nothing Then
            config.ControlCriteria = CType([Enum].Parse(GetType(ThermalProfiler.ControlCriteria_t), CStr(cmbControlCriteria.SelectedItem)), ThermalProfiler.ControlCriteria_t)
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
