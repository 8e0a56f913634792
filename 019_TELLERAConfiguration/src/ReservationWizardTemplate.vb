Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Messages
Imports System.Data.SqlClient

Public Class ReservationWizardTemplate
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

#Region "Member Data"

    Private Structure stcReservationWizardTemplate

        Dim Description As String
        Dim PromptForDate As Boolean
        Dim NumberOfDays As Integer
        Dim Defaults As DataView

    End Structure

    Private stcCurrentReservationWizardTemplate As New stcReservationWizardTemplate
    Private dac As TELLERA.Common.DataAccessComponent
    Private _VideoConference As Boolean

    Public Property Description() As String
        Get
            Return Me.stcCurrentReservationWizardTemplate.Description
        End Get
        Set(ByVal Value As String)
            Me.stcCurrentReservationWizardTemplate.Description = Value
        End Set
    End Property

    Public Property PromptForDate() As Boolean
        Get
            Return stcCurrentReservationWizardTemplate.PromptForDate
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentReservationWizardTemplate.PromptForDate = Value
        End Set
    End Property

    Public Property NumberOfDays() As Integer
        Get
            Return stcCurrentReservationWizardTemplate.NumberOfDays
        End Get
        Set(ByVal Value As Integer)
            stcCurrentReservationWizardTemplate.NumberOfDays = Value
        End Set
    End Property

    Public Property VideoConference() As Boolean
        Get
            Return _VideoConference
        End Get
        Set(ByVal value As Boolean)
            _VideoConference = value
        End Set
    End Property

    Public Property Defaults() As DataView
        Get
            Return stcCurrentReservationWizardTemplate.Defaults
        End Get
        Set(ByVal Value As DataView)
            stcCurrentReservationWizardTemplate.Defaults = Value
        End Set
    End Property

    Private _Features As DataView

    Public Property Features() As DataView
        Get
            Return _Features
        End Get
        Set(ByVal Value As DataView)
            _Features = Value
        End Set
    End Property

    Private _UDFs As DataView

    Public Property UDFs() As DataView
        Get
            Return _UDFs
        End Get
        Set(ByVal value As DataView)
            _UDFs = value
        End Set
    End Property

#End Region 'Member Data

#Region "Constructor"

    Sub New()

        MyBase.New("Reservation Wizard Template", "tellera_CFG_ReservationWizardTemplate_Edit")
        Active = True

    End Sub

#End Region 'Constructor

