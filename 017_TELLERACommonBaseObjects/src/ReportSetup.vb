' Holds the criteria for one report run and moves them between a setup form, the database and a
' printable criteria summary. GetData first resolves a report setup ID for the user, report type
' and parent. It then loads the stored field values into Settings, the analysis columns, and one
' DataView per constraint kind whose rows carry ID and Selected columns. SaveSettings writes the
' form's fields as XML, then adds or deletes individual constraint rows under the same ID.
' Subclasses supply the report, the formats and the form, and they set the Use and Show flags
' before GetData so the right lists are loaded and filtered.
Option Strict Off

Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports DevExpress.XtraGrid

''' <summary>
''' GetReport, ShowForm and SetFormats are empty here, and GetReport returns Nothing, so a usable
''' setup is a subclass that overrides them and sets the Use and Show flags before loading data.
''' </summary>
Public Class ReportSetup
    Public Enum SettingsMode
        Load = 0
        Save = 1
    End Enum

    ''' <summary>
    ''' May be Nothing; GetReportCriteriaReport then falls back to StartDate, EndDate and its format
    ''' argument, and it sets no specific times.
    ''' </summary>
    Private frmReportSetup As ReportSetupForm
    Private strTitle, strDescription, strParentDescription As String
    Private dteStartDate, dteEndDate As DateTime
    Private intReportType As Constants.ReportType
    ''' <summary>
    ''' Each constraint view is rebuilt by GetConstraints or SetCategories from
    ''' tellera_RPT_Constraints and is read through its ID and Selected columns. Several methods
    ''' change its RowFilter in place and leave it changed.
    ''' </summary>
    Private dvwSettings, dvwBuildings, dvwStatuses, dvwCategories, dvwEventTypes As DataView
    Private dvwGroupTypes, dvwRoomTypes, dvwFloors, dvwFormats As DataView
    Private intParentType As Constants.ParentType
    ''' <summary>
    ''' A setup ID of 0 means no stored setup row is known yet; GetData looks one up and
    ''' SaveSettings creates one before saving.
    ''' </summary>
    Private intReportSetupID, intReportUserID As Integer
    Private intFormatID, intParentID As Integer
    Private blnMemorized, blnPublic As Boolean
    ''' <summary>
    ''' The four exclusion flags start False, so unless a caller sets them, GetConstraints hides
    ''' booked-space, wait, info-only and canceled statuses. The reconfirm flag works the other way:
    ''' when True it keeps only rows with a nonzero ReconfirmDate.
    ''' </summary>
    Private blnShowStatusBookedSpace, blnShowStatusWait As Boolean
    Private blnShowStatusInfoOnly, blnShowStatusCanceled, blnShowStatusReconfirmDateOnly As Boolean
    ''' <summary>
    ''' All seven category-type flags start False and can only be set by subclasses, so by default
    ''' SetCategories filters out every row whose Type is ACT, ATT, CAT, RSO, RES, NOT or ROM.
    ''' </summary>
    Private blnShowCategoryACT, blnShowCategoryATT, blnShowCategoryCAT As Boolean
    Private blnShowCategoryRSO, blnShowCategoryRES, blnShowCategoryNOT, blnShowCategoryROM As Boolean
    Private blnShowProductionAreaCategoriesOnly As Boolean
    ''' <summary>
    ''' The Use flags decide which constraint lists are loaded, saved and printed. A list whose flag
    ''' is False is left as it was and may still be Nothing.
    ''' </summary>
    Private blnUseBuildings, blnUseStatuses, blnUseCategories As Boolean
    Private blnUseEventTypes, blnUseGroupTypes, blnUseRoomTypes, blnUseFloors As Boolean
    ''' <summary>
    ''' blnNew makes SaveSettings save every selected constraint instead of only the changed ones,
    ''' and blnEditMemorized lets a memorized setup be saved again. SaveSettings clears both after
    ''' it writes.
    ''' </summary>
    Private blnNew, blnChanged, blnEditMemorized As Boolean
    Private grptMergeReports As New List(Of DataDynamics.ActiveReports.ActiveReport)
    ''' <summary>
    ''' When set, each database call in this class goes through this connection; otherwise the
    ''' DataAccessComponent overloads without a connection are used.
    ''' </summary>
    Private cnnTemp As SqlConnection
    Private blnAllowNoData As Boolean
    ''' <summary>
    ''' Created once and never replaced: GetAnalysisColumns clears and refills its DetailColumns, so
    ''' the object handed out by AnalysisSettings follows every reload.
    ''' </summary>
    Private objAnalysisSettings As New DXGridSettings

    Public Property IncludeMixedCurrencies() As Boolean

#Region "    Property Procedures"
    Public Property Form() As ReportSetupForm
        Get
            Return Me.frmReportSetup
        End Get
        Set(ByVal Value As ReportSetupForm)
            Me.frmReportSetup = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return strTitle
        End Get
        Set(ByVal Value As String)
            strTitle = Value
        End Set
    End Property

    Public Property Settings() As DataView
        Get
            Return Me.dvwSettings
        End Get
        Set(ByVal Value As DataView)
            Me.dvwSettings = Value
        End Set
    End Property

    Public Property ReportSetupID() As Integer
        Get
            Return Me.intReportSetupID
        End Get
        Set(ByVal Value As Integer)
            Me.intReportSetupID = Value
            ' A setup ID of zero has no stored row, so the setup cannot stay memorized.
            If Me.intReportSetupID = 0 Then Me.blnMemorized = False
        End Set
    End Property

    Public Property ParentType() As Constants.ParentType
        Get
            Return Me.intParentType
        End Get
        Set(ByVal Value As Constants.ParentType)
            Me.intParentType = Value
        End Set
    End Property

    Public Property ParentID() As Integer
        Get
            Return Me.intParentID
        End Get
        Set(ByVal Value As Integer)
            Me.intParentID = Value
        End Set
    End Property

    Public Property ParentDescription() As String
        Get
            Return Me.strParentDescription
        End Get
        Set(ByVal Value As String)
            Me.strParentDescription = Value
        End Set
    End Property

    Public Property ReportType() As Constants.ReportType
        Get
            Return Me.intReportType
        End Get
        Set(ByVal Value As Constants.ReportType)
            Me.intReportType = Value
        End Set
    End Property

    Public Property StartDate() As DateTime
        Get
            Return Me.dteStartDate
        End Get
        Set(ByVal Value As DateTime)
            Me.dteStartDate = Value
        End Set
    End Property

    Public Property EndDate() As DateTime
        Get
            Return Me.dteEndDate
        End Get
        Set(ByVal Value As DateTime)
            Me.dteEndDate = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Me.strDescription
        End Get
        Set(ByVal Value As String)
            Me.strDescription = Value
        End Set
    End Property

    Public Property PublicRecord() As Boolean
        Get
            Return Me.blnPublic
        End Get
        Set(ByVal Value As Boolean)
            Me.blnPublic = Value
        End Set
    End Property

    Public Property UserID() As Integer
        Get
            Return intReportUserID
        End Get
        Set(ByVal Value As Integer)
            intReportUserID = Value
        End Set
    End Property

    Public Property Memorized() As Boolean
        Get
            Return Me.blnMemorized
        End Get
        Set(ByVal Value As Boolean)
            Me.blnMemorized = Value
            ' Memorizing a setup that has no ID yet marks it new. SaveSettings then creates the ID
            ' first and saves all selected constraints rather than only the changed ones.
            If Me.blnMemorized AndAlso Me.intReportSetupID = 0 Then
                Me.blnNew = True
            End If
        End Set
    End Property

    Public Property Changed() As Boolean
        Get
            Return Me.blnChanged
        End Get
        Set(ByVal Value As Boolean)
            Me.blnChanged = Value
        End Set
    End Property

    ''' <summary>
    ''' The status Show flags only take effect when GetConstraints loads statuses, so they must be
    ''' set before GetData.
    ''' </summary>
    Public WriteOnly Property ShowStatusBookedSpace() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowStatusBookedSpace = Value
        End Set
    End Property

    Public WriteOnly Property ShowStatusWait() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowStatusWait = Value
        End Set
    End Property

    Public WriteOnly Property ShowStatusInfoOnly() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowStatusInfoOnly = Value
        End Set
    End Property

    Public WriteOnly Property ShowStatusCanceled() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowStatusCanceled = Value
        End Set
    End Property

    Public WriteOnly Property ShowStatusReconfirmDateOnly() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowStatusReconfirmDateOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' SetCategories reads the category Show flags each time the category list is loaded or
    ''' reloaded.
    ''' </summary>
    Protected WriteOnly Property ShowCategoryACT() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryACT = Value
        End Set
    End Property

    Protected WriteOnly Property ShowCategoryATT() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryATT = Value
        End Set
    End Property

    Protected WriteOnly Property ShowCategoryCAT() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryCAT = Value
        End Set
    End Property

    Protected WriteOnly Property ShowCategoryRSO() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryRSO = Value
        End Set
    End Property

    Protected WriteOnly Property ShowCategoryRES() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryRES = Value
        End Set
    End Property

    Protected WriteOnly Property ShowCategoryNOT() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryNOT = Value
        End Set
    End Property

    Protected WriteOnly Property ShowCategoryROM() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowCategoryROM = Value
        End Set
    End Property

    Public WriteOnly Property ShowProductionAreaCategoriesOnly() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnShowProductionAreaCategoriesOnly = Value
        End Set
    End Property

    ''' <summary>
    ''' Set these before GetData: GetConstraints loads only the lists whose flag is True, and
    ''' SaveSettings and GetReportCriteriaReport touch only those lists.
    ''' </summary>
    Public Property UseBuildings() As Boolean
        Get
            UseBuildings = Me.blnUseBuildings
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseBuildings = Value
        End Set
    End Property

    Public Property UseStatuses() As Boolean
        Get
            UseStatuses = Me.blnUseStatuses
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseStatuses = Value
        End Set
    End Property

    Public Property UseCategories() As Boolean
        Get
            UseCategories = Me.blnUseCategories
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseCategories = Value
        End Set
    End Property

    Public Property UseEventTypes() As Boolean
        Get
            UseEventTypes = Me.blnUseEventTypes
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseEventTypes = Value
        End Set
    End Property

    Public Property UseGroupTypes() As Boolean
        Get
            UseGroupTypes = Me.blnUseGroupTypes
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseGroupTypes = Value
        End Set
    End Property

    Public Property UseRoomTypes() As Boolean
        Get
            UseRoomTypes = Me.blnUseRoomTypes
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseRoomTypes = Value
        End Set
    End Property

    Public Property UseFloors() As Boolean
        Get
            UseFloors = Me.blnUseFloors
        End Get
        Set(ByVal Value As Boolean)
            Me.blnUseFloors = Value
        End Set
    End Property

    ''' <summary>
    ''' GetConstraints assigns a new DataView on each load, so a reference taken from these
    ''' properties earlier does not see later reloads.
    ''' </summary>
    Public ReadOnly Property Buildings() As DataView
        Get
            Buildings = Me.dvwBuildings
        End Get
    End Property

    Public ReadOnly Property Statuses() As DataView
        Get
            Statuses = Me.dvwStatuses
        End Get
    End Property

    Public ReadOnly Property Categories() As DataView
        Get
            Categories = Me.dvwCategories
        End Get
    End Property

    Public ReadOnly Property EventTypes() As DataView
        Get
            EventTypes = Me.dvwEventTypes
        End Get
    End Property

    Public ReadOnly Property GroupTypes() As DataView
        Get
            GroupTypes = Me.dvwGroupTypes
        End Get
    End Property

    Public ReadOnly Property RoomTypes() As DataView
        Get
            RoomTypes = Me.dvwRoomTypes
        End Get
    End Property

    Public ReadOnly Property Floors() As DataView
        Get
            Floors = Me.dvwFloors
        End Get
    End Property

    Public Property Formats() As DataView
        Get
            Formats = Me.dvwFormats
        End Get
        Set(ByVal Value As DataView)
            Me.dvwFormats = Value
        End Set
    End Property

    Public Property FormatID() As Integer
        Get
            Return Me.intFormatID
        End Get
        Set(ByVal Value As Integer)
            Me.intFormatID = Value
        End Set
    End Property

    Public Property IsNew() As Boolean
        Get
            Return Me.blnNew
        End Get
        Set(ByVal Value As Boolean)
            Me.blnNew = Value
        End Set
    End Property

    Public Property EditMemorized() As Boolean
        Get
            Return Me.blnEditMemorized
        End Get
        Set(ByVal Value As Boolean)
            Me.blnEditMemorized = Value
        End Set
    End Property

    Public Property MergeReports() As List(Of DataDynamics.ActiveReports.ActiveReport)
        Get
            Return Me.grptMergeReports
        End Get
        Set(ByVal Value As List(Of DataDynamics.ActiveReports.ActiveReport))
            Me.grptMergeReports = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this routes every database call of the setup through the given connection.
    ''' </summary>
    Public Property TempConnection() As SqlClient.SqlConnection
        Get
            Return Me.cnnTemp
        End Get
        Set(ByVal Value As SqlClient.SqlConnection)
            Me.cnnTemp = Value
        End Set
    End Property

    Public Property AllowNoData() As Boolean
        Get
            Return Me.blnAllowNoData
        End Get
        Set(ByVal Value As Boolean)
            Me.blnAllowNoData = Value
        End Set
    End Property

    Public ReadOnly Property AnalysisSettings() As DXGridSettings
        Get
            Return objAnalysisSettings
        End Get
    End Property

