' Plain data classes that XmlSerializer maps to and from report definition XML: matrices and their
' row and column groupings, static and dynamic rows and columns, subtotals, corners, lists,
' subreports, images, text boxes, user sorts and toggle images. The classes hold no logic beyond
' property get and set. Mixed child elements are collected into one Object() Items array in
' document order. A reader tells the entries apart by runtime type, or by the parallel
' ItemsElementName array where several element names share one type. The container classes nest:
' matrix, then groupings, then static or dynamic rows and columns, then report items.
Option Strict Off
Option Explicit On 
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization


Namespace Rdl
''' <summary>
''' Holds a sequence of MatrixRow elements. The three class attributes recur on every class below.
''' Serializable allows runtime serialization of the private fields. DebuggerStepThrough makes the
''' debugger step over these accessors. DesignerCategory("code") makes Visual Studio open the file
''' as code rather than in a designer.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class MatrixRowsType
    ''' <summary>
    ''' The setter stores the array reference itself, because VB arrays are reference types. Changes
    ''' a caller makes to the array it passed in therefore show up here, and the reverse is also
    ''' true.
    ''' </summary>
    Private matrixRowField() As MatrixRowType
    ''' <summary>
    ''' Receives every attribute on the element that no property maps. On write, each one is emitted
    ''' again, so unknown attributes survive a read-then-save round trip. The same pattern holds for
    ''' the AnyAttr field of every other class.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' The array is not wrapped in an extra element, so each MatrixRow child maps straight to one
    ''' entry. For example, two sibling MatrixRow elements read back as a two-entry array. When
    ''' there are none, the property stays Nothing.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("MatrixRow")> _
    Public Property MatrixRow() As MatrixRowType()
        Get
            Return Me.matrixRowField
        End Get
        Set(ByVal value As MatrixRowType())
            Me.matrixRowField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Holds the content of one static row. Items mixes ReportItemsType entries with
''' System.Xml.XmlElement entries, because XmlAnyElement routes every unnamed child element into the
''' same array.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class StaticRowType
    ''' <summary>
    ''' Entries keep document order. A reader finds the report items by testing each entry's runtime
    ''' type, not by its index.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' Only one named element type feeds this array, so no choice identifier is needed. When
    ''' writing, the serializer picks the element name from each entry's type: ReportItemsType
    ''' becomes ReportItems, and XmlElement is written as-is.
    ''' </summary>
    <Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("ReportItems", GetType(ReportItemsType))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Flat list of StaticRow children. It has the same shape as MatrixRowsType, with StaticRowType
