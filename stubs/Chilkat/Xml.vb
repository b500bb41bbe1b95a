' Stand-in for the Chilkat XML class (Chilkat.Xml of ChilkatDotNet2), which no package registry
' serves. It offers the members the suite calls, as a small element tree written with System.Xml.
Option Strict On

Namespace Chilkat

    ''' <summary>One XML element: a tag, attributes, text content and child elements.</summary>
    Public Class Xml
        Private mElement As System.Xml.XmlElement

        Public Sub New()
            Dim doc As New System.Xml.XmlDocument()
            mElement = doc.CreateElement("root")
            doc.AppendChild(mElement)
        End Sub

        Private Sub New(ByVal Element As System.Xml.XmlElement)
            mElement = Element
        End Sub

        ''' <summary>The element name; renaming keeps attributes, content and children.</summary>
        Public Property Tag() As String
            Get
                Return System.Xml.XmlConvert.DecodeName(mElement.Name)
            End Get
            Set(ByVal value As String)
                Dim doc As System.Xml.XmlDocument = mElement.OwnerDocument
                Dim renamed As System.Xml.XmlElement = doc.CreateElement(System.Xml.XmlConvert.EncodeLocalName(value))
                While mElement.Attributes.Count > 0
                    renamed.Attributes.Append(mElement.Attributes(0))
                End While
                While mElement.HasChildNodes
                    renamed.AppendChild(mElement.FirstChild)
                End While
                mElement.ParentNode.ReplaceChild(renamed, mElement)
                mElement = renamed
            End Set
        End Property

        Public Function AddAttribute(ByVal Name As String, ByVal Value As String) As Boolean
            mElement.SetAttribute(Name, Value)
            Return True
        End Function

        ''' <summary>
        ''' Appends a child element holding Content and returns it. A tag that is no XML name
        ''' (e.g. "3D") is written encoded ("_x0033_D"); XmlConvert.DecodeName reads it back.
        ''' </summary>
        Public Function NewChild(ByVal Tag As String, ByVal Content As String) As Xml
            Dim child As System.Xml.XmlElement = mElement.OwnerDocument.CreateElement(System.Xml.XmlConvert.EncodeLocalName(Tag))
            If Not String.IsNullOrEmpty(Content) Then child.InnerText = Content
            mElement.AppendChild(child)
            Return New Xml(child)
        End Function

        ''' <summary>Appends a child element holding Content without returning it.</summary>
        Public Sub NewChild2(ByVal Tag As String, ByVal Content As String)
            NewChild(Tag, Content)
        End Sub

        ''' <summary>Writes this element, indented, as an XML file.</summary>
        Public Function SaveXml(ByVal Path As String) As Boolean
            Dim settings As New System.Xml.XmlWriterSettings()
            settings.Indent = True
            Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(Path, settings)
                mElement.WriteTo(writer)
            End Using
            Return True
        End Function
    End Class

End Namespace