#End Region

    ''' <summary>
    ''' ConstraintUserID records the user that GetConstraints last queried with, and SetCategories
    ''' reuses it. ReportUserID, when nonzero, replaces the logged-in user in GetUserID; it is
    ''' separate from the UserID property.
    ''' </summary>
    Property ConstraintUserID As Integer
    Property ReportUserID As Integer

    ''' <summary>
    ''' The setup starts owned by the logged-in user.
    ''' </summary>
    Public Sub New()
        intReportUserID = TELLERAUser.ID
        ' SetFormats is overridable and runs inside the base constructor, before a subclass's
        ' field initializers and constructor body. An override must not rely on subclass fields
        ' set there.
        SetFormats()
    End Sub

    ''' <summary>
    ''' Returns Nothing here; subclasses override it to build the actual report.
    ''' </summary>
    Public Overridable Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the printable summary of the criteria. By default it saves first, then reloads
    ''' everything through GetData so the summary shows stored values. It then copies dates, times,
    ''' title, format and the selected rows of each used list into a rptReportCriteria.
    ''' </summary>
    Public Function GetReportCriteriaReport(Optional ByVal save As Boolean = True, Optional ByVal format As String = "") As DataDynamics.ActiveReports.ActiveReport
        Dim rptCriteria As rptReportCriteria
        Dim blnUseSpecificTimes As Boolean

        ' Save current settings
        If save Then Me.SaveSettings()

        ' Get Fields from database
        Me.GetData()

        rptCriteria = New rptReportCriteria

        ' With a form, the dates come from its calendars and the specific-times choice from its
        ' checkbox. Without one, the StartDate and EndDate properties are used and times are never
        ' set.
        If Not Me.Form Is Nothing Then
            rptCriteria.StartDate = Me.Form.calDateStart.DateSelected
            rptCriteria.EndDate = Me.Form.calDateEnd.DateSelected
            blnUseSpecificTimes = CType(Me.Form.chkUseSpecificTimes, CheckBox).Checked
        Else
            rptCriteria.StartDate = Me.StartDate
            rptCriteria.EndDate = Me.EndDate
            blnUseSpecificTimes = False
        End If

        ' blnUseSpecificTimes can only be True when Form is set, so the form is present here.
        If blnUseSpecificTimes Then
            rptCriteria.StartTime = Me.Form.timStartingTime.TimeSelected
            rptCriteria.EndTime = Me.Form.timEndingTime.TimeSelected
        End If

        rptCriteria.Report = Me.Title
        If Not Me.Form Is Nothing Then
            ' The format shown is the combo box text when there is a form, or otherwise the
            ' caller's format string, which defaults to empty.
            rptCriteria.Format = CType(Me.Form.cboFormat, ComboBox).Text
        Else
            rptCriteria.Format = format
        End If

        ' Applying the Selected filter changes the shared view itself, so the criteria report and
        ' this object keep the same filtered view after return.
        If Me.UseBuildings Then
            Me.dvwBuildings.RowFilter = "Selected <> 0"
            rptCriteria.Buildings = Me.dvwBuildings
        End If

        ' Only the category list is also checked for Nothing and for being empty before it is
        ' filtered and added.
        If Me.UseCategories AndAlso Not Me.dvwCategories Is Nothing AndAlso Me.dvwCategories.Count <> 0 Then
            Me.dvwCategories.RowFilter = "Selected <> 0"
            rptCriteria.Categories = Me.dvwCategories
        End If

        If Me.UseStatuses Then
            Me.dvwStatuses.RowFilter = "Selected <> 0"
            rptCriteria.Statuses = Me.dvwStatuses
        End If

        If Me.UseRoomTypes Then
            Me.dvwRoomTypes.RowFilter = "Selected <> 0"
            rptCriteria.RoomTypes = Me.dvwRoomTypes
        End If

        If Me.UseEventTypes Then
            Me.dvwEventTypes.RowFilter = "Selected <> 0"
            rptCriteria.EventTypes = Me.dvwEventTypes
        End If

        If Me.UseGroupTypes Then
            Me.dvwGroupTypes.RowFilter = "Selected <> 0"
            rptCriteria.GroupTypes = Me.dvwGroupTypes
        End If

        If Me.UseFloors Then
            Me.dvwFloors.RowFilter = "Selected <> 0"
            rptCriteria.Floors = Me.dvwFloors
        End If

        Return rptCriteria
    End Function

    ''' <summary>
    ''' Loading order matters here. The setup ID must be known first because settings, analysis
    ''' columns and constraints are all keyed on it.
    ''' </summary>
    Public Sub GetData()
        'Set DataAccess to preserve the connection
        DataAccessComponent.PersistConnection = True

        If Me.intReportSetupID = 0 Then
            Me.GetReportID()
        End If
        Me.GetSettings()
        Me.GetConstraints()

        ' The flag is dropped before reading FormatID, which only touches the in-memory Settings
        ' view.
        DataAccessComponent.PersistConnection = False

        ' If no setup ID was found, FormatID keeps its earlier value; otherwise a missing FormatID
        ' row yields 0.
        If Not Me.ReportSetupID = 0 Then
            FormatID = CType(GetSetting("FormatID", 0), Integer)
        End If
    End Sub

