' Holds the settings that describe an analysis grid: which stored procedure and SQL parameters
' feed it, which result columns get which display format, which columns are hidden, captioned or
' auto-height, and which detail fields it carries. DXGridCaption, AnalysisField and
' AnalysisParameter are small value holders that DXGridSettings keeps in its lists, and
' BaseForm.AnalyzeData accepts a DXGridSettings along with a DataView. The constructor seeds date,
' date-time and time formats from the current TELLERAUser and sets two decimal places; callers
' then fill the column lists in place, and ClearColumns resets only the integer column lists.
Imports TELLERA.Common.Globals

''' <summary>
''' Pairs a grid column name with the caption to show for it; instances are kept in
''' DXGridSettings.Captions.
''' </summary>
Public Class DXGridCaption

    Private strColumnName As String
    Private strColumnCaption As String

    Public Property ColumnName() As String
        Get
            Return strColumnName
        End Get
        Set(ByVal value As String)
            strColumnName = value
        End Set
    End Property

    Public Property Caption() As String
        Get
            Return strColumnCaption
        End Get
        Set(ByVal value As String)
            strColumnCaption = value
        End Set
    End Property

    Public Sub New(ByVal strColumn As String, ByVal strCaption As String)
        strColumnName = strColumn
        strColumnCaption = strCaption
    End Sub

End Class

''' <summary>
''' Describes one detail field: a BrowseFieldType plus UDFID, UDFDescription, UDFType and
''' MultiSelectUDF, which the class stores without checking that they agree with Field. The empty
''' constructor leaves UDFID at 0, UDFDescription at Nothing, MultiSelectUDF at False and both enums
''' at their zero values.
''' </summary>
Public Class AnalysisField

    Private intField As Constants.BrowseFieldType
    Private intUDFID As Integer
    Private strUDFDescription As String
    Private intUDFType As Constants.UDFFieldType
    Private _MultiSelectUDF As Boolean

    Public Sub New()

    End Sub

    Public Property Field() As Constants.BrowseFieldType
        Get
            Return intField
        End Get
        Set(ByVal value As Constants.BrowseFieldType)
            intField = value
        End Set
    End Property

    Public Property UDFID() As Integer
        Get
            Return intUDFID
        End Get
        Set(ByVal value As Integer)
            intUDFID = value
        End Set
    End Property

    Public Property UDFDescription() As String
        Get
            Return strUDFDescription
        End Get
        Set(ByVal value As String)
            strUDFDescription = value
        End Set
    End Property

    Public Property UDFType() As Constants.UDFFieldType
        Get
            Return intUDFType
        End Get
        Set(ByVal value As Constants.UDFFieldType)
            intUDFType = value
        End Set
    End Property

    Public Property MultiSelectUDF() As Boolean
        Get
            Return _MultiSelectUDF
        End Get
        Set(ByVal value As Boolean)
            _MultiSelectUDF = value
        End Set
    End Property

End Class

''' <summary>
''' Pairs a parameter name with a column name and its SqlDbType; instances are kept in
''' DXGridSettings.OtherParameters, apart from the Parameters collection.
''' </summary>
Public Class AnalysisParameter

    Private strParameterName As String
    Private strColumnName As String
    Private intParameterType As SqlDbType

    Public Property ParameterName() As String
        Get
            Return strParameterName
        End Get
        Set(ByVal value As String)
            strParameterName = value
        End Set
    End Property

    Public Property ColumnName() As String
        Get
            Return strColumnName
        End Get
        Set(ByVal value As String)
            strColumnName = value
        End Set
    End Property

    Public Property ParameterType() As SqlDbType
        Get
            Return intParameterType
        End Get
        Set(ByVal value As SqlDbType)
            intParameterType = value
        End Set
    End Property

    Public Sub New(ByVal strParameter As String, ByVal strColumn As String, ByVal intType As SqlDbType)
        strParameterName = strParameter
        strColumnName = strColumn
        intParameterType = intType
    End Sub

End Class

Public Class DXGridSettings

