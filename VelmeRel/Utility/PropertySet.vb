Imports System.ComponentModel
Imports System.Globalization
Imports System.Xml

Namespace VelmeRel.Utility

    ''' <summary>A named value with the hints a PropertyGrid shows it by.</summary>
    Public Class property_item
        ''' <summary>
        ''' The item's key within a property_set: add, exists, the indexers and from_xml_file all
        ''' find items by comparing this name with the = operator, and it is written as the name
        ''' attribute of the XML element.
        ''' </summary>
        Private ReadOnly mName As String
        ''' <summary>
        ''' The runtime type of this value decides three things: how to_text writes it, how set_text
        ''' parses saved text back, and which type the PropertyGrid row edits through
        ''' item_descriptor.PropertyType.
        ''' </summary>
        Private mValue As Object

        ''' <summary>
        ''' These hints are read when a grid row is built and are carried over by copy; they are not
        ''' saved to XML.
        ''' </summary>
        Public gui_category As String = ""
        Public gui_description As String = ""
        Public gui_displayname As String = ""
        Public gui_visible As Boolean = True
        Public gui_readonly As Boolean = False

        Public Sub New(ByVal name As String, ByVal value As Object)
            mName = name
            mValue = value
        End Sub

        Public ReadOnly Property name() As String
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property val_obj() As Object
            Get
                Return mValue
            End Get
        End Property

        ''' <summary>The value as text.</summary>
        Public ReadOnly Property val() As String
            Get
                ' A value of Nothing reads as an empty string here, so callers of val never
                ' receive Nothing.
                Return If(mValue Is Nothing, "", mValue.ToString)
            End Get
        End Property

        ''' <summary>
        ''' Any object is accepted, so the value's type can change; later set_text calls parse into
        ''' whatever type was set last.
        ''' </summary>
        Public Sub [set](ByVal value As Object)
            mValue = value
        End Sub

        ''' <summary>The value as culture-independent text, as saved in XML.</summary>
        Friend Function to_text() As String
            ' Nothing is saved as empty text; set_text then reads it back as the String "",
            ' because a Nothing value takes text as it is.
            If mValue Is Nothing Then Return ""
            If TypeOf mValue Is Single_w_unit Then Return DirectCast(mValue, Single_w_unit).to_invariant
            If TypeOf mValue Is SizeF_w_length Then
                Dim s As SizeF_w_length = DirectCast(mValue, SizeF_w_length)
                ' The format is "width height unitname", separated by spaces, with the round-trip
                ' "R" format so that Single.Parse in set_text returns the same Single. For
                ' example, 2.5 by 3 in meters is written as "2.5 3 meter".
                Return String.Join(" ", s.val.Width.ToString("R", CultureInfo.InvariantCulture), s.val.Height.ToString("R", CultureInfo.InvariantCulture), s.unit.name)
            End If
            If TypeOf mValue Is RectF_w_length Then
                Dim r As RectF_w_length = DirectCast(mValue, RectF_w_length)
                ' The same scheme with five fields, X Y Width Height unit, which set_text splits
                ' at index 0 to 4.
                Return String.Join(" ", r.val.X.ToString("R", CultureInfo.InvariantCulture), r.val.Y.ToString("R", CultureInfo.InvariantCulture), _
                                   r.val.Width.ToString("R", CultureInfo.InvariantCulture), r.val.Height.ToString("R", CultureInfo.InvariantCulture), r.unit.name)
            End If
            ' Every other type goes through its TypeConverter's invariant form, so an Integer 42
            ' becomes "42" regardless of the current culture.
            Dim converter As TypeConverter = TypeDescriptor.GetConverter(mValue.GetType)
            Return converter.ConvertToInvariantString(mValue)
        End Function

        ''' <summary>Sets the value from to_text's text, keeping the type of the current value; text stays text when there is none.</summary>
        Friend Sub set_text(ByVal text As String)
            ' Checking Nothing first avoids calling GetType on Nothing in the converter branch; a
            ' String value just takes the text.
            If mValue Is Nothing OrElse TypeOf mValue Is String Then
                mValue = text
            ElseIf TypeOf mValue Is Single_w_unit Then
                ' The current runtime type is passed so that the parsed value keeps it.
                mValue = Single_w_unit.from_invariant(text, mValue.GetType)
            ElseIf TypeOf mValue Is SizeF_w_length Then
                ' The text must have at least three space-separated parts. Fewer parts throw an
                ' index error, and an unknown unit name throws ArgumentException from the
                ' units.length constructor.
                Dim p() As String = text.Split(" "c)
                mValue = New SizeF_w_length(Single.Parse(p(0), CultureInfo.InvariantCulture), Single.Parse(p(1), CultureInfo.InvariantCulture), New units.length(p(2)))
            ElseIf TypeOf mValue Is RectF_w_length Then
                Dim p() As String = text.Split(" "c)
                ' This branch needs at least five parts, in the order to_text writes them.
                mValue = New RectF_w_length(New RectangleF(Single.Parse(p(0), CultureInfo.InvariantCulture), Single.Parse(p(1), CultureInfo.InvariantCulture), _
                    Single.Parse(p(2), CultureInfo.InvariantCulture), Single.Parse(p(3), CultureInfo.InvariantCulture)), New units.length(p(4)))
            Else
                ' Text the type's converter cannot read throws; for example, "abc" for an Integer
                ' value. The value's type stays the same on success.
                mValue = TypeDescriptor.GetConverter(mValue.GetType).ConvertFromInvariantString(text)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A named list of property_items. Saved to XML as &lt;property_sets&gt;&lt;property_set name=".."&gt;&lt;property_item name=".."&gt;text...;
    ''' shown in a PropertyGrid with one row per visible item.
    ''' </summary>
    Public Class property_set
        Implements ICustomTypeDescriptor

        ''' <summary>What an XML file holds: one entry per saved set.</summary>
        Public Class file_contents_t
            ''' <summary>
            ''' The set's name as read from the name attribute of its property_set element.
            ''' </summary>
            Public name As String
        End Class

        ''' <summary>
        ''' Written as the set's name attribute in XML, and returned as both class and component
        ''' name to the PropertyGrid.
        ''' </summary>
        Public name As String = ""
        ''' <summary>
        ''' Items keep insertion order, which the grid and the XML file follow. add and the indexer
        ''' keep names unique.
        ''' </summary>
        Private ReadOnly mItems As New List(Of property_item)

        Public Sub New()
        End Sub

        Public Sub add(ByVal item As property_item)
            ' A same-named item is replaced in place, keeping its position: adding a new b to a
            ' set holding a, b, c gives a, b', c.
            Dim i As Integer = mItems.FindIndex(Function(p) p.name = item.name)
            If i >= 0 Then
                mItems(i) = item
            Else
                mItems.Add(item)
            End If
        End Sub

        ''' <summary>
        ''' Unlike the indexer, this lookup never adds an item, so it can test for a name without
        ''' changing the set.
        ''' </summary>
        Public Function exists(ByVal itemName As String) As Boolean
            Return mItems.Exists(Function(p) p.name = itemName)
        End Function

        ''' <summary>The item of that name; a missing one is added, empty.</summary>
        Default Public ReadOnly Property item(ByVal itemName As String) As property_item
            Get
                ' Reading a missing name adds it with the String value "". The item then shows in
                ' the grid and is saved, exists turns True, and set_text keeps text for it.
                Dim p As property_item = mItems.Find(Function(x) x.name = itemName)
                If p Is Nothing Then
                    p = New property_item(itemName, "")
                    mItems.Add(p)
                End If
                Return p
            End Get
        End Property

        ''' <summary>The item named by an enum member's name.</summary>
        Default Public ReadOnly Property item(ByVal key As [Enum]) As property_item
            Get
                ' Uses the enum member's name as the item name; a member named Width looks up the
                ' item "Width".
                Return item(key.ToString)
            End Get
        End Property

        ''' <summary>A copy whose items are new, holding the same values.</summary>
        Friend Function copy() As property_set
            ' The new items hold the same value objects, not clones. A mutable value changed
            ' through one set therefore shows in the other, while set on one item replaces the
            ' value only there.
            Dim result As New property_set
            result.name = name
            For Each p As property_item In mItems
                result.mItems.Add(New property_item(p.name, p.val_obj) With {.gui_category = p.gui_category, .gui_description = p.gui_description, _
                    .gui_displayname = p.gui_displayname, .gui_visible = p.gui_visible, .gui_readonly = p.gui_readonly})
            Next
            Return result
        End Function

        ''' <summary>The items in order, for the files that store the set.</summary>
        Friend ReadOnly Property items() As List(Of property_item)
            Get
                ' The live list is returned, not a copy, so changes made through it go straight
                ' into the set.
                Return mItems
            End Get
        End Property

        ''' <summary>Adds the items of other, replacing those of the same name.</summary>
        Public Sub import(ByVal other As property_set)
            ' other's item objects themselves are inserted, so afterwards both sets share them and
            ' a set call on one is seen by the other.
            For Each p As property_item In other.mItems
                add(p)
            Next
        End Sub

#Region " XML "
        ''' <summary>
        ''' Every item is written, visible or not, in list order. Each set becomes one property_set
        ''' element under a single property_sets root.
        ''' </summary>
        Public Shared Sub to_xml_file(ByVal sets As List(Of property_set), ByVal filename As String)
            Dim doc As New XmlDocument
            Dim root As XmlElement = doc.CreateElement("property_sets")
            doc.AppendChild(root)
            For Each ps As property_set In sets
                Dim setNode As XmlElement = doc.CreateElement("property_set")
                setNode.SetAttribute("name", ps.name)
                For Each p As property_item In ps.mItems
                    Dim itemNode As XmlElement = doc.CreateElement("property_item")
                    itemNode.SetAttribute("name", p.name)
                    itemNode.InnerText = p.to_text
                    setNode.AppendChild(itemNode)
                Next
                root.AppendChild(setNode)
            Next
            ' XmlDocument.Save replaces an existing file at that path.
            doc.Save(filename)
        End Sub

        ''' <summary>
        ''' Only property_set elements directly under the property_sets root are returned; an empty
        ''' list comes back if there are none.
        ''' </summary>
        Private Shared Function load_sets(ByVal filename As String) As XmlNodeList
            Dim doc As New XmlDocument
            doc.Load(filename)
            Return doc.SelectNodes("/property_sets/property_set")
        End Function

        ''' <summary>
        ''' Names come back in file order, and duplicate names are kept.
        ''' </summary>
        Public Shared Function xml_file_contents(ByVal filename As String) As List(Of file_contents_t)
            Dim result As New List(Of file_contents_t)
            For Each node As XmlElement In load_sets(filename)
                result.Add(New file_contents_t With {.name = node.GetAttribute("name")})
            Next
            Return result
        End Function

        ''' <summary>
        ''' Reads the set called setName from the file into ps: items ps holds take the saved text in the
        ''' type of their current value; others are added as text.
        ''' </summary>
        Public Shared Sub from_xml_file(ByVal filename As String, ByVal ps As property_set, ByVal setName As String)
            For Each node As XmlElement In load_sets(filename)
                ' Only the first set with a matching name is read, because the Return after its
                ' items skips any later set of the same name.
                If node.GetAttribute("name") <> setName Then Continue For
                For Each itemNode As XmlElement In node.SelectNodes("property_item")
                    ' Items that ps lacks are added through the indexer as "" and then take the
                    ' text as a String. Items missing from the file keep their current values.
                    ps.item(itemNode.GetAttribute("name")).set_text(itemNode.InnerText)
                Next
                Return
            Next
            ' This is reached when no set in the file has that name, including when the file holds
            ' no sets at all.
            Throw New ArgumentException("The file " & filename & " holds no property set named " & setName & ".")
        End Sub