#Region "    Set Data"

    ''' <summary>
    ''' Looks up an existing setup ID for this user, report type, parent type and parent in Load
    ''' mode. If the procedure returns no row, the ID stays 0.
    ''' </summary>
    Protected Overridable Sub GetReportID()
        Dim oData As New DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()
        Dim dtr As DataTableReader

        oParams.Add("@Mode", SqlDbType.Int).Value = SettingsMode.Load
        oParams.Add("@UserID", SqlDbType.Int).Value = Me.intReportUserID
        oParams.Add("@ReportID", SqlDbType.Int).Value = Me.intReportType
        oParams.Add("@ParentTypeID", SqlDbType.Int).Value = Me.intParentType
        oParams.Add("@ParentID", SqlDbType.Int).Value = Me.intParentID
        If Not cnnTemp Is Nothing Then
            dtr = oData.ExecuteReader(cnnTemp, "tellera_RPT_ReportSetupID", oParams)
        Else
            dtr = oData.ExecuteReader("tellera_RPT_ReportSetupID", oParams)
        End If

        ' NextCounter carries the setup ID in both the lookup call and the save call.
        If dtr.Read Then
            Me.intReportSetupID = CType(dtr.Item("NextCounter"), Integer)
        End If

        dtr.Close()
        dtr = Nothing
        oData.Dispose()
        oData = Nothing
        oParams = Nothing

    End Sub

    ''' <summary>
    ''' Creates a setup row in Save mode with the description and public flag, and takes the new ID
    ''' from NextCounter. If no row is returned, the ID stays 0.
    ''' </summary>
    Protected Overridable Sub SaveReportID()
        Dim oData As New DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()
        Dim dtr As DataTableReader

        oParams.Add("@Mode", SqlDbType.Int).Value = SettingsMode.Save
        oParams.Add("@UserID", SqlDbType.Int).Value = Me.intReportUserID
        oParams.Add("@ReportID", SqlDbType.Int).Value = Me.intReportType
        oParams.Add("@Description", SqlDbType.NVarChar).Value = Me.strDescription
        ' Here the Boolean goes straight into an Int parameter, where True is converted to 1.
        ' SaveSettings instead sends CInt(True), which in Visual Basic is -1.
        oParams.Add("@PublicRecord", SqlDbType.Int).Value = Me.blnPublic
        oParams.Add("@ParentTypeID", SqlDbType.Int).Value = Me.intParentType
        oParams.Add("@ParentID", SqlDbType.Int).Value = Me.intParentID
        If Not cnnTemp Is Nothing Then
            dtr = oData.ExecuteReader(cnnTemp, "tellera_RPT_ReportSetupID", oParams)
        Else
            dtr = oData.ExecuteReader("tellera_RPT_ReportSetupID", oParams)
        End If

        If dtr.Read Then
            Me.intReportSetupID = CType(dtr.Item("NextCounter"), Integer)
        End If

        dtr.Close()
        dtr = Nothing
        oData.Dispose()
        oData = Nothing
        oParams = Nothing

    End Sub

    ''' <summary>
    ''' Loads every stored field value of the current setup into dvwSettings, which GetSetting
    ''' filters by FieldName. It then reloads the analysis columns for the same ID.
    ''' </summary>
    Private Sub GetSettings()
        Dim oData As New DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()

        oParams.Add("@Mode", SqlDbType.Int).Value = SettingsMode.Load
        oParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.intReportSetupID
        If Not cnnTemp Is Nothing Then
            dvwSettings = oData.Retrieve(cnnTemp, "tellera_RPT_Settings", oParams)
        Else
            dvwSettings = oData.Retrieve("tellera_RPT_Settings", oParams)
        End If

        ' Will also load any analysis columns selected for a grid analysis
        ' report.
        GetAnalysisColumns()

        oData.Dispose()
        oData = Nothing
        oParams = Nothing
    End Sub

