Option Explicit On
Option Infer Off

Imports System.Data.SqlClient
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants


''' <summary>
''' A room type with description, web flag and optional stored image. It is loaded, saved and
''' deleted through a single stored procedure selected by EditType.
''' </summary>
Public Class RoomType : Inherits TELLERAObject

    ' PropertyBag used to store properties
    Private Structure f
        ' the properties
        Public Description As String
        Public AvailableOnWeb As Boolean
        Public DefaultImageID As Integer
        Public Image As Byte()
        Public ImageExtension As String
        Public ImagePath As String
    End Structure
    Private stcRoomType As f

    ' dac used for all database access
    Private dac As Common.DataAccessComponent


#Region "Properties"

    Public Property Description() As String
        Get
            Return stcRoomType.Description
        End Get
        Set(ByVal Value As String)
            stcRoomType.Description = Value
        End Set
    End Property

    Public Property AvailableOnWeb() As Boolean
        Get
            Return stcRoomType.AvailableOnWeb
        End Get
        Set(ByVal Value As Boolean)
            stcRoomType.AvailableOnWeb = Value
        End Set
    End Property

    Public Property DefaultImageID() As Integer
        Get
            Return stcRoomType.DefaultImageID
        End Get
        Set(ByVal Value As Integer)
            stcRoomType.DefaultImageID = Value
        End Set
    End Property

    Public Property Image() As Byte()
        Get
            Return stcRoomType.Image
        End Get
        Set(ByVal Value As Byte())
            stcRoomType.Image = Value
        End Set
    End Property

    Public Property ImageExtension() As String
        Get
            Return stcRoomType.ImageExtension
        End Get
        Set(ByVal Value As String)
            stcRoomType.ImageExtension = Value
        End Set
    End Property

    Public Property ImagePath() As String
        Get
            Return stcRoomType.ImagePath
        End Get
        Set(ByVal Value As String)
            stcRoomType.ImagePath = Value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()
        ' The display title follows the configured room wording. For example, a setting of
        ' "Room" gives "Room Type".
        MyBase.New(TELLERASettings.RoomTitleSingular & " Type", "tellera_CFG_RoomType_Edit")

        ' set defaults
        Active = True
        With stcRoomType
            ' New types start active and visible on the web.
            .AvailableOnWeb = True
        End With

    End Sub

#End Region