#Region "Properties"

    ''' <summary>
    ''' Column formats are recorded as integer positions in per-format lists, while
    ''' AutoRowHeightColumns holds column names as strings, so the two kinds of list cannot be
    ''' mixed. Nothing here stops one index from appearing in several lists.
    ''' </summary>
    Private intColumnsVisible As Integer
    Private gintMoneyColumns As New List(Of Integer)
    Private gintDateColumns As New List(Of Integer)
    Private gintTimeColumns As New List(Of Integer)
    Private gintPercentColumns As New List(Of Integer)
    Private gintDateTimeColumns As New List(Of Integer)
    Private gintDayColumns As New List(Of Integer)
    Private gintMonthColumns As New List(Of Integer)
    Private gintYearColumns As New List(Of Integer)
    Private gintMonthAndYearColumns As New List(Of Integer)
    Private gintNumberColumns As New List(Of Integer)
    Private gintDecimalColumns As New List(Of Integer)
    Private gintHiddenColumns As New List(Of Integer)
    Private gobjDetailColumns As New List(Of AnalysisField)
    Private gobjCaptions As New List(Of DXGridCaption)
    Private intAnalysisIDLevel As Constants.AnalysisIDLevel

    ''' <summary>
    ''' Not created by the class; it stays Nothing until assigned. SqlParameterCollection has no
    ''' public constructor, so a caller obtains one from an SqlCommand's Parameters.
    ''' </summary>
    Private pclParameters As SqlClient.SqlParameterCollection

    Private gAnalysisOtherParameters As New List(Of AnalysisParameter)
    Private strStoredProcedure, strDateFormat, strDateTimeFormat, strTimeFormat As String
    Private intDecimalPlaces As Integer
    Private intBrowseType As Constants.BrowseType
    Private gstrAutoHeightRowColumns As New List(Of String)

    ''' <summary>
    ''' Stored as given, with no range check.
    ''' </summary>
    Public Property ColumnsVisible() As Integer
        Get
            Return intColumnsVisible
        End Get
        Set(ByVal Value As Integer)
            intColumnsVisible = Value
        End Set
    End Property

    Public Property IDLevel() As Constants.AnalysisIDLevel
        Get
            Return intAnalysisIDLevel
        End Get
        Set(ByVal value As Constants.AnalysisIDLevel)
            intAnalysisIDLevel = value
        End Set

    End Property

    Public Property Parameters() As SqlClient.SqlParameterCollection
        Get
            Return pclParameters
        End Get
        Set(ByVal Value As System.Data.SqlClient.SqlParameterCollection)
            pclParameters = Value
        End Set
    End Property

    Public Property StoredProcedure() As String
        Get
            Return strStoredProcedure
        End Get
        Set(ByVal value As String)
            strStoredProcedure = value

        End Set
    End Property

    Public Property DateFormat() As String
        Get
            Return strDateFormat
        End Get
        Set(ByVal value As String)
            strDateFormat = value
        End Set
    End Property

    Public Property DateTimeFormat() As String
        Get
            Return strDateTimeFormat
        End Get
        Set(ByVal value As String)
            strDateTimeFormat = value
        End Set
    End Property

    Public Property TimeFormat() As String
        Get
            Return strTimeFormat
        End Get
        Set(ByVal value As String)
            strTimeFormat = value
        End Set
    End Property

    Public Property DecimalPlaces() As Integer
        Get
            Return intDecimalPlaces
        End Get
        Set(ByVal value As Integer)
            intDecimalPlaces = value
        End Set
    End Property

    ''' <summary>
    ''' These list properties are ReadOnly only in that the list object cannot be replaced. Each
    ''' returns the live list, so callers add or remove entries directly and those changes persist
    ''' in this settings object.
    ''' </summary>
    Public ReadOnly Property OtherParameters() As List(Of AnalysisParameter)
        Get
            Return gAnalysisOtherParameters
        End Get

    End Property

    Public ReadOnly Property MoneyColumns() As List(Of Integer)
        Get
            Return gintMoneyColumns
        End Get
    End Property

    Public ReadOnly Property PercentColumns() As List(Of Integer)
        Get
            Return gintPercentColumns
        End Get
    End Property

    Public ReadOnly Property DateColumns() As List(Of Integer)
        Get
            Return gintDateColumns
        End Get
    End Property

    Public ReadOnly Property DateTimeColumns() As List(Of Integer)
        Get
            Return gintDateTimeColumns
        End Get
    End Property

    Public ReadOnly Property DayColumns() As List(Of Integer)
        Get
            Return gintDayColumns
        End Get
    End Property

    Public ReadOnly Property MonthColumns() As List(Of Integer)
        Get
            Return gintMonthColumns
        End Get
    End Property

    Public ReadOnly Property YearColumns() As List(Of Integer)
        Get
            Return gintYearColumns
        End Get
    End Property

    Public ReadOnly Property MonthAndYearColumns() As List(Of Integer)
        Get
            Return gintMonthAndYearColumns
        End Get
    End Property

    Public ReadOnly Property NumberColumns() As List(Of Integer)
        Get
            Return gintNumberColumns
        End Get
    End Property

    Public ReadOnly Property DecimalColumns() As List(Of Integer)
        Get
            Return gintDecimalColumns
        End Get
    End Property

    Public ReadOnly Property HiddenColumns() As List(Of Integer)
        Get
            Return gintHiddenColumns
        End Get
    End Property

    Public ReadOnly Property TimeColumns() As List(Of Integer)
        Get
            Return gintTimeColumns
        End Get
    End Property

    Public ReadOnly Property DetailColumns() As List(Of AnalysisField)
        Get
            Return gobjDetailColumns
        End Get
    End Property

    Public ReadOnly Property AutoRowHeightColumns() As List(Of String)
        Get
            Return gstrAutoHeightRowColumns
        End Get
    End Property

    Public ReadOnly Property Captions() As List(Of DXGridCaption)
        Get
            Return gobjCaptions
        End Get
    End Property

    ''' <summary>
    ''' Write-only; the value lands in intBrowseType, which no property returns.
    ''' </summary>
    Public WriteOnly Property BrowseListType() As constants.BrowseType
        Set(value As constants.BrowseType)
            intBrowseType = value
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented properties that hold their type's default value until set.
    ''' </summary>
    Public Property GroupBrowseListType As Constants.GroupBrowseListType

    Public Property NavigatorListType As Constants.NavigatorListType

    Public Property MultiSelect As Boolean

#End Region

#Region "Subs/Functions"

    ''' <summary>
    ''' Format strings are copied from Variables.TELLERAUser at construction, so a later change to
    ''' the user's formats does not reach settings objects that already exist. TELLERAUser must
    ''' already be set, or construction throws. DecimalPlaces starts at 2 and can be overwritten
    ''' afterwards.
    ''' </summary>
    Public Sub New()
        DateFormat = Variables.TELLERAUser.FormatDateShort
        DateTimeFormat = Variables.TELLERAUser.FormatDateTimeShort
        TimeFormat = Variables.TELLERAUser.FormatTime
        DecimalPlaces = 2
    End Sub

    ''' <summary>
    ''' Empties all twelve integer column lists, HiddenColumns included, but leaves DetailColumns,
    ''' Captions, AutoRowHeightColumns, OtherParameters, Parameters, the format strings and
    ''' DecimalPlaces as they are. After the call the data source and captions still apply, and only
    ''' the column format assignments must be filled in again.
    ''' </summary>
    Public Sub ClearColumns()
        gintDateColumns.Clear()
        gintDateTimeColumns.Clear()
        gintDayColumns.Clear()
        gintDecimalColumns.Clear()
        gintMoneyColumns.Clear()
        gintMonthColumns.Clear()
        gintNumberColumns.Clear()
        gintPercentColumns.Clear()
        gintTimeColumns.Clear()
        gintYearColumns.Clear()
        gintMonthAndYearColumns.Clear()
        gintHiddenColumns.Clear()
    End Sub

#End Region

End Class