''' entries.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class StaticRowsType
    ''' <summary>
    ''' Stays Nothing when the element has no StaticRow children. An empty array also writes no
    ''' children.
    ''' </summary>
    Private staticRowField() As StaticRowType
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("StaticRow")> _
    Public Property StaticRow() As StaticRowType()
        Get
            Return Me.staticRowField
        End Get
        Set(ByVal value As StaticRowType())
            Me.staticRowField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes one row grouping. Its four named children have distinct .NET types (String,
''' StaticRowsType, Boolean, DynamicColumnsRowsType). That means the type of each Items entry alone
''' decides the element name when writing.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class RowGroupingType
    ''' <summary>
    ''' Example: reading Width "1in" followed by FixedHeader "true" gives {"1in", True}. A String
    ''' entry means Width, a Boolean means FixedHeader, and an XmlElement is an unmapped child.
    ''' Order follows the source, so code must not assume Width comes first.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' DynamicRows reuses DynamicColumnsRowsType, the same class ColumnGroupingType uses for
    ''' DynamicColumns, so both axes share one shape. Width keeps its text as written; the size is
    ''' never parsed here.
    ''' </summary>
    <Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("Width", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("StaticRows", GetType(StaticRowsType)), _
     Xml.Serialization.XmlElementAttribute("FixedHeader", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("DynamicRows", GetType(DynamicColumnsRowsType))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Holds a dynamic group for either rows or columns. Its Grouping, Sorting, Subtotal, Visibility
''' and ReportItems children, plus any unmapped elements, all go into one Items array.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DynamicColumnsRowsType
    ''' <summary>
    ''' The five named element types are all distinct, so lookup by type is unambiguous. If a
    ''' document repeats a child, for example two Grouping elements, the array simply holds two
    ''' GroupingType entries in source order.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("Visibility", GetType(VisibilityType)), _
     Xml.Serialization.XmlElementAttribute("Subtotal", GetType(SubtotalType)), _
     Xml.Serialization.XmlElementAttribute("Sorting", GetType(SortingType)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("ReportItems", GetType(ReportItemsType)), _
     Xml.Serialization.XmlElementAttribute("Grouping", GetType(GroupingType))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes a subtotal. DataElementName is its only String-typed child, and the other children
''' each have their own type, so this class needs no choice identifier.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class SubtotalType
    ''' <summary>
    ''' Position and DataElementOutput arrive as values of SubtotalTypePosition and
    ''' SubtotalTypeDataElementOutput. When the element text matches no member of the enum,
    ''' XmlSerializer throws while reading, instead of storing a raw string.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("ReportItems", GetType(ReportItemsType)), _
     Xml.Serialization.XmlElementAttribute("DataElementOutput", GetType(SubtotalTypeDataElementOutput)), _
     Xml.Serialization.XmlElementAttribute("Position", GetType(SubtotalTypePosition)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("DataElementName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Style", GetType(StyleType))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Flat list of RowGrouping children in document order. A matrix reaches it through its
''' RowGroupings element.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class RowGroupingsType
    ''' <summary>
    ''' Index i is the i-th RowGrouping element in the source. The array stays Nothing when there
    ''' are no RowGrouping children.
    ''' </summary>
    Private rowGroupingField() As RowGroupingType
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("RowGrouping")> _
    Public Property RowGrouping() As RowGroupingType()
        Get
            Return Me.rowGroupingField
        End Get
        Set(ByVal value As RowGroupingType())
            Me.rowGroupingField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Column counterpart of StaticRowType: one static column's report items plus any unmapped child
''' elements.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class StaticColumnType
    ''' <summary>
    ''' A reader separates the entries by type: ReportItemsType for mapped content, XmlElement for
    ''' anything else.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("ReportItems", GetType(ReportItemsType)), _
     Xml.Serialization.XmlAnyElementAttribute()> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Flat list of StaticColumn children, referenced from ColumnGroupingType through its StaticColumns
''' element.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class StaticColumnsType
    ''' <summary>
    ''' Stays Nothing when the element is absent or has no children. Callers must check for that
    ''' before indexing.
    ''' </summary>
    Private staticColumnField() As StaticColumnType
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("StaticColumn")> _
    Public Property StaticColumn() As StaticColumnType()
        Get
            Return Me.staticColumnField
        End Get
        Set(ByVal value As StaticColumnType())
            Me.staticColumnField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Column counterpart of RowGroupingType. Height replaces Width, and StaticColumns and
''' DynamicColumns replace the row forms. All the named types are still distinct, so no choice
''' identifier is needed.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ColumnGroupingType
    ''' <summary>
    ''' Example: reading Height "0.5in" gives a single String entry, and that String can only be
    ''' Height. A Boolean entry is FixedHeader, and a DynamicColumnsRowsType entry is
    ''' DynamicColumns.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("Height", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("StaticColumns", GetType(StaticColumnsType)), _
     Xml.Serialization.XmlElementAttribute("DynamicColumns", GetType(DynamicColumnsRowsType)), _
     Xml.Serialization.XmlElementAttribute("FixedHeader", GetType(Boolean))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Flat list of ColumnGrouping children, reached from MatrixType through its ColumnGroupings
''' element.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ColumnGroupingsType
    ''' <summary>
    ''' Entries appear in source order, one per ColumnGrouping element.
    ''' </summary>
    Private columnGroupingField() As ColumnGroupingType
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("ColumnGrouping")> _
    Public Property ColumnGrouping() As ColumnGroupingType()
        Get
            Return Me.columnGroupingField
        End Get
        Set(ByVal value As ColumnGroupingType())
            Me.columnGroupingField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Holds what a matrix shows in its corner cell: report items, plus any unmapped child elements
''' kept as XmlElement.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CornerType
    ''' <summary>
    ''' Stays Nothing when the corner has no children. Otherwise it holds ReportItemsType and
    ''' XmlElement entries in document order.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlElementAttribute("ReportItems", GetType(ReportItemsType)), _
     Xml.Serialization.XmlAnyElementAttribute()> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes a whole matrix report item. Many children share one .NET type: String for Bookmark,
''' DataSetName, Label and ToolTip, and Boolean for KeepTogether and the page-break flags. Because
''' of that, an entry's type no longer tells which element it came from, and ItemsElementName
''' carries the name instead.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class MatrixType
    ''' <summary>
    ''' Items(i) pairs with ItemsElementName(i). Code that adds, removes or reorders entries must
    ''' change both arrays together, or the serializer writes a value under the wrong element name
    ''' or fails.
    ''' </summary>
    Private itemsField() As Object
    ''' <summary>
    ''' The serializer fills this array on read, with one value per child element. Before a write,
    ''' the caller must fill it too, because the serializer takes each element name from here rather
    ''' than from the value's type. The serializer also requires MatrixOptions to have a member for
    ''' each element name it identifies.
    ''' </summary>
    Private itemsElementNameField() As MatrixOptions
    Private nameField As String
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' Example: reading Label "a" followed by ZIndex "2" gives Items {"a", 2UI}. ItemsElementName
    ''' then holds the MatrixOptions values for Label and ZIndex, in that order. Height, Width, Top
    ''' and Left stay unparsed strings, and ZIndex and GroupsBeforeRowHeaders read as unsigned
    ''' integers.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("Bookmark", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("KeepTogether", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("GroupsBeforeRowHeaders", GetType(UInteger)), _
     Xml.Serialization.XmlElementAttribute("Filters", GetType(FiltersType)), _
     Xml.Serialization.XmlElementAttribute("DataSetName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("DataElementOutput", GetType(MatrixTypeDataElementOutput)), _
     Xml.Serialization.XmlElementAttribute("DataElementName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("CustomProperties", GetType(CustomPropertiesType)), _
     Xml.Serialization.XmlElementAttribute("Corner", GetType(CornerType)), _
     Xml.Serialization.XmlElementAttribute("ColumnGroupings", GetType(ColumnGroupingsType)), _
     Xml.Serialization.XmlElementAttribute("CellDataElementOutput", GetType(MatrixTypeCellDataElementOutput)), _
     Xml.Serialization.XmlElementAttribute("Label", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Action", GetType(ActionType)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("Height", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName"), _
     Xml.Serialization.XmlElementAttribute("ZIndex", GetType(UInteger)), _
     Xml.Serialization.XmlElementAttribute("Width", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Visibility", GetType(VisibilityType)), _
     Xml.Serialization.XmlElementAttribute("Top", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("ToolTip", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("CellDataElementName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Style", GetType(StyleType)), _
     Xml.Serialization.XmlElementAttribute("RowGroupings", GetType(RowGroupingsType)), _
     Xml.Serialization.XmlElementAttribute("RepeatWith", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("PageBreakAtStart", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("PageBreakAtEnd", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("NoRows", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("MatrixRows", GetType(MatrixRowsType)), _
     Xml.Serialization.XmlElementAttribute("MatrixColumns", GetType(MatrixColumnsType)), _
     Xml.Serialization.XmlElementAttribute("LinkToChild", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Left", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("LayoutDirection", GetType(MatrixTypeLayoutDirection))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this array from being written as elements of its own. It serves only to name
    ''' the entries of Items.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ItemsElementName"), _
     Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemsElementName() As MatrixOptions()
        Get
            Return Me.itemsElementNameField
        End Get
        Set(ByVal value As MatrixOptions())
            Me.itemsElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' Written as an attribute of the matrix element, not as a child element. When the value is
    ''' Nothing, the attribute is left out of the output.
    ''' </summary>
    <Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes a list report item. Like MatrixType, it has many same-typed children (Strings such as
''' Label and DataSetName, Booleans such as FillPage and KeepTogether). It therefore relies on the
''' ListOptions array to name each entry. It can nest its own ReportItems, Grouping, Sorting and
''' Filters.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ListType
    ''' <summary>
    ''' Holds the list's children in source order. The element name for index i is at index i of
    ''' itemsElementNameField.
    ''' </summary>
    Private itemsField() As Object
    ''' <summary>
    ''' Must always match Items in length and order. An entry added to Items without a matching
    ''' ListOptions value cannot be written under a name.
    ''' </summary>
    Private itemsElementNameField() As ListOptions
    Private nameField As String
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' Example: reading DataSetName "d" followed by FillPage "true" gives Items {"d", True} and the
    ''' ListOptions values for DataSetName and FillPage. A ReportItemsType entry holds the items
    ''' repeated for each row of the list.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("Label", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Grouping", GetType(GroupingType)), _
     Xml.Serialization.XmlElementAttribute("FillPage", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("DataSetName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("DataInstanceName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("DataInstanceElementOutput", GetType(ListTypeDataInstanceElementOutput)), _
     Xml.Serialization.XmlElementAttribute("DataElementOutput", GetType(ListTypeDataElementOutput)), _
     Xml.Serialization.XmlElementAttribute("DataElementName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("CustomProperties", GetType(CustomPropertiesType)), _
     Xml.Serialization.XmlElementAttribute("Bookmark", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Action", GetType(ActionType)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("Sorting", GetType(SortingType)), _
     Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName"), _
     Xml.Serialization.XmlElementAttribute("ZIndex", GetType(UInteger)), _
     Xml.Serialization.XmlElementAttribute("Filters", GetType(FiltersType)), _
     Xml.Serialization.XmlElementAttribute("Width", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Visibility", GetType(VisibilityType)), _
     Xml.Serialization.XmlElementAttribute("Top", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("ToolTip", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Style", GetType(StyleType)), _
     Xml.Serialization.XmlElementAttribute("NoRows", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Height", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("RepeatWith", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("PageBreakAtStart", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("PageBreakAtEnd", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("ReportItems", GetType(ReportItemsType)), _
     Xml.Serialization.XmlElementAttribute("LinkToChild", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Left", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("KeepTogether", GetType(Boolean))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    ''' <summary>
    ''' This array is not serialized itself; the serializer only consults it to name Items entries
    ''' on write and fills it on read.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ItemsElementName"), _
     Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemsElementName() As ListOptions()
        Get
            Return Me.itemsElementNameField
        End Get
        Set(ByVal value As ListOptions())
            Me.itemsElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The list's Name travels as an attribute, and is omitted from the output when Nothing.
    ''' </summary>
    <Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes a subreport item. ReportName is a String and Parameters is a ParametersType, alongside
''' the layout and output children shared with the other items.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class SubreportType
    ''' <summary>
    ''' Holds child values in document order, paired index by index with itemsElementNameField.
    ''' </summary>
    Private itemsField() As Object
    Private itemsElementNameField() As SubreportOptions
    Private nameField As String
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' MergeTransactions is the only Boolean child here. Even so, several String children
    ''' (ReportName, Label, ToolTip, Bookmark, NoRows and others) force the choice identifier to be
    ''' used.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("Visibility", GetType(VisibilityType)), _
     Xml.Serialization.XmlElementAttribute("Label", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("CustomProperties", GetType(CustomPropertiesType)), _
     Xml.Serialization.XmlElementAttribute("Bookmark", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Action", GetType(ActionType)), _
     Xml.Serialization.XmlElementAttribute("Left", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Height", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("DataElementOutput", GetType(SubreportTypeDataElementOutput)), _
     Xml.Serialization.XmlElementAttribute("DataElementName", GetType(String)), _
     Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName"), _
     Xml.Serialization.XmlElementAttribute("ZIndex", GetType(UInteger)), _
     Xml.Serialization.XmlElementAttribute("Width", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("Top", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("ToolTip", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Style", GetType(StyleType)), _
     Xml.Serialization.XmlElementAttribute("ReportName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("RepeatWith", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Parameters", GetType(ParametersType)), _
     Xml.Serialization.XmlElementAttribute("NoRows", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("MergeTransactions", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("LinkToChild", GetType(String))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the XML by XmlIgnore. A SubreportOptions value names the Items entry at the same
    ''' index.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ItemsElementName"), _
     Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemsElementName() As SubreportOptions()
        Get
            Return Me.itemsElementNameField
        End Get
        Set(ByVal value As SubreportOptions())
            Me.itemsElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The subreport's Name travels as an attribute, and is omitted when Nothing.
    ''' </summary>
    <Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes an image item. Source and Sizing read as values of ImageTypeSource and
''' ImageTypeSizing, while Value and MIMEType stay strings whose meaning depends on Source.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ImageType
    ''' <summary>
    ''' Entries and their element names are kept in two parallel arrays. Removing an image child
    ''' means removing the same index from both.
    ''' </summary>
    Private itemsField() As Object
    Private itemsElementNameField() As ImageOptions
    Private nameField As String
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' Example: reading Source, then Value "v", then MIMEType "m" gives {an ImageTypeSource value,
    ''' "v", "m"}. Only ItemsElementName tells Value apart from MIMEType, since both are Strings.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("DataElementOutput", GetType(ImageTypeDataElementOutput)), _
     Xml.Serialization.XmlElementAttribute("DataElementName", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("CustomProperties", GetType(CustomPropertiesType)), _
     Xml.Serialization.XmlElementAttribute("Bookmark", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Action", GetType(ActionType)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("ToolTip", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Style", GetType(StyleType)), _
     Xml.Serialization.XmlElementAttribute("Label", GetType(String)), _
     Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName"), _
     Xml.Serialization.XmlElementAttribute("ZIndex", GetType(UInteger)), _
     Xml.Serialization.XmlElementAttribute("Width", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Visibility", GetType(VisibilityType)), _
     Xml.Serialization.XmlElementAttribute("Value", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Top", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Height", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Source", GetType(ImageTypeSource)), _
     Xml.Serialization.XmlElementAttribute("Sizing", GetType(ImageTypeSizing)), _
     Xml.Serialization.XmlElementAttribute("RepeatWith", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("MIMEType", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("LinkToChild", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Left", GetType(String), DataType:="normalizedString")> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    ''' <summary>
    ''' Filled on read and required on write. Its length must equal the length of Items.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ItemsElementName"), _
     Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemsElementName() As ImageOptions()
        Get
            Return Me.itemsElementNameField
        End Get
        Set(ByVal value As ImageOptions())
            Me.itemsElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The image's Name travels as an attribute, and is omitted when Nothing.
    ''' </summary>
    <Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes an interactive sort on a text box. Its three named children are all Strings, so even
''' this small class needs a choice identifier.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class UserSortType
    ''' <summary>
    ''' After reading, every entry is either a String or an XmlElement. A String alone cannot show
    ''' whether it was SortExpression, SortExpressionScope or SortTarget.
    ''' </summary>
    Private itemsField() As Object
    Private itemsElementNameField() As UserSortOptions
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' Example: reading SortExpression "e" followed by SortTarget "t" gives Items {"e", "t"}, and
    ''' the UserSortOptions values at the same indexes say which string is which.
    ''' </summary>
    <Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName"), _
     Xml.Serialization.XmlElementAttribute("SortTarget", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("SortExpression", GetType(String)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("SortExpressionScope", GetType(String))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the output by XmlIgnore. Its entry i names Items(i).
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ItemsElementName"), _
     Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemsElementName() As UserSortOptions()
        Get
            Return Me.itemsElementNameField
        End Get
        Set(ByVal value As UserSortOptions())
            Me.itemsElementNameField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Holds a toggle image setting. Its one named child, InitialState, is a String.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ToggleImageType
    ''' <summary>
    ''' After deserialization, a String entry can only be InitialState, and any other entry is an
    ''' XmlElement for an unmapped child. InitialState stays text here rather than a Boolean.
    ''' </summary>
    Private itemsField() As Object
    Private anyAttrField() As System.Xml.XmlAttribute

    <Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("InitialState", GetType(String))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class


''' <summary>
''' Describes a text box. Value is its content as a String, CanGrow and CanShrink are Booleans, and
''' UserSort and ToggleImage nest the classes defined above.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class TextboxType
    ''' <summary>
    ''' Child values in document order, paired index by index with itemsElementNameField.
    ''' </summary>
    Private itemsField() As Object
    ''' <summary>
    ''' Must be kept the same length as itemsField. Each TextBoxOptions value names the Items entry
    ''' at its index.
    ''' </summary>
    Private itemsElementNameField() As TextBoxOptions
    Private nameField As String
    Private anyAttrField() As System.Xml.XmlAttribute

    ''' <summary>
    ''' HideDuplicates is read as a String, not a Boolean, so its text is kept as written. Example:
    ''' reading CanGrow "true" followed by Value "x" gives {True, "x"} and the matching
    ''' TextBoxOptions pair.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ZIndex", GetType(UInteger)), _
     Xml.Serialization.XmlElementAttribute("CanShrink", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("CanGrow", GetType(Boolean)), _
     Xml.Serialization.XmlElementAttribute("Bookmark", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Action", GetType(ActionType)), _
     Xml.Serialization.XmlAnyElementAttribute(), _
     Xml.Serialization.XmlElementAttribute("Style", GetType(StyleType)), _
     Xml.Serialization.XmlElementAttribute("DataElementName", GetType(String)), _
     Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName"), _
     Xml.Serialization.XmlElementAttribute("Width", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Visibility", GetType(VisibilityType)), _
     Xml.Serialization.XmlElementAttribute("Value", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("UserSort", GetType(UserSortType)), _
     Xml.Serialization.XmlElementAttribute("Top", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("ToolTip", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("ToggleImage", GetType(ToggleImageType)), _
     Xml.Serialization.XmlElementAttribute("CustomProperties", GetType(CustomPropertiesType)), _
     Xml.Serialization.XmlElementAttribute("RepeatWith", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("LinkToChild", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Left", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("Label", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("HideDuplicates", GetType(String)), _
     Xml.Serialization.XmlElementAttribute("Height", GetType(String), DataType:="normalizedString"), _
     Xml.Serialization.XmlElementAttribute("DataElementStyle", GetType(TextboxTypeDataElementStyle)), _
     Xml.Serialization.XmlElementAttribute("DataElementOutput", GetType(TextboxTypeDataElementOutput))> _
    Public Property Items() As Object()
        Get
            Return Me.itemsField
        End Get
        Set(ByVal value As Object())
            Me.itemsField = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore keeps this array out of the text box's XML. It only drives how the serializer
    ''' names Items entries.
    ''' </summary>
    <Xml.Serialization.XmlElementAttribute("ItemsElementName"), _
     Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property ItemsElementName() As TextBoxOptions()
        Get
            Return Me.itemsElementNameField
        End Get
        Set(ByVal value As TextBoxOptions())
            Me.itemsElementNameField = value
        End Set
    End Property

    ''' <summary>
    ''' The text box's Name travels as an attribute, and is left out when Nothing.
    ''' </summary>
    <Xml.Serialization.XmlAttributeAttribute(DataType:="normalizedString")> _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
        End Set
    End Property

    <Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set(ByVal value As System.Xml.XmlAttribute())
            Me.anyAttrField = value
        End Set
    End Property
End Class

End Namespace
