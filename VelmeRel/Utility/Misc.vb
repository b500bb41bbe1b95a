Imports System.ComponentModel
Imports System.IO
Imports System.Reflection

Namespace VelmeRel.Utility

    ''' <summary>Helpers and shared enumerations used across the programs.</summary>
    Partial Public Class Misc

        ''' <summary>The displacement units a user can choose, by the names the settings store.</summary>
        Public Enum ApplicationZunits
            mils
            mil
            um
            Micrometer
            MicroMeters
            MilliInches
        End Enum

        ''' <summary>Writes a resource embedded in the assembly to a file.</summary>
        Public Shared Sub SaveEmbeddedResourceToFile(ByVal asm As Assembly, ByVal resourceName As String, ByVal targetFile As String)
            Using source As Stream = asm.GetManifestResourceStream(resourceName)
                If source Is Nothing Then Throw New FileNotFoundException("The resource " & resourceName & " is not embedded in " & asm.GetName.Name & ".")
                Using target As New FileStream(targetFile, FileMode.Create)
                    source.CopyTo(target)
                End Using
            End Using
        End Sub

        ''' <summary>A DropDown handler: widens a ComboBox's list to its widest item.</summary>
        Public Shared Sub AdjustComboboxDropDownWidth(ByVal sender As Object, ByVal e As EventArgs)
            Dim cmb As ComboBox = DirectCast(sender, ComboBox)
            Dim width As Integer = cmb.Width
            Using g As Graphics = cmb.CreateGraphics
                For Each item As Object In cmb.Items
                    width = Math.Max(width, CInt(g.MeasureString(cmb.GetItemText(item), cmb.Font).Width) + SystemInformation.VerticalScrollBarWidth)
                Next
            End Using
            cmb.DropDownWidth = width
        End Sub

        ''' <summary>
        ''' Calls each handler of an event without waiting for it: on its control's thread when the handler belongs
        ''' to a control on another thread, otherwise on a pool thread.
        ''' </summary>
        Public Shared Sub AsynchronousEventRaiser(ByVal handlers As [Delegate], ByVal ParamArray args() As Object)
            If handlers Is Nothing Then Return
            For Each handler As [Delegate] In handlers.GetInvocationList
                Dim target As ISynchronizeInvoke = TryCast(handler.Target, ISynchronizeInvoke)
                If target IsNot Nothing AndAlso target.InvokeRequired Then
                    target.BeginInvoke(handler, args)
                Else
                    Threading.ThreadPool.QueueUserWorkItem(Sub(state) handler.DynamicInvoke(args))
                End If
            Next
        End Sub

        Public Shared Function Distance(ByVal a As PointF, ByVal b As PointF) As Single
            Return CSng(Math.Sqrt((a.X - b.X) ^ 2 + (a.Y - b.Y) ^ 2))
        End Function

        ''' <summary>Opens a folder in the file browser, in the given window state; selectFile, if given, is shown selected.</summary>
        Public Shared Sub LaunchExplorer(ByVal path As String, ByVal state As FormWindowState, ByVal selectFile As String)
            Dim info As New ProcessStartInfo
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                info.FileName = "explorer.exe"
                info.Arguments = If(String.IsNullOrEmpty(selectFile), """" & path & """", "/select,""" & IO.Path.Combine(path, selectFile) & """")
            Else
                info.FileName = "xdg-open"
                info.Arguments = """" & path & """"
                info.UseShellExecute = False
            End If
            Select Case state
                Case FormWindowState.Maximized
                    info.WindowStyle = ProcessWindowStyle.Maximized
                Case FormWindowState.Minimized
                    info.WindowStyle = ProcessWindowStyle.Minimized
            End Select
            Process.Start(info)
        End Sub
    End Class

End Namespace
