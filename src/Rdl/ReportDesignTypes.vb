Option Strict Off
Option Explicit On
Imports System.Xml.Serialization

Namespace Rdl
#Region "Elements kept as opaque content"
''' <summary>
''' Elements that ReportDesign.vb names but does not describe. XmlSerializer only needs a public
''' class with a parameterless constructor; the child content is not read.
''' </summary>
<System.SerializableAttribute()> _
Public Class MatrixRowType
End Class

''' <summary>
''' With no members, an element read into one of these classes keeps none of its content.
''' Serializing it again writes the element empty, so its children are lost on a round trip.
''' </summary>
<System.SerializableAttribute()> _
Public Class ReportItemsType
End Class

<System.SerializableAttribute()> _
Public Class VisibilityType
End Class

<System.SerializableAttribute()> _
Public Class SortingType
End Class

<System.SerializableAttribute()> _
Public Class GroupingType
End Class

<System.SerializableAttribute()> _
Public Class StyleType
End Class

<System.SerializableAttribute()> _
Public Class FiltersType
End Class

<System.SerializableAttribute()> _
Public Class CustomPropertiesType
End Class

<System.SerializableAttribute()> _
Public Class ActionType
End Class

<System.SerializableAttribute()> _
Public Class MatrixColumnsType
End Class

<System.SerializableAttribute()> _
Public Class ParametersType
End Class

#End Region

#Region "Choice identifiers"
''' <summary>
''' One member per element name in the paired Items list, and Item for elements no member claims.
''' </summary>
<XmlType(IncludeInSchema:=False)> _
Public Enum MatrixOptions
    ''' <summary>
    ''' Item is the first member, so it has value 0 and is what an unset choice holds. Its "##any:"
    ''' name is the one XmlSerializer uses for entries caught by an XmlAnyElement member.
    ''' </summary>
    <XmlEnum("##any:")> Item
    ''' <summary>
    ''' Members after Item have no XmlEnum, so each name must match its element's local name
    ''' exactly, case included, or the serializer cannot pair it with an element.
    ''' </summary>
    Action
    Bookmark
    CellDataElementName
    CellDataElementOutput
    ColumnGroupings
    Corner
    CustomProperties
    DataElementName
    DataElementOutput
    DataSetName
    Filters
    GroupsBeforeRowHeaders
    Height
    KeepTogether
    Label
    LayoutDirection
    Left
    LinkToChild
    MatrixColumns
    MatrixRows
    NoRows
    PageBreakAtEnd
    PageBreakAtStart
    RepeatWith
    RowGroupings
    Style
    ToolTip
    Top
    Visibility
    Width
    ZIndex
End Enum

''' <summary>
''' IncludeInSchema:=False keeps these enums out of any generated schema. They only tell the
''' serializer which element each entry in Items came from.
''' </summary>
<XmlType(IncludeInSchema:=False)> _
Public Enum ListOptions
    <XmlEnum("##any:")> Item
    Action
    Bookmark
    CustomProperties
    DataElementName
    DataElementOutput
    DataInstanceElementOutput
    DataInstanceName
    DataSetName
    FillPage
    Filters
    Grouping
    Height
    KeepTogether
    Label
    Left
    LinkToChild
    NoRows
    PageBreakAtEnd
    PageBreakAtStart
    RepeatWith
    ReportItems
    Sorting
    Style
    ToolTip
    Top
    Visibility
    Width
    ZIndex
End Enum

<XmlType(IncludeInSchema:=False)> _
Public Enum SubreportOptions
    <XmlEnum("##any:")> Item
    Action
    Bookmark
    CustomProperties
    DataElementName
    DataElementOutput
    Height
    Label
    Left
    LinkToChild
    MergeTransactions
    NoRows
    Parameters
    RepeatWith
    ReportName
    Style
    ToolTip
    Top
    Visibility
    Width
    ZIndex
End Enum

<XmlType(IncludeInSchema:=False)> _
Public Enum ImageOptions
    <XmlEnum("##any:")> Item
    Action
    Bookmark
    CustomProperties
    DataElementName
    DataElementOutput
    Height
    Label
    Left
    LinkToChild
    MIMEType
    RepeatWith
    Sizing
    Source
    Style
    ToolTip
    Top
    Value
    Visibility
    Width
    ZIndex
End Enum

<XmlType(IncludeInSchema:=False)> _
Public Enum UserSortOptions
    ''' <summary>
    ''' Only three elements besides Item can appear here.
    ''' </summary>
    <XmlEnum("##any:")> Item
    SortExpression
    SortExpressionScope
    SortTarget
End Enum

<XmlType(IncludeInSchema:=False)> _
Public Enum TextBoxOptions
    <XmlEnum("##any:")> Item
    Action
    Bookmark
    CanGrow
    CanShrink
    CustomProperties
    DataElementName
    DataElementOutput
    DataElementStyle
    Height
    HideDuplicates
    Label
    Left
    LinkToChild
    RepeatWith
    Style
    ToggleImage
    ToolTip
    Top
    UserSort
    Value
    Visibility
    Width
    ZIndex
End Enum

#End Region

#Region "RDL 2005 values"
''' <summary>
''' These enums have no XmlEnum, so the member name is the XML text: SubtotalTypePosition.After is
''' written as After. Renaming a member changes the XML, and reordering changes its numeric value.
''' </summary>
Public Enum SubtotalTypeDataElementOutput
    Output
    NoOutput
    ContentsOnly
End Enum

Public Enum SubtotalTypePosition
    Before
    After
End Enum

Public Enum MatrixTypeDataElementOutput
    ''' <summary>
    ''' In the enums that start with Auto, an unset field is Auto. In those that start with Output,
    ''' an unset field is Output.
    ''' </summary>
    Auto
    Output
    NoOutput
    ContentsOnly
End Enum

Public Enum MatrixTypeCellDataElementOutput
    Output
    NoOutput
    ContentsOnly
End Enum

Public Enum MatrixTypeLayoutDirection
    ''' <summary>
    ''' XML enum text is case-sensitive, so these stay in capitals to match the RDL values LTR and
    ''' RTL.
    ''' </summary>
    LTR
    RTL
End Enum

Public Enum ListTypeDataInstanceElementOutput
    Output
    NoOutput
End Enum

Public Enum ListTypeDataElementOutput
    Auto
    Output
    NoOutput
    ContentsOnly
End Enum

Public Enum SubreportTypeDataElementOutput
    Auto
    Output
    NoOutput
    ContentsOnly
End Enum

Public Enum ImageTypeDataElementOutput
    Auto
    Output
    NoOutput
    ContentsOnly
End Enum

Public Enum ImageTypeSource
    External
    Embedded
    Database
End Enum

Public Enum ImageTypeSizing
    AutoSize
    Fit
    FitProportional
    Clip
End Enum

Public Enum TextboxTypeDataElementStyle
    Auto
    AttributeNormal
    ElementNormal
End Enum

Public Enum TextboxTypeDataElementOutput
    Auto
    Output
    NoOutput
    ContentsOnly
End Enum

#End Region

End Namespace