#End Region

#Region "    Saving Data"

    ''' <summary>
    ''' Writes the form's fields and the used constraint lists for this setup. A memorized setup is
    ''' left unwritten unless it is new or being edited.
    ''' </summary>
    Public Overridable Sub SaveSettings()
        Dim oData As New DataAccessComponent(True)
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()
        Dim dsFields As DataSet
        Dim strFilter As String

        ' The form's fields are collected into a DataSet and sent whole as XML in @FieldList.
        dsFields = Functions.GetFields(CType(Me.Form, System.Windows.Forms.Form))

        If Me.blnMemorized = False OrElse Me.blnNew OrElse Me.blnEditMemorized Then
            ' A new setup saves every selected row as an add. An existing one saves only rows
            ' whose Selected differs from OriginalValue, so a row going from 1 to 0 becomes a
            ' delete and an untouched row is skipped.
            If Me.blnNew Then
                strFilter = "Selected <> 0"
            Else
                strFilter = "OriginalValue <> Selected"
            End If

            'Need to save the report id first
            If Me.intReportSetupID = 0 Then
                Me.SaveReportID()
            End If

            oParams.Add("@Mode", SqlDbType.Int).Value = SettingsMode.Save
            oParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.intReportSetupID
            ' Description, memorized and public flags are sent only for memorized setups.
            If Me.blnMemorized Then
                oParams.Add("@Description", SqlDbType.NVarChar).Value = Me.strDescription
                oParams.Add("@Memorized", SqlDbType.Int).Value = CInt(Me.blnMemorized)
                oParams.Add("@PublicRecord", SqlDbType.Int).Value = CInt(Me.blnPublic)
            End If

            oParams.Add("@FieldList", SqlDbType.NVarChar).Value = dsFields.GetXml()
            If cnnTemp Is Nothing Then
                oData.Execute("tellera_RPT_Settings", oParams)
            Else
                oData.Execute(cnnTemp, "tellera_RPT_Settings", oParams)
            End If

            ' Each used list is saved in turn with the same filter, under the setup ID fixed
            ' above.
            If Me.blnUseBuildings Then
                SaveSettings(Me.dvwBuildings, Constants.ReportConstraintType.[Building], strFilter)
            End If

            If Me.blnUseStatuses Then
                SaveSettings(Me.dvwStatuses, Constants.ReportConstraintType.Status, strFilter)
            End If

            If Me.blnUseCategories Then
                SaveSettings(Me.dvwCategories, Constants.ReportConstraintType.Category, strFilter)
            End If

            If Me.blnUseEventTypes Then
                SaveSettings(Me.dvwEventTypes, Constants.ReportConstraintType.[EventType], strFilter)
            End If

            If Me.blnUseGroupTypes Then
                SaveSettings(Me.dvwGroupTypes, Constants.ReportConstraintType.[GroupType], strFilter)
            End If

            If Me.blnUseRoomTypes Then
                SaveSettings(Me.dvwRoomTypes, Constants.ReportConstraintType.RoomType, strFilter)
            End If

            If Me.blnUseFloors Then
                SaveSettings(Me.dvwFloors, Constants.ReportConstraintType.Floor, strFilter)
            End If

            'Set DataAccess to close connection.
            DataAccessComponent.PersistConnection = False

            ' Clearing these makes the next save of the same setup send only changed rows, and it
            ' ends edit mode.
            Me.blnNew = False
            Me.blnEditMemorized = False
            oData.Dispose()
            oData = Nothing
            oParams = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Sends one add or delete per row of the filtered view to tellera_RPT_Constraints, using the
    ''' row's ID as the constraint value. The view keeps the filter afterwards.
    ''' </summary>
    Protected Sub SaveSettings(ByVal dvw As DataView, ByVal intType As Constants.ReportConstraintType, _
    ByVal strFilter As String)
        Dim oData As New DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()

        dvw.RowFilter = strFilter
        For Each drv As DataRowView In dvw
            oParams.Clear()
            oParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.intReportSetupID
            oParams.Add("@ConstraintType", SqlDbType.Int).Value = intType
            ' A Selected value of exactly 1 is sent as an add; every other value that passed the
            ' filter, such as 0 from an unticked row, is sent as a delete.
            If drv("Selected") = 1 Then
                oParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
                oParams.Add("@ConstraintValue", SqlDbType.Int).Value = drv("ID")
            Else
                oParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                oParams.Add("@ConstraintValue", SqlDbType.Int).Value = drv("ID")
            End If
            If cnnTemp Is Nothing Then
                oData.Execute("tellera_RPT_Constraints", oParams)
            Else
                oData.Execute(cnnTemp, "tellera_RPT_Constraints", oParams)
            End If
        Next
        oData.Dispose()
        oData = Nothing
        oParams = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Loads constraints for the user chosen by GetUserID.
    ''' </summary>
    Public Overridable Sub GetConstraints()
        Me.GetConstraints(0)
    End Sub

#Region "    Constraint Helper Procedures"

    ''' <summary>
    ''' Walks every ReportConstraintType value and reloads only the lists whose Use flag is set. A
    ''' nonzero intUserID replaces the usual user and is remembered in ConstraintUserID for
    ''' SetCategories.
    ''' </summary>
    Public Overridable Sub GetConstraints(ByVal intUserID As Integer)
        Dim oData As New DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()
        Dim strStatusFilter As String
        Dim intKey As Constants.ReportConstraintType

        ' The same parameter collection is cleared and refilled for each type. The filter text is
        ' reset so a status filter never carries into another pass.
        For Each intKey In System.Enum.GetValues(GetType(Constants.ReportConstraintType))
            strStatusFilter = String.Empty
            oParams.Clear()
            oParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Select
            oParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.intReportSetupID
            If intUserID = 0 Then
                oParams.Add("@UserID", SqlDbType.Int).Value = GetUserID()
                Me.ConstraintUserID = GetUserID()
            Else
                oParams.Add("@UserID", SqlDbType.Int).Value = intUserID
                Me.ConstraintUserID = intUserID
            End If
            oParams.Add("@ConstraintType", SqlDbType.Int).Value = intKey

            Select Case intKey
                Case Constants.ReportConstraintType.[Building]
                    If Me.blnUseBuildings Then
                        If cnnTemp Is Nothing Then
                            ' Buildings are sorted by Type and then Description; the other lists
                            ' are sorted by Description only.
                            Me.dvwBuildings = oData.Retrieve("tellera_RPT_Constraints", "Type, Description", oParams)
                        Else
                            Me.dvwBuildings = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Type, Description", oParams)
                        End If
                    End If

                ' Categories go through SetCategories, which reads the current dvwBuildings. Which
                ' building list it sees depends on the order in which GetValues returns the enum
                ' values, which is by underlying value.
                Case Constants.ReportConstraintType.Category
                    SetCategories()

                Case Constants.ReportConstraintType.[EventType]
                    If Me.blnUseEventTypes Then
                        If cnnTemp Is Nothing Then
                            Me.dvwEventTypes = oData.Retrieve("tellera_RPT_Constraints", "Description", oParams)
                        Else
                            Me.dvwEventTypes = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Description", oParams)
                        End If
                    End If

                Case Constants.ReportConstraintType.[GroupType]
                    If Me.blnUseGroupTypes Then
                        If cnnTemp Is Nothing Then
                            Me.dvwGroupTypes = oData.Retrieve("tellera_RPT_Constraints", "Description", oParams)
                        Else
                            Me.dvwGroupTypes = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Description", oParams)
                        End If
                    End If

                Case Constants.ReportConstraintType.RoomType
                    If Me.blnUseRoomTypes Then
                        If cnnTemp Is Nothing Then
                            Me.dvwRoomTypes = oData.Retrieve("tellera_RPT_Constraints", "Description", oParams)
                        Else
                            Me.dvwRoomTypes = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Description", oParams)
                        End If
                    End If

                Case Constants.ReportConstraintType.Status
                    If Me.blnUseStatuses Then
                        If cnnTemp Is Nothing Then
                            Me.dvwStatuses = oData.Retrieve("tellera_RPT_Constraints", "Description", oParams)
                        Else
                            Me.dvwStatuses = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Description", oParams)
                        End If

                        ' The status filter is built by appending clauses with AND. For example,
                        ' with only ShowStatusBookedSpace set, it becomes the three StatusTypeID
                        ' <> clauses for Canceled, InfoOnly and Wait. With every exclusion flag
                        ' True and the reconfirm flag False, it stays empty and all rows show.
                        If Not Me.blnShowStatusBookedSpace Then
                            strStatusFilter = "StatusTypeID <> " & CInt(Constants.StatusType.BookedSpace)
                        End If

                        If Not Me.blnShowStatusCanceled Then
                            If strStatusFilter = String.Empty Then
                                strStatusFilter = "StatusTypeID <> " & CInt(Constants.StatusType.Canceled)
                            Else
                                strStatusFilter = strStatusFilter & " AND StatusTypeID <> " & CInt(Constants.StatusType.Canceled)
                            End If
                        End If

                        If Not Me.blnShowStatusInfoOnly Then
                            If strStatusFilter = String.Empty Then
                                strStatusFilter = "StatusTypeID <> " & CInt(Constants.StatusType.InfoOnly)
                            Else
                                strStatusFilter = strStatusFilter & " AND StatusTypeID <> " & CInt(Constants.StatusType.InfoOnly)
                            End If
                        End If

                        If Not Me.blnShowStatusWait Then
                            If strStatusFilter = String.Empty Then
                                strStatusFilter = "StatusTypeID <> " & CInt(Constants.StatusType.Wait)
                            Else
                                strStatusFilter = strStatusFilter & " AND StatusTypeID <> " & CInt(Constants.StatusType.Wait)
                            End If
                        End If

                        ' The reconfirm clause compares ReconfirmDate with 0, so rows whose
                        ' ReconfirmDate is 0 are left out.
                        If Me.blnShowStatusReconfirmDateOnly Then
                            If strStatusFilter = String.Empty Then
                                strStatusFilter = "ReconfirmDate <> 0"
                            Else
                                strStatusFilter = strStatusFilter & " AND ReconfirmDate <> 0"
                            End If
                        End If

                        Me.dvwStatuses.RowFilter = strStatusFilter
                    End If

                Case Constants.ReportConstraintType.Floor
                    If Me.blnUseFloors Then
                        If cnnTemp Is Nothing Then
                            Me.dvwFloors = oData.Retrieve("tellera_RPT_Constraints", "Description", oParams)
                        Else
                            Me.dvwFloors = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Description", oParams)
                        End If
                    End If

            End Select
        Next

        oData.Dispose()
        oData = Nothing
        oParams = Nothing
    End Sub

    ''' <summary>
    ''' Loads categories using the current building list and no prior category selection.
    ''' </summary>
    Private Sub SetCategories()
        SetCategories(Nothing, Me.dvwBuildings)
    End Sub

    ''' <summary>
    ''' Reloads the category list, which can be narrowed on the server by the selected buildings and
    ''' previously selected categories, then hides category types through RowFilter. When
    ''' UseCategories is False, it only builds parameters and loads nothing.
    ''' </summary>
    Public Sub SetCategories(ByVal dvwSelectedCategories As DataView, ByVal dvwSelectedBuildings As DataView)
        Dim oData As New DataAccessComponent
        Dim oParams As SqlClient.SqlParameterCollection = oData.ParameterCollection()
        Dim strFilter As String = String.Empty
        Dim aryBuildingIDs As List(Of Integer)
        Dim aryCategoryIDs As List(Of Integer)
        Dim strOldFilter As String

        ' Note this only retrieves categories that are only to be used by the 
        ' production areas for the buildings listed.
        oParams.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Select
        oParams.Add("@ReportSetupID", SqlDbType.Int).Value = Me.intReportSetupID
        ' A ConstraintUserID of 0, as before any GetConstraints call, falls back to the logged-in
        ' user.
        If ConstraintUserID = 0 Then
            oParams.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        Else
            oParams.Add("@UserID", SqlDbType.Int).Value = ConstraintUserID
        End If
        oParams.Add("@ConstraintType", SqlDbType.Int).Value = Constants.ReportConstraintType.Category
        If Me.blnUseCategories Then
            ' Building and category XML is only sent when buildings are used and a building view
            ' was passed.
            If Me.blnUseBuildings AndAlso Not dvwSelectedBuildings Is Nothing Then
                aryBuildingIDs = New List(Of Integer)
                aryCategoryIDs = New List(Of Integer)

                ' The buildings view's own filter is saved and put back, so reading its selection
                ' leaves it unchanged.
                strOldFilter = dvwSelectedBuildings.RowFilter
                dvwSelectedBuildings.RowFilter = "Selected <> 0"
                For Each drv As DataRowView In dvwSelectedBuildings
                    aryBuildingIDs.Add(CType(drv("ID"), Integer))
                Next
                dvwSelectedBuildings.RowFilter = strOldFilter

                ' With no building selected, @Buildings is not sent at all.
                If aryBuildingIDs.Count > 0 Then
                    oParams.Add("@Buildings", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(aryBuildingIDs, "Buildings")
                End If

                ' Unlike the buildings view, the category view passed in keeps the Selected filter
                ' afterwards. @SelectedCategories is sent even when its list is empty.
                If Not dvwSelectedCategories Is Nothing Then
                    dvwSelectedCategories.RowFilter = "Selected <> 0"
                    For Each drv As DataRowView In dvwSelectedCategories
                        aryCategoryIDs.Add(CType(drv("ID"), Integer))
                    Next
                    oParams.Add("@SelectedCategories", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(aryCategoryIDs, "Categories")
                End If
            End If
            If cnnTemp Is Nothing Then
                Me.dvwCategories = oData.Retrieve("tellera_RPT_Constraints", "Description", oParams)
            Else
                Me.dvwCategories = oData.Retrieve(cnnTemp, "tellera_RPT_Constraints", "Description", oParams)
            End If

            ' Each hidden type adds a Type <> clause joined with AND. For example, with only
            ' ShowCategoryACT set, the filter excludes ATT, CAT, NOT, RES, ROM and RSO. With all
            ' seven set and production-only off, the filter is empty.
            If Not Me.blnShowCategoryACT Then
                strFilter = "Type <> 'ACT'"
            End If

            If Not Me.blnShowCategoryATT Then
                If strFilter = String.Empty Then
                    strFilter = "Type <> 'ATT'"
                Else
                    strFilter = strFilter & " AND Type <> 'ATT'"
                End If
            End If

            If Not Me.blnShowCategoryCAT Then
                If strFilter = String.Empty Then
                    strFilter = "Type <> 'CAT'"
                Else
                    strFilter = strFilter & " AND Type <> 'CAT'"
                End If
            End If

            If Not Me.blnShowCategoryNOT Then
                If strFilter = String.Empty Then
                    strFilter = "Type <> 'NOT'"
                Else
                    strFilter = strFilter & " AND Type <> 'NOT'"
                End If
            End If

            If Not Me.blnShowCategoryRES Then
                If strFilter = String.Empty Then
                    strFilter = "Type <> 'RES'"
                Else
                    strFilter = strFilter & " AND Type <> 'RES'"
                End If
            End If

            If Not Me.blnShowCategoryROM Then
                If strFilter = String.Empty Then
                    strFilter = "Type <> 'ROM'"
                Else
                    strFilter = strFilter & " AND Type <> 'ROM'"
                End If
            End If

            If Not Me.blnShowCategoryRSO Then
                If strFilter = String.Empty Then
                    strFilter = "Type <> 'RSO'"
                Else
                    strFilter = strFilter & " AND Type <> 'RSO'"
                End If
            End If

            ' The production-area clause keeps only rows whose UseProductionAreas is nonzero.
            If Me.blnShowProductionAreaCategoriesOnly Then
                If strFilter = String.Empty Then
                    strFilter = "UseProductionAreas <> 0"
                Else
                    strFilter = strFilter & " AND UseProductionAreas <> 0"
                End If
            End If

            Me.dvwCategories.RowFilter = strFilter
        End If
    End Sub

#End Region

#Region "    Form Show"

    ''' <summary>
    ''' Empty here; subclasses override it to show their setup form.
    ''' </summary>
    Public Overridable Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
    End Sub

#End Region

    ''' <summary>
    ''' Appends one row with the description in the first column and the ID in the second, so the
    ''' table must have that column order.
    ''' </summary>
    Protected Sub AddFormat(ByRef dtbTable As DataTable, ByVal strDescription As String, ByVal intID As Integer)
        Dim dtr As DataRow

        dtr = dtbTable.NewRow
        dtr(0) = strDescription
        dtr(1) = intID
        dtbTable.Rows.Add(dtr)

    End Sub

    ''' <summary>
    ''' Hook for subclasses to fill the formats list; it is called from the constructor.
    ''' </summary>
    Protected Overridable Sub SetFormats()
    End Sub

#Region "    Analysis Columns"

    ''' <summary>
    ''' Rebuilds AnalysisSettings.DetailColumns from tellera_RPT_AnalysisColumns for this setup and
    ''' the logged-in user, ordered by Sequence.
    ''' </summary>
    Private Sub GetAnalysisColumns()
        Dim objData As DataAccessComponent
        Dim objParameters As SqlParameterCollection
        Dim dvwColumns As DataView
        Dim objColumn As AnalysisField

        objData = New DataAccessComponent
        objParameters = objData.ParameterCollection

        objParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Select
        objParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        ' Here the setup ID goes in @ReportID, whereas in the setup ID calls @ReportID carries the
        ' report type.
        objParameters.Add("@ReportID", SqlDbType.Int).Value = Me.intReportSetupID
        If cnnTemp Is Nothing Then
            dvwColumns = objData.Retrieve("tellera_RPT_AnalysisColumns", "Sequence", objParameters)
        Else
            dvwColumns = objData.Retrieve(cnnTemp, "tellera_RPT_AnalysisColumns", "Sequence", objParameters)
        End If

        ' Clearing before adding keeps a reload from doubling the list.
        objAnalysisSettings.DetailColumns.Clear()
        For Each drvColumn As DataRowView In dvwColumns
            objColumn = New AnalysisField
            objColumn.Field = CType(drvColumn("ColumnID"), Constants.BrowseFieldType)
            objColumn.UDFID = CType(drvColumn("UDFID"), Integer)
            ' UDF details are read only for rows with a nonzero UDFID. Nulls fall back to an empty
            ' description, the text type and no multi-select.
            If objColumn.UDFID <> 0 Then
                objColumn.UDFDescription = CType(TELLERA.Common.Globals.Functions.Nz(drvColumn("UDFDescription"), String.Empty), String)
                objColumn.UDFType = CType(TELLERA.Common.Globals.Functions.Nz(drvColumn("UDFFieldType"), Constants.UDFFieldType.Text), Constants.UDFFieldType)
                objColumn.MultiSelectUDF = CType(TELLERA.Common.Globals.Functions.Nz(drvColumn("AllowMultiSelect"), False), Boolean)
            End If

            objAnalysisSettings.DetailColumns.Add(objColumn)
        Next

        dvwColumns.Dispose()
        dvwColumns = Nothing

        objData.Dispose()
        objData = Nothing

        objParameters = Nothing
    End Sub

    ''' <summary>
    ''' Clear and reset all of the analysis columns.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearAnalysisColumns()
        Dim objData As New DataAccessComponent
        Dim objParameters As SqlParameterCollection = objData.ParameterCollection

        ' Deletes the stored columns for the logged-in user and this setup ID only.
        objParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
        objParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        objParameters.Add("@ReportID", SqlDbType.Int).Value = Me.intReportSetupID
        If cnnTemp Is Nothing Then
            objData.Execute("tellera_RPT_AnalysisColumns", objParameters)
        Else
            objData.Execute(cnnTemp, "tellera_RPT_AnalysisColumns", objParameters)
        End If

        objData.Dispose()
        objData = Nothing

        objParameters = Nothing
    End Sub

    ''' <summary>
    ''' Replaces the stored analysis columns with the given list. Everything is deleted first, then
    ''' each column is inserted with its position as Sequence, and finally the columns are reloaded
    ''' so AnalysisSettings matches the database.
    ''' </summary>
    Public Sub SetAnalysisColumns(ByVal gobjColumns As List(Of AnalysisField))
        Dim objData As New DataAccessComponent
        Dim objParameters As SqlParameterCollection = objData.ParameterCollection
        Dim intSequence As Integer

        ClearAnalysisColumns()

        For Each objColumn As AnalysisField In gobjColumns
            objParameters.Clear()

            objParameters.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Add
            objParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            objParameters.Add("@ReportID", SqlDbType.Int).Value = Me.intReportSetupID
            objParameters.Add("@ColumnID", SqlDbType.Int).Value = objColumn.Field
            objParameters.Add("@UDFID", SqlDbType.Int).Value = objColumn.UDFID
            ' Sequence starts at 0 and follows list order, so three columns are stored as 0, 1 and
            ' 2 and come back in that order.
            objParameters.Add("@Sequence", SqlDbType.Int).Value = intSequence
            If cnnTemp Is Nothing Then
                objData.Execute("tellera_RPT_AnalysisColumns", objParameters)
            Else
                objData.Execute(cnnTemp, "tellera_RPT_AnalysisColumns", objParameters)
            End If

            intSequence += 1
        Next

        ' Reload the columns.
        GetAnalysisColumns()

        objData.Dispose()
        objData = Nothing
        objParameters = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Returns the IDs of the selected rows of one constraint list as XML, built by GetIDsXML with
    ''' the name Data.
    ''' </summary>
    Public Overridable Function GetFilterXML(ByVal intType As Constants.ReportConstraintType) As String
        Dim dvw As DataView = Nothing

        Select Case intType
            Case Constants.ReportConstraintType.[Building]
                ' A fresh view over the underlying table ignores the list's current RowFilter,
                ' such as hidden status or category types, and leaves that filter untouched.
                dvw = New DataView(Me.dvwBuildings.Table)

            Case Constants.ReportConstraintType.Status
                dvw = New DataView(Me.dvwStatuses.Table)

            Case Constants.ReportConstraintType.Category
                dvw = New DataView(Me.dvwCategories.Table)

            Case Constants.ReportConstraintType.[EventType]
                dvw = New DataView(Me.dvwEventTypes.Table)

            Case Constants.ReportConstraintType.[GroupType]
                dvw = New DataView(Me.dvwGroupTypes.Table)

            Case Constants.ReportConstraintType.RoomType
                dvw = New DataView(Me.dvwRoomTypes.Table)

            Case Constants.ReportConstraintType.Floor
                dvw = New DataView(Me.dvwFloors.Table)
        End Select

        GetFilterXML = TELLERA.Common.Functions.GetIDsXML(IDList(dvw), "Data")
    End Function

#Region "    Helper Procedures"

    ''' <summary>
    ''' Keeps only rows whose Selected is exactly 1 and leaves that filter on the view it was given.
    ''' </summary>
    Protected Function IDList(ByVal dvw As DataView) As List(Of Integer)
        Dim aryList As New List(Of Integer)

        dvw.RowFilter = "Selected = 1"
        For Each drv As DataRowView In dvw
            aryList.Add(CType(drv("ID"), Integer))
        Next

        Return aryList
    End Function

    ''' <summary>
    ''' Looks up a value in Settings by FieldName and converts it to the type of defaultValue. When
    ''' no row matches, defaultValue comes back unchanged. Either way, the Settings view stays
    ''' filtered to that field afterwards.
    ''' </summary>
    Protected Function GetSetting(ByVal fieldName As String, ByVal defaultValue As Object) As Object
        Me.Settings.RowFilter = "FieldName = '" & fieldName & "'"
        If Me.Settings.Count = 0 Then
            Return defaultValue
        End If

        If TypeOf defaultValue Is Boolean Then
            ' A stored -1 reads as True; any other value goes through a Boolean conversion, and a
            ' null is read as 0, which is False. IIf evaluates both branches before choosing.
            Return IIf(Nz(Me.Settings.Item(0).Item("FieldValue"), 0) = "-1", True, CType(Nz(Me.Settings.Item(0).Item("FieldValue"), 0), Boolean))
        ElseIf TypeOf defaultValue Is Integer Then
            Return CType(Nz(Me.Settings.Item(0).Item("FieldValue"), 0), Integer)
        ElseIf TypeOf defaultValue Is Single Then
            Return CType(Nz(Me.Settings.Item(0).Item("FieldValue"), 0), Single)
        ElseIf TypeOf defaultValue Is Double Then
            Return CType(Nz(Me.Settings.Item(0).Item("FieldValue"), 0), Double)
        ElseIf TypeOf defaultValue Is String Then
            Return CType(Nz(Me.Settings.Item(0).Item("FieldValue"), String.Empty), String)
        ElseIf TypeOf defaultValue Is DateTime Then
            ' A null stored date becomes Nothing, which converts to the default DateTime value.
            Return CType(Nz(Me.Settings.Item(0).Item("FieldValue"), Nothing), DateTime)
        Else
            ' For other default types, the raw field value is returned, which may be DBNull.
            Return Me.Settings.Item(0).Item("FieldValue")
        End If
    End Function

    ''' <summary>
    ''' Uses ReportUserID when it is nonzero, otherwise the logged-in user's ID.
    ''' </summary>
    Protected Function GetUserID() As Integer
        Dim intUserID As Integer

        If Not ReportUserID = 0 Then
            intUserID = ReportUserID
        Else
            intUserID = TELLERAUser.ID
        End If

        GetUserID = intUserID

    End Function

#End Region


End Class
