' Keeps one group type record in memory and moves it to and from the database through a single
' edit stored procedure, with an EditType parameter choosing the operation. Load reads the main
' row and its column schema, then fills the calculation, feature and room-type views from list
' lookups. Save validates against that schema, writes the main row, and writes the child lists
' only after the change-counter check passes, so a new record has its ID before any child is
' stored. Delete removes an unused type after confirmation, or opens a reassignment dialog while
' groups still use it.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class GroupType
    Inherits TELLERAObject


    ''' <summary>
    ''' The properties below read and write this structure directly; no value is checked until
    ''' Validated runs.
    ''' </summary>
    Private Structure stcGroupType
        Dim Description As String
        Dim AvailableOnWeb As Boolean
        Dim DefaultPricingPlanID As Integer
        ''' <summary>
        ''' The three views come from List lookups in Load; SaveRoomTypes later sets a row filter on
        ''' RoomTypes in place, so callers still see that filter after a save.
        ''' </summary>
        Dim Calculations As DataView
        Dim Features As DataView
        Dim RoomTypes As DataView
    End Structure
    Private stcCurrentGroupType As New stcGroupType
    ''' <summary>
    ''' Each Load, Save and Delete creates and disposes its own component; SaveRoomTypes uses the
    ''' one Save opened, so it can only run while Save still holds it.
    ''' </summary>
    Private dac As DataAccessComponent

#Region " Properties "
    Public Property Description() As String
        Get
            Return stcCurrentGroupType.Description
        End Get
        Set(ByVal MyValue As String)
            stcCurrentGroupType.Description = MyValue
        End Set
    End Property
    Public Property AvailableOnWeb() As Boolean
        Get
            Return stcCurrentGroupType.AvailableOnWeb
        End Get
        Set(ByVal MyValue As Boolean)
            stcCurrentGroupType.AvailableOnWeb = MyValue
        End Set
    End Property
    Public Property DefaultPricingPlanID() As Integer
        Get
            Return stcCurrentGroupType.DefaultPricingPlanID
        End Get
        Set(ByVal MyValue As Integer)
            stcCurrentGroupType.DefaultPricingPlanID = MyValue
        End Set
    End Property
    Public Property Calculations() As DataView
        Get
            Return stcCurrentGroupType.Calculations
        End Get
        Set(ByVal MyValue As DataView)
            stcCurrentGroupType.Calculations = MyValue
        End Set
    End Property
    Public Property Features() As DataView
        Get
            Return stcCurrentGroupType.Features
        End Get
        Set(ByVal MyValue As DataView)
            stcCurrentGroupType.Features = MyValue
        End Set
    End Property
    Public Property RoomTypes() As DataView
        Get
            Return stcCurrentGroupType.RoomTypes
        End Get
        Set(ByVal MyValue As DataView)
            stcCurrentGroupType.RoomTypes = MyValue
        End Set
    End Property