#Region "Methods"

    ' This overload of the load method is for retrieving the basic object from the database
    ' based on an integer RoomType ID.
    Public Overrides Sub Load(ByVal intRoomTypeID As Integer)

        ' Each Load creates its own data access component and disposes of it before returning,
        ' so dac is Nothing between calls.
        dac = New Common.DataAccessComponent

        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection

        ' add the parameters
        ' add ParameterName
        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
        prmParameters.Add("@ID", SqlDbType.Int).Value = intRoomTypeID

        ' create and fill the datatablereader
        Dim dtrRoomType As DataTableReader = dac.ExecuteReader(Me.StoredProcedure, prmParameters)

        ' The schema comes from the same procedure and parameters. Validated reads ColumnSize
        ' and AllowDBNull from it, so Load must have filled Columns before Save validates.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, prmParameters)

        ' verify a record was found
        If dtrRoomType.Read Then
            ' deserialize record
            With stcRoomType

                .AvailableOnWeb = CBool(dtrRoomType("AvailableOnWeb"))
                .Description = CStr(dtrRoomType("Description"))
                .DefaultImageID = CInt(dtrRoomType("DefaultImageID"))
                ' A DBNull image is held as Nothing. Save then sends no @Image parameter at
                ' all.
                .Image = CType(If(dtrRoomType("Image") Is DBNull.Value, Nothing, dtrRoomType("Image")), Byte())

                .ImageExtension = CStr(dtrRoomType("ImageExtension"))

            End With

            Me.ID = CInt(dtrRoomType("ID"))

            Me.DateAdded = CStr(dtrRoomType("DateAdded"))
            Me.AddedBy = CStr(dtrRoomType("AddedBy"))
            Me.DateChanged = CStr(dtrRoomType("DateChanged"))
            Me.ChangedBy = CStr(dtrRoomType("ChangedBy"))
            Me.Active = CBool(dtrRoomType("Active"))
            Me.ChangeCounter = CInt(dtrRoomType("ChangeCounter"))

        End If

        ' clean up
        dtrRoomType.Close()
        dac.Dispose()
        dac = Nothing
        prmParameters = Nothing
        dtrRoomType = Nothing

    End Sub

    ' The overrides Sub load(ByVal intID AS Integer) method is used for loading this object.

    ' This version of save handles saving the room type image as a db field.
    Public Overrides Function Save() As Boolean

        Dim blnReturnFlag As Boolean
        ' Now we enter the database data.
        dac = New Common.DataAccessComponent(True)
        Try

        ' create the parameter collection for the stored procedure
        Dim prmParameters As SqlParameterCollection = dac.ParameterCollection

        ' When validation fails, the errors have already been shown and Save returns False
        ' without calling the procedure.
        If Validated() Then
            ' determine whether we are adding or updating
            Dim intEditType As Integer
            Dim intSuccess As Integer
            ' An ID of 0 marks a new record. Any other ID is treated as an update.
            If Me.ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Update
            End If

            ' add the parameters
            prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType

            prmParameters.Add("@ID", SqlDbType.Int).Value = Me.ID

            prmParameters.Add("@Description", SqlDbType.NVarChar).Value = stcRoomType.Description
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prmParameters.Add("@Active", SqlDbType.Bit).Value = Me.Active
            prmParameters.Add("@AvailableOnWeb", SqlDbType.Bit).Value = stcRoomType.AvailableOnWeb
            ' The procedure receives the counter read at load time. A Success of 0 is reported
            ' to the user as another user's change.
            prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

            prmParameters.Add("@DefaultImageID", SqlDbType.Int).Value = stcRoomType.DefaultImageID
            ' A missing extension is sent as an empty string, not as NULL.
            prmParameters.Add("@ImageExtension", SqlDbType.NVarChar).Value = If(stcRoomType.ImageExtension Is Nothing, String.Empty, stcRoomType.ImageExtension)

            ' @Image is added only when image bytes are held.
            If stcRoomType.Image IsNot Nothing Then
                prmParameters.Add("@Image", SqlDbType.VarBinary).Value = stcRoomType.Image
            End If

            ' create the datatablereader
            Dim dtrSave As DataTableReader
            dtrSave = dac.ExecuteReader(Me.StoredProcedure, prmParameters)

            If intEditType = EditType.Add Then
                ' get the last counter from the op
                If dtrSave.Read Then
                    ' On add, the new key comes back in the NextCounter column and replaces
                    ' the ID of 0.
                    Me.ID = CInt(dtrSave("NextCounter"))
                    ' CInt(True) is -1 in Visual Basic, so a successful add leaves intSuccess
                    ' at -1, not 1. Only the comparison with 0 below matters.
                    intSuccess = CInt(Me.ID > 0)
                End If
            Else
                ' get the success code out of the datareader
                If dtrSave.Read Then
                    intSuccess = CInt(dtrSave("Success"))
                End If
            End If

            dtrSave.Close()

            ' intSuccess also stays 0 when the procedure returns no row, so an empty result is
            ' reported as a concurrency conflict. Invalid is set before the throw.
            If intSuccess = 0 Then
                Me.Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            ' clean up
            prmParameters = Nothing
            dtrSave = Nothing
            blnReturnFlag = True
        End If
        Finally
            If dac IsNot Nothing Then
                dac.Dispose()
                dac = Nothing
            End If
        End Try

        Return blnReturnFlag

    End Function

    ' implements id independent delete code.
    Public Overrides Function Delete(ByVal intRoomTypeID As Integer) As Boolean
        ' flag to indicate success in deleting company so that empty forms can
        ' be presented
        Dim blnReturnFlag As Boolean

        ' set the dac object
        Dim dacRoomType As New Common.DataAccessComponent(True)
        Dim prmParameters As SqlParameterCollection = dacRoomType.ParameterCollection

        ' first Icheck to make sure this can be deleted.  Retrieve the number of related records
        ' based on the Company ID
        Dim intRelatedRecords As Integer = CheckForRecords("tblRoom", "GroupingID", CStr(intRoomTypeID))
        ' if there are no related records then go ahead and delete the company
        ' if not pop a form that gives the user the option to reasign the children to a different
        ' room type
        If intRelatedRecords = 0 Then
            ' let the user make up their mind
            If VerifyDelete(Me.Name) Then
                ' deleting is easy here because we just need the associated id.
                ' add the parameters
                prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                prmParameters.Add("@ID", SqlDbType.Int).Value = intRoomTypeID

                ' if the delete failed then throw an error. otherwise return success
                If dacRoomType.Execute(Me.StoredProcedure, prmParameters) = 0 Then
                    dacRoomType.Dispose()
                    Throw New Exception("Delete operation failed.", TELLERAException)
                Else
                    dacRoomType.Dispose()
                    Return True
                End If
            End If
        Else
            Dim frmReassign As New frmDeleteReassign(frmDeleteReassign.ReassignType.RoomType, intRoomTypeID)

            ' show the form so the user can decide what to do about the orphans.
            If frmReassign.ShowDialog(Common.DataAccessComponent.BaseForm) <> DialogResult.Cancel Then
                frmReassign.Dispose()
                dacRoomType.Dispose()
                Return True
            Else
                frmReassign.Dispose()
                frmReassign = Nothing
            End If
        End If
        dacRoomType.Dispose()
        dacRoomType = Nothing
        prmParameters = Nothing

        ' blnReturnFlag is never set, so declining the prompt or cancelling the reassign form
        ' returns False.
        Return blnReturnFlag

    End Function

    ' first call base class
    Public Overrides Function Validated() As Boolean
        ' The base result is not used. The outcome depends only on ErrorList.ErrorsExist
        ' below.
        MyBase.Validated()

        ' this class contains an object so we need a flag to let
        ' the function return false if this subform is invalid.
        Dim blnReturnFlag As Boolean

        ' we handle the property validation here rather than in the property set because
        ' we really need the column length property

        For Each clnOneColumn As DataRow In MyBase.Columns.Rows
            Dim strColumn As String = clnOneColumn("ColumnName").ToString

            If strColumn = "Description" Then
                ' The field is required when the column disallows NULL, and its maximum length
                ' is the column size. Duplicate descriptions are checked in tblCategoryGroup,
                ' limited by the CategoryID filter.
                ValidateFieldString(stcRoomType.Description, "Description", CBool(Not clnOneColumn("AllowDBNull")), CInt(clnOneColumn("ColumnSize")), MyBase.ErrorList)
                ' Check for duplicate Description for this company type
                CheckForDuplicates("tblCategoryGroup", "Description", stcRoomType.Description, "ID", Me.ID.ToString, MyBase.ErrorList, "CategoryID = 2147483647")

            End If

            ' remove the selected field
            MyBase.SetSelectedField(CStr(clnOneColumn("ColumnName")))

        Next
        ' if errors exist then we need to show them.  if not then set the flag to true
        If MyBase.ErrorList.ErrorsExist Then
            MyBase.ErrorList.Show()
        Else
            blnReturnFlag = True
        End If

        Return blnReturnFlag
    End Function

#End Region

End Class