#End Region

#Region " PropertyGrid "
        ''' <summary>
        ''' One grid row per item. It reads and writes the item directly and ignores the component
        ''' argument that the grid passes.
        ''' </summary>
        Private Class item_descriptor
            Inherits PropertyDescriptor
            Private ReadOnly mItem As property_item

            Public Sub New(ByVal item As property_item)
                ' Category, description and display name are fixed when the descriptor is built.
                ' Empty hints fall back to "Misc" and the item's name. Read-only state and type,
                ' by contrast, are read live from the item.
                MyBase.New(item.name, New Attribute() { _
                    New CategoryAttribute(If(item.gui_category = "", "Misc", item.gui_category)), _
                    New DescriptionAttribute(item.gui_description), _
                    New DisplayNameAttribute(If(item.gui_displayname = "", item.name, item.gui_displayname))})
                mItem = item
            End Sub

            Public Overrides ReadOnly Property ComponentType() As Type
                Get
                    Return GetType(property_set)
                End Get
            End Property
            Public Overrides ReadOnly Property IsReadOnly() As Boolean
                Get
                    Return mItem.gui_readonly
                End Get
            End Property
            Public Overrides ReadOnly Property PropertyType() As Type
                Get
                    ' A Nothing value is presented as String; otherwise the value's runtime type
                    ' lets the grid choose a matching editor.
                    Return If(mItem.val_obj Is Nothing, GetType(String), mItem.val_obj.GetType)
                End Get
            End Property
            Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
                ' With no reset offered here and ResetValue doing nothing, the grid offers no
                ' reset of a value.
                Return False
            End Function
            Public Overrides Function GetValue(ByVal component As Object) As Object
                Return mItem.val_obj
            End Function
            Public Overrides Sub ResetValue(ByVal component As Object)
            End Sub
            Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
                ' Whatever object the grid returns is stored as it is, through property_item.set.
                mItem.set(value)
            End Sub
            Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
                Return False
            End Function
        End Class

        ''' <summary>
        ''' New descriptors are built on every call, in item order; items with gui_visible False get
        ''' no row.
        ''' </summary>
        Public Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Dim list As New List(Of PropertyDescriptor)
            For Each p As property_item In mItems
                If p.gui_visible Then list.Add(New item_descriptor(p))
            Next
            Return New PropertyDescriptorCollection(list.ToArray)
        End Function
        Public Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            ' The attribute filter is ignored, so both overloads return the same rows.
            Return GetProperties()
        End Function
        Public Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
            Return AttributeCollection.Empty
        End Function
        Public Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
            ' The grid sees the set's name in place of a class name.
            Return name
        End Function
        Public Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
            Return name
        End Function
        Public Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
            ' Returning Nothing for converter, default event, default property and editor leaves
            ' these to the grid's defaults.
            Return Nothing
        End Function
        Public Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
            Return Nothing
        End Function
        Public Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
            Return Nothing
        End Function
        Public Function GetEditor(ByVal editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
            Return Nothing
        End Function
        Public Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return EventDescriptorCollection.Empty
        End Function
        Public Function GetEvents(ByVal attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return EventDescriptorCollection.Empty
        End Function
        Public Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
            ' Returning the set itself as owner means the grid passes it as the component to the
            ' descriptors, which ignore it.
            Return Me
        End Function
#End Region
    End Class

End Namespace