#End Region


    Public Sub New()
        ' The display name is built from the configured group title, so a singular title of "Tour"
        ' gives "Tour Type"; Delete passes this name to its confirmation prompt.
        MyBase.New(TELLERASettings.GroupTitleSingular & " Type", "tellera_CFG_GroupType_Edit")
        ' A new record starts active.
        MyBase.Active = True
    End Sub

    Public Overrides Sub Load(ByVal intGroupTypeID As Integer)

        dac = New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = EditType.Load
            .Add("@ID", SqlDbType.Int).Value = intGroupTypeID
        End With
        Dim drData As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmParams)

        ' The result schema is kept for Validated, which takes each column's nullability and size
        ' limit from it.
        MyBase.Columns = dac.GetSchemaTable(MyBase.StoredProcedure, prmParams)

        ' When no row matches the ID, every field keeps its prior value, and the child lists below
        ' are read for that prior ID.
        If drData.Read Then
            MyBase.ID = drData("ID")
            stcCurrentGroupType.Description = drData("Description")
            MyBase.DateAdded = drData("DateAdded")
            MyBase.AddedBy = drData("AddedBy")
            MyBase.DateChanged = drData("DateChanged")
            MyBase.ChangedBy = drData("ChangedBy")
            MyBase.Active = drData("Active")
            stcCurrentGroupType.AvailableOnWeb = drData("AvailableOnWeb")
            stcCurrentGroupType.DefaultPricingPlanID = drData("DefaultPricingPlanID")
            MyBase.ChangeCounter = drData("ChangeCounter")
        End If
        drData.Close()

        ' The child lists are read after the reader closes and are keyed on the ID just loaded.
        stcCurrentGroupType.Calculations = List.Calculations(CalculationParentType.GroupType, MyBase.ID)
        stcCurrentGroupType.Features = List.Features(FeatureParent.GroupTypes, MyBase.ID)
        stcCurrentGroupType.RoomTypes = List.RoomTypes(MyBase.ID)

        dac.Dispose()
        dac = Nothing
        drData = Nothing

    End Sub

    Public Overrides Function Save() As Boolean

        dac = New DataAccessComponent(True)
        Dim blnReturn As Boolean
        If Validated() Then
            Dim intEditType As EditType
            Dim intSuccess As Integer
            ' An ID of 0 marks a record not yet stored, so it is added; any other ID is updated.
            If MyBase.ID = 0 Then intEditType = EditType.Add Else intEditType = EditType.Update

            Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
            With prmParams
                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = MyBase.ID

                .Add("@Description", SqlDbType.NVarChar).Value = stcCurrentGroupType.Description
                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                .Add("@Active", SqlDbType.Bit).Value = MyBase.Active
                .Add("@AvailableOnWeb", SqlDbType.Bit).Value = stcCurrentGroupType.AvailableOnWeb
                .Add("@DefaultPricingPlanID", SqlDbType.Int).Value = stcCurrentGroupType.DefaultPricingPlanID

                ' The counter read in Load lets the procedure detect that the row changed since
                ' then; it then returns Success 0.
                .Add("@ChangeCounter", SqlDbType.Int).Value = MyBase.ChangeCounter
            End With
            Dim drResult As DataTableReader = dac.ExecuteReader(MyBase.StoredProcedure, prmParams)

            If intEditType = EditType.Add Then
                If drResult.Read Then
                    MyBase.ID = drResult("NextCounter")
                    drResult.Close()
                    ' For an add, NextCounter becomes the ID; the Boolean converts to -1 when true
                    ' and 0 when false, so an ID of 12 gives -1, which is nonzero and passes the
                    ' test below.
                    intSuccess = (MyBase.ID > 0)
                End If
            Else
                If drResult.Read Then
                    intSuccess = drResult("Success")
                    drResult.Close()
                End If
            End If

            ' This also catches an empty result, since intSuccess stays 0 when Read finds no row;
            ' the object is marked invalid and the component released before the exception.
            If intSuccess = 0 Then
                MyBase.Invalid = True
                drResult.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            'Save child records
            SaveChildren.Calculations(Me)
            ' Child saves follow the main row so that a newly added group type already has its ID;
            ' room types are written here, the others by shared helpers.
            SaveChildren.Features(Me)
            SaveRoomTypes()

            dac.Dispose()
            dac = Nothing
            drResult = Nothing
            blnReturn = True
        Else
            dac.Dispose()
            dac = Nothing
        End If
        Return blnReturn

    End Function

    Private Sub SaveRoomTypes()

        ' Only rows whose Selected value differs from OriginalValue pass the filter, so unchanged
        ' room types cause no database call.
        stcCurrentGroupType.RoomTypes.RowFilter = "OriginalValue <> Selected"

        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            For Each drvRoomType As DataRowView In stcCurrentGroupType.RoomTypes
                ' This removes the parameters left from the previous row.
                .Clear()

                ' A row with OriginalValue 0 and Selected 1 inserts the link; a row with
                ' OriginalValue 1 and Selected 0 deletes it.
                If drvRoomType("Selected") = 1 Then
                    'Insert it
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Add
                    .Add("@GroupTypeID", SqlDbType.Int).Value = MyBase.ID
                    .Add("@RoomTypeID", SqlDbType.Int).Value = drvRoomType("ID")
                Else
                    'Delete it
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                    .Add("@GroupTypeID", SqlDbType.Int).Value = MyBase.ID
                    .Add("@RoomTypeID", SqlDbType.Int).Value = drvRoomType("ID")
                End If

                ' Each changed row is sent as a separate call on the component Save opened.
                dac.Execute("tellera_CFG_GroupType_Edit_RoomTypes", prmParams)

            Next drvRoomType
        End With

    End Sub

    Public Overrides Function Delete(ByVal intGroupTypeID As Integer) As Boolean

        Dim blnReturn As Boolean

        dac = New DataAccessComponent(True)
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            ' A type still referenced by any group is not deleted directly; the user is sent to
            ' the reassignment dialog instead.
            If CheckForRecords("tblGroup", "GroupTypeID", intGroupTypeID) = 0 Then
                If Messages.VerifyDelete(MyBase.Name) Then
                    .Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                    .Add("@ID", SqlDbType.Int).Value = intGroupTypeID
                    ' Zero affected rows counts as failure; the component is released before the
                    ' exception.
                    If dac.Execute(MyBase.StoredProcedure, prmParams) = 0 Then
                        dac.Dispose()
                        dac = Nothing
                        Throw New Exception("Delete operation failed.", TELLERAException)
                    End If
                    blnReturn = True
                    dac.Dispose()
                    dac = Nothing
                    Return blnReturn
                End If
            Else
                Dim frmReassign As New frmDeleteReassign(frmDeleteReassign.ReassignType.GroupType, intGroupTypeID)
                ' Any dialog result other than Cancel counts as success, and this method runs no
                ' delete of its own on that path.
                If frmReassign.ShowDialog(DataAccessComponent.BaseForm) <> Windows.Forms.DialogResult.Cancel Then
                    blnReturn = True
                    frmReassign.Dispose()
                    frmReassign = Nothing
                    dac.Dispose()
                    dac = Nothing
                    Return blnReturn
                Else
                    frmReassign.Dispose()
                    frmReassign = Nothing
                End If
            End If
        End With
        dac.Dispose()
        dac = Nothing

        ' False is returned here when the user declines the prompt or cancels the dialog.
        Return blnReturn

    End Function

    Public Overrides Function Validated() As Boolean

        Dim blnReturn As Boolean

        ' The base check runs first, and its errors stay in the shared ErrorList next to those
        ' found below.
        MyBase.Validated()

        ' Checks are driven by the schema rows that Load stored, so a column missing from that
        ' schema is never checked.
        For Each drColumn As DataRow In MyBase.Columns.Rows
            Select Case drColumn("ColumnName").ToString
                Case "Description"
                    ValidateFieldString(stcCurrentGroupType.Description, "Description", Not drColumn("AllowDBNull"), drColumn("ColumnSize"), MyBase.ErrorList)
                    ' The duplicate check excludes the record's own ID, so re-saving an unchanged
                    ' description passes.
                    CheckForDuplicates("tblGroupType", "Description", stcCurrentGroupType.Description, "ID", MyBase.ID, MyBase.ErrorList)

                Case "DefaultPricingPlanID"
                    ValidateFieldComboBox(stcCurrentGroupType.DefaultPricingPlanID, "Default Pricing Plan", MyBase.ErrorList)

            End Select

            ' This runs for every schema column, checked or not.
            MyBase.SetSelectedField(drColumn("ColumnName"))
        Next drColumn

        ' The errors are shown here, so Save just returns False without another message.
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else

            blnReturn = True

        End If

        Return blnReturn

    End Function

End Class