#Region "Methods"

    ''' <summary>
    ''' Loads from database
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Load(ByVal intReservationWizardTemplateID As Integer)

        dac = New DataAccessComponent()

        'declare data access objects
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection
        Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Read
        Parameters.Add("@ID", SqlDbType.Int).Value = intReservationWizardTemplateID

        Dim dtrReservationWizardTemplate As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, Parameters)
        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, Parameters)

        If dtrReservationWizardTemplate.Read Then

            MyBase.ID = CInt(dtrReservationWizardTemplate("ID"))
            stcCurrentReservationWizardTemplate.Description = CStr(dtrReservationWizardTemplate("Description"))
            stcCurrentReservationWizardTemplate.PromptForDate = CBool(dtrReservationWizardTemplate("PromptForDate"))
            stcCurrentReservationWizardTemplate.NumberOfDays = CInt(dtrReservationWizardTemplate("NumberOfDays"))
            VideoConference = CBool(dtrReservationWizardTemplate("VideoConference"))
            MyBase.DateAdded = CStr(dtrReservationWizardTemplate("DateAdded"))
            MyBase.AddedBy = CStr(dtrReservationWizardTemplate("AddedBy"))
            MyBase.DateChanged = CStr(dtrReservationWizardTemplate("DateChanged"))
            MyBase.ChangedBy = CStr(dtrReservationWizardTemplate("ChangedBy"))
            MyBase.Active = CBool(dtrReservationWizardTemplate("Active"))
            MyBase.ChangeCounter = CInt(dtrReservationWizardTemplate("ChangeCounter"))

        End If

        dtrReservationWizardTemplate.Close()

        stcCurrentReservationWizardTemplate.Defaults = LocalList.ReservationWizardTemplateDefaults(intReservationWizardTemplateID)

        Features = List.ReservationWizardTemplateFeatures(intReservationWizardTemplateID)

        UDFs = List.ReservationWizardTemplateUDFs(intReservationWizardTemplateID)

        dac.Dispose()
        dac = Nothing
        Parameters = Nothing
        dtrReservationWizardTemplate = Nothing

    End Sub

    ''' <summary>
    ''' Save (insert/update)
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Save() As Boolean
        dac = New DataAccessComponent(True)

        'create parameters
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection

        'declare database response variables
        Dim dtrReservationWizardTemplate As DataTableReader, intResult As Integer, intEditType As Integer

        If Validated() Then

            'determine edit type
            If MyBase.ID = 0 Then
                intEditType = EditType.Insert
            Else
                intEditType = EditType.Update
            End If

            'pass parameters
            Parameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            Parameters.Add("@ID", SqlDbType.Int).Value = ID
            Parameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentReservationWizardTemplate.Description
            Parameters.Add("@PromptForDate", SqlDbType.Bit).Value = stcCurrentReservationWizardTemplate.PromptForDate
            Parameters.Add("@NumberOfDays", SqlDbType.Int).Value = stcCurrentReservationWizardTemplate.NumberOfDays
            Parameters.Add("@VideoConference", SqlDbType.Bit).Value = VideoConference
            Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Parameters.Add("@Active", SqlDbType.Bit).Value = Active
            Parameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            'save the record 
            dtrReservationWizardTemplate = dac.ExecuteReader(MyBase.StoredProcedure, Parameters)

            If intEditType = EditType.Insert Then

                If dtrReservationWizardTemplate.Read Then

                    'setting record ID for this instance
                    ID = CInt(dtrReservationWizardTemplate("NextCounter"))
                    dtrReservationWizardTemplate.Close()
                    intResult = CInt(ID > 0)

                End If

            Else

                If dtrReservationWizardTemplate.Read Then

                    'reading the update result
                    intResult = CInt(dtrReservationWizardTemplate("Success"))
                    dtrReservationWizardTemplate.Close()

                End If

            End If

            If intResult = False Then

                Invalid = True
                dtrReservationWizardTemplate.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)

            Else

                SaveDefaults()
                SaveFeatures()
                SaveUDFs()

            End If

            dac.Dispose()
            dac = Nothing
            Parameters = Nothing
            dtrReservationWizardTemplate = Nothing

            Return True

        Else

            dac.Dispose()
            dac = Nothing

        End If

    End Function

    ''' <summary>
    ''' Save defaults
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveDefaults()
        Dim dsFields As New DataSet("Fields")
        Dim dt As DataTable = dsFields.Tables.Add("Data")
        dt.Columns.Add("Field", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        dt.Columns.Add("Value", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        Dim dr As DataRow
        For Each dataRecord As DataRowView In stcCurrentReservationWizardTemplate.Defaults
            dr = dt.NewRow
            dr("Field") = dataRecord("Field")
            dr("Value") = dataRecord("Value")
            dt.Rows.Add(dr)
        Next

        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()
        Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Update
        Parameters.Add("@TemplateID", SqlDbType.Int).Value = MyBase.ID
        Parameters.Add("@FieldList", SqlDbType.NVarChar).Value = dsFields.GetXml
        dac.Execute("tellera_CFG_ReservationWizardTemplate_Edit_Defaults", Parameters)

        dsFields.Dispose()
        dsFields = Nothing
        dt.Dispose()
        dt = Nothing
    End Sub

    Private Sub SaveFeatures()
        Features.RowFilter = "OriginalValue <> Selected"
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()
        For Each dataRecord As DataRowView In Features
            Parameters.Clear()
            If dataRecord("Selected") <> 0 Then
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Insert
                Parameters.Add("@TemplateID", SqlDbType.Int).Value = MyBase.ID
                Parameters.Add("@FeatureID", SqlDbType.Int).Value = dataRecord("ID")
            Else
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                Parameters.Add("@TemplateID", SqlDbType.Int).Value = MyBase.ID
                Parameters.Add("@FeatureID", SqlDbType.Int).Value = dataRecord("ID")
            End If
            dac.Execute("tellera_CFG_ReservationWizardTemplate_Edit_Features", Parameters)
        Next
        Parameters = Nothing
    End Sub

    Private Sub SaveUDFs()
        UDFs.RowFilter = "OriginalValue <> Selected"
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()
        For Each dataRecord As DataRowView In UDFs
            Parameters.Clear()
            If dataRecord("Selected") <> 0 Then
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Insert
                Parameters.Add("@TemplateID", SqlDbType.Int).Value = MyBase.ID
                Parameters.Add("@UDFTypeID", SqlDbType.Int).Value = dataRecord("ID")
            Else
                Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                Parameters.Add("@TemplateID", SqlDbType.Int).Value = MyBase.ID
                Parameters.Add("@UDFTypeID", SqlDbType.Int).Value = dataRecord("ID")
            End If
            dac.Execute("tellera_CFG_ReservationWizardTemplate_Edit_UDFs", Parameters)
        Next
        Parameters = Nothing
    End Sub


    ''' <summary>
    ''' Delete
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Delete(ByVal intReservationWizardTemplateID As Integer) As Boolean
        dac = New DataAccessComponent(True)

        'create parameters
        Dim Parameters As SqlParameterCollection = dac.ParameterCollection()

        If VerifyDelete(MyBase.Name) Then

            'pass parameters
            Parameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            Parameters.Add("@ID", SqlDbType.Int).Value = intReservationWizardTemplateID

            'delete the record
            If dac.Execute(MyBase.StoredProcedure, Parameters) = 0 Then
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Delete operation failed.", TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            Parameters = Nothing

            Return True

        Else

            dac.Dispose()
            dac = Nothing

        End If

    End Function

    ''' <summary>
    ''' Validation
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Validated() As Boolean

        'verify top level object requirements
        MyBase.Validated()

        'validate and set fields
        Dim dr As DataRow
        For Each dr In MyBase.Columns.Rows
            Select Case dr.Item("ColumnName").ToString
                Case "Description"
                    ValidateFieldString(stcCurrentReservationWizardTemplate.Description, "Description", CBool(Not dr.Item("AllowDBNull")), CInt(dr.Item("ColumnSize")), MyBase.ErrorList)
                    CheckForDuplicates("tblReservationWizardTemplate", "Description", stcCurrentReservationWizardTemplate.Description, "ID", CStr(MyBase.ID), MyBase.ErrorList)
                Case Else
                    'do not edit this line, or add edits after this line
            End Select

            MyBase.SetSelectedField(CStr(dr.Item("ColumnName")))

        Next

        If MyBase.ErrorList.ErrorsExist Then

            MyBase.ErrorList.Show()

        Else

            Return True

        End If

    End Function

#End Region 'Methods

End Class
