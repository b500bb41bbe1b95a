Imports System.Globalization
Imports System.Xml
Imports VelmeRel.Utility

Namespace VelmeRel.ThermalProfile

    ''' <summary>
    ''' A thermal input profile: one InputZoneProfile per oven zone.
    ''' Saved as a .zenvetra_profile, an XML file:
    ''' &lt;InputProfile&gt;&lt;Zone&gt;&lt;Point Step="0" Temperature="25" /&gt;…&lt;Action Step="10" Value="Acquisition" /&gt;…&lt;/Zone&gt;…&lt;/InputProfile&gt;
    ''' with temperatures in °C. The constructor also reads an input profile text file (*_in.txt), which lists one step
    ''' a line: the step, its temperature in °C, then the names of the actions at that step, separated by tabs, commas
    ''' or spaces; it gives one zone with a point at every listed step.
    ''' </summary>
    Public Class InputProfile

        Public InputZoneProfiles As New List(Of InputZoneProfile)
        Public SourceFilename As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal Filename As String)
            SourceFilename = Filename
            If Filename.EndsWith(".txt", StringComparison.OrdinalIgnoreCase) Then
                ReadText(Filename)
            Else
                ReadXml(Filename)
            End If
        End Sub

        Private Sub ReadXml(ByVal filename As String)
            Dim doc As New XmlDocument
            doc.Load(filename)
            For Each zoneNode As XmlElement In doc.DocumentElement.SelectNodes("Zone")
                Dim zone As New InputZoneProfile
                For Each node As XmlElement In zoneNode.SelectNodes("Point")
                    zone.Points.Add(New InputProfilePoint(Integer.Parse(node.GetAttribute("Step"), CultureInfo.InvariantCulture),
                        New Single_w_temperature(Single.Parse(node.GetAttribute("Temperature"), CultureInfo.InvariantCulture), units.temperature.celsius)))
                Next
                For Each node As XmlElement In zoneNode.SelectNodes("Action")
                    zone.Actions.Add(New InputProfileAction(Integer.Parse(node.GetAttribute("Step"), CultureInfo.InvariantCulture),
                        CType([Enum].Parse(GetType(InputProfileAction.ActionValue), node.GetAttribute("Value")), InputProfileAction.ActionValue)))
                Next
                InputZoneProfiles.Add(zone)
            Next
        End Sub

        Private Sub ReadText(ByVal filename As String)
            Dim zone As New InputZoneProfile
            For Each line As String In IO.File.ReadAllLines(filename)
                Dim fields() As String = line.Split(New Char() {ControlChars.Tab, ","c, " "c}, StringSplitOptions.RemoveEmptyEntries)
                If fields.Length = 0 Then Continue For
                Dim stepIndex As Integer = Integer.Parse(fields(0), CultureInfo.InvariantCulture)
                zone.Points.Add(New InputProfilePoint(stepIndex, New Single_w_temperature(Single.Parse(fields(1), CultureInfo.InvariantCulture), units.temperature.celsius)))
                For i As Integer = 2 To fields.Length - 1
                    zone.Actions.Add(New InputProfileAction(stepIndex, CType([Enum].Parse(GetType(InputProfileAction.ActionValue), fields(i)), InputProfileAction.ActionValue)))
                Next
            Next
            InputZoneProfiles.Add(zone)
        End Sub

        Public Sub Save(ByVal Filename As String)
            Dim settings As New XmlWriterSettings With {.Indent = True}
            Using writer As XmlWriter = XmlWriter.Create(Filename, settings)
                writer.WriteStartElement("InputProfile")
                For Each zone As InputZoneProfile In InputZoneProfiles
                    writer.WriteStartElement("Zone")
                    For Each point As InputProfilePoint In zone.Points
                        writer.WriteStartElement("Point")
                        writer.WriteAttributeString("Step", point._Step.ToString(CultureInfo.InvariantCulture))
                        writer.WriteAttributeString("Temperature", point.Temperature.val_as(units.temperature.celsius).ToString("R", CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    Next
                    For Each action As InputProfileAction In zone.Actions
                        writer.WriteStartElement("Action")
                        writer.WriteAttributeString("Step", action._Step.ToString(CultureInfo.InvariantCulture))
                        writer.WriteAttributeString("Value", action.Action.ToString())
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            End Using
            SourceFilename = Filename
        End Sub

        ''' <summary>
        ''' X: the index of the step with the lowest first setpoint; Y: the index of the highest (the first of equals).
        ''' </summary>
        Public Shared Function ExtremaIndices(ByVal steps As List(Of InputProfileStep)) As Point
            Dim result As Point
            For i As Integer = 1 To steps.Count - 1
                Dim t As Single = steps(i).Setpoints(0).val_as(units.temperature.celsius)
                If t < steps(result.X).Setpoints(0).val_as(units.temperature.celsius) Then result.X = i
                If t > steps(result.Y).Setpoints(0).val_as(units.temperature.celsius) Then result.Y = i
            Next
            Return result
        End Function

        ''' <summary>
        ''' For every action value (each one a key), the indices of the steps that take it, in order.
        ''' </summary>
        Public Shared Function ActionIndices(ByVal steps As List(Of InputProfileStep)) As Dictionary(Of InputProfileAction.ActionValue, List(Of Integer))
            Dim result As New Dictionary(Of InputProfileAction.ActionValue, List(Of Integer))
            For Each value As InputProfileAction.ActionValue In [Enum].GetValues(GetType(InputProfileAction.ActionValue))
                result(value) = New List(Of Integer)
            Next
            For i As Integer = 0 To steps.Count - 1
                For Each value As InputProfileAction.ActionValue In steps(i).Actions
                    If Not result(value).Contains(i) Then result(value).Add(i)
                Next
            Next
            Return result
        End Function

    End Class

End Namespace
