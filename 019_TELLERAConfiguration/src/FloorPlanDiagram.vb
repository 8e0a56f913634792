' Loads, saves, deletes and validates a building's floor plan picture through one stored procedure
' whose @EditType parameter picks the action, and also maintains links between the picture and
' floor plan indicators. Load fills the private structure from one returned row, caches the column
' schema in Me.Columns, and then fetches the indicator list for the loaded ID. Save checks the
' record with Validated, which walks that cached schema. It then writes the record, treats a zero
' result as a concurrency conflict, and finally writes only the changed indicator links on the
' same connection object. Load is therefore expected before Save, so the schema and indicator view
' are in place.
Option Explicit On

Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.Utility
Imports System.Data.SqlClient

''' <summary>
''' Business object for a building's floor plan picture, stored through the
''' tellera_CFG_FloorPlanDiagram_Edit procedure. Its floor plan indicator links are saved through a
''' separate procedure.
''' </summary>
Public Class FloorPlanDiagram
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Holds every field value of the record; the properties below read and write it directly
    ''' rather than keeping their own copies.
    ''' </summary>
    Private Structure stcFloorPlanDiagram
        ' Data Fields
        Dim Description As String
        Dim BuildingID As Integer
        ''' <summary>
        ''' Can only be set from outside; when it is non-empty, Save replaces Image with the bytes
        ''' of this file before writing.
        ''' </summary>
        Dim ImagePath As String
        Dim Image As Byte()
        Dim FileExtension As String
        Dim Height As Integer
        Dim Width As Integer
        ''' <summary>
        ''' Expected to have ID, Selected and OriginalValue columns; SaveFloorPlanIndicators
        ''' compares Selected with OriginalValue to find the links that changed.
        ''' </summary>
        Dim FloorPlanIndicators As DataView
    End Structure

    Private stcCurrentFloorPlanDiagram As New stcFloorPlanDiagram
    ''' <summary>
    ''' Created fresh in each Load, Save and Delete call; Save shares it with
    ''' SaveFloorPlanIndicators, so it must not be disposed until the indicators are written.
    ''' </summary>
    Private dac As DataAccessComponent

#Region "Properties"

    Public Property Description() As String
        Get
            Return stcCurrentFloorPlanDiagram.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentFloorPlanDiagram.Description = Value
        End Set
    End Property

    Public Property BuildingID() As Integer
        Get
            Return stcCurrentFloorPlanDiagram.BuildingID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentFloorPlanDiagram.BuildingID = Value
        End Set
    End Property

    Public WriteOnly Property ImagePath() As String
        Set(ByVal Value As String)
            stcCurrentFloorPlanDiagram.ImagePath = Value
        End Set
    End Property

    Public Property Image() As Byte()
        Get
            Return stcCurrentFloorPlanDiagram.Image
        End Get
        Set(ByVal Value As Byte())
            stcCurrentFloorPlanDiagram.Image = Value
        End Set
    End Property

    Public Property FileExtension() As String
        Get
            Return stcCurrentFloorPlanDiagram.FileExtension
        End Get
        Set(ByVal Value As String)
            stcCurrentFloorPlanDiagram.FileExtension = Value
        End Set
    End Property

    Public Property Height() As Integer
        Get
            Return stcCurrentFloorPlanDiagram.Height
        End Get
        Set(ByVal Value As Integer)
            stcCurrentFloorPlanDiagram.Height = Value
        End Set
    End Property

    Public Property Width() As Integer
        Get
            Return stcCurrentFloorPlanDiagram.Width
        End Get
        Set(ByVal Value As Integer)
            stcCurrentFloorPlanDiagram.Width = Value
        End Set
    End Property

    Public Property FloorPlanIndicators() As DataView
        Get
            Return stcCurrentFloorPlanDiagram.FloorPlanIndicators
        End Get
        Set(ByVal Value As DataView)
            stcCurrentFloorPlanDiagram.FloorPlanIndicators = Value
        End Set
    End Property

#End Region

    Public Sub New()
        MyBase.New("Floor Plan Diagram", "tellera_CFG_FloorPlanDiagram_Edit")
    End Sub

    Public Overrides Sub Load(ByVal intFloorPlanDiagramID As Integer)
        Dim drPR As DataTableReader
        Dim sprmParameterCollection As SqlParameterCollection

        dac = New DataAccessComponent
        sprmParameterCollection = dac.ParameterCollection()

        sprmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.LoadForEdit
        sprmParameterCollection.Add("@ID", SqlDbType.Int).Value = intFloorPlanDiagramID

        drPR = dac.ExecuteReader(Me.StoredProcedure, sprmParameterCollection)
        ' The schema cached here drives Validated, so validation rules only run for columns the
        ' procedure actually returns.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, sprmParameterCollection)

        ' If no row comes back, the fields keep their earlier values and Me.ID is not changed.
        If drPR.Read() Then
            Me.ID = CType(drPR("ID"), Integer)
            stcCurrentFloorPlanDiagram.Description = CType(drPR("Description"), String)
            stcCurrentFloorPlanDiagram.BuildingID = CType(drPR("BuildingID"), Integer)
            stcCurrentFloorPlanDiagram.Image = GetStoredFile(drPR("Image"))
            stcCurrentFloorPlanDiagram.FileExtension = CType(drPR("FileExtension"), String)
            stcCurrentFloorPlanDiagram.Height = CType(drPR("Height"), Integer)
            stcCurrentFloorPlanDiagram.Width = CType(drPR("Width"), Integer)
            Me.DateAdded = CType(drPR("DateAdded"), String)
            Me.AddedBy = CType(drPR("AddedBy"), String)
            Me.DateChanged = CType(drPR("DateChanged"), String)
            Me.ChangedBy = CType(drPR("ChangedBy"), String)
        End If

        drPR.Close()
        ' Runs after the reader is closed and uses Me.ID, which is the loaded ID, or the previous
        ' ID if no row was read.
        stcCurrentFloorPlanDiagram.FloorPlanIndicators = List.FloorPlanIndicators(Me.ID)

        dac.Dispose()
        dac = Nothing
        sprmParameterCollection = Nothing
        drPR = Nothing

    End Sub

    ''' <summary>
    ''' Returns True after a full save; when validation fails it ends without a Return, so the
    ''' Boolean default False is the result.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        Dim drPR As DataTableReader
        Dim sprmParameterCollection As SqlParameterCollection
        Dim intEditType As Integer
        Dim intNumberRows As Integer

        dac = New DataAccessComponent(True)

        sprmParameterCollection = dac.ParameterCollection()

        If Me.Validated() Then

            ' An ID of 0 marks a record not yet stored, so it is inserted rather than updated.
            If Me.ID = 0 Then
                intEditType = EditType.Add
            Else
                intEditType = EditType.Edit
            End If

            ' A set path wins over loaded bytes: after Load, setting ImagePath to a file swaps in
            ' that file's contents, while leaving it empty resends the bytes read by Load.
            If stcCurrentFloorPlanDiagram.ImagePath <> String.Empty Then
                stcCurrentFloorPlanDiagram.Image = My.Computer.FileSystem.ReadAllBytes(stcCurrentFloorPlanDiagram.ImagePath)
            End If

            sprmParameterCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
            sprmParameterCollection.Add("@ID", SqlDbType.Int).Value = Me.ID
            sprmParameterCollection.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentFloorPlanDiagram.Description
            sprmParameterCollection.Add("@BuildingID", SqlDbType.Int).Value = stcCurrentFloorPlanDiagram.BuildingID
            sprmParameterCollection.Add("@Image", SqlDbType.VarBinary).Value = stcCurrentFloorPlanDiagram.Image
            sprmParameterCollection.Add("@FileExtension", SqlDbType.NVarChar).Value = stcCurrentFloorPlanDiagram.FileExtension
            sprmParameterCollection.Add("@Height", SqlDbType.Int).Value = stcCurrentFloorPlanDiagram.Height
            sprmParameterCollection.Add("@Width", SqlDbType.Int).Value = stcCurrentFloorPlanDiagram.Width
            sprmParameterCollection.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            drPR = dac.ExecuteReader(Me.StoredProcedure, sprmParameterCollection)

            ' For an insert, the procedure returns the new key as NextCounter; a positive key
            ' counts as one saved row, and 0 or a negative key counts as none.
            If intEditType = EditType.Add Then
                If drPR.Read() Then
                    Me.ID = drPR("NextCounter")
                    drPR.Close()

                    intNumberRows = 0
                    If Me.ID > 0 Then intNumberRows = 1
                End If
            Else
                ' For an update, the Success column is taken as the number of rows changed; 0
                ' means the row no longer matched.
                If drPR.Read() Then
                    intNumberRows = drPR("Success")
                    drPR.Close()
                End If
            End If

            'Concurrency check
            If intNumberRows = 0 Then
                ' This branch also catches an empty reader result, because intNumberRows then
                ' stays at its initial 0.
                Me.Invalid = True
                ' The reader is only closed above when Read succeeded, so it may still be open
                ' here.
                If Not drPR.IsClosed Then drPR.Close()
                dac.Dispose()
                dac = Nothing
                Throw New System.Exception("Changes could not be saved. Another user has made changes to this record.", TELLERAException)
            End If

            ' Runs after the main write so that, for a new record, the links use the ID just
            ' returned in NextCounter.
            SaveFloorPlanIndicators()

            dac.Dispose()
            dac = Nothing
            sprmParameterCollection = Nothing
            drPR = Nothing

            Return True
        Else
            dac.Dispose()
            dac = Nothing
            sprmParameterCollection = Nothing
        End If

    End Function

    Private Sub SaveFloorPlanIndicators()
        Dim sprmParameterCollection As SqlParameterCollection
        Dim drvFloorPlanIndicator As DataRowView

        ' Keeps only rows whose selection differs from the loaded state; unchanged links produce
        ' no database calls.
        stcCurrentFloorPlanDiagram.FloorPlanIndicators.RowFilter = "OriginalValue <> Selected"
        sprmParameterCollection = dac.ParameterCollection()

        For Each drvFloorPlanIndicator In stcCurrentFloorPlanDiagram.FloorPlanIndicators
            ' Cleared on each pass so the previous row's parameters are not sent again with the
            ' same names.
            sprmParameterCollection.Clear()

            ' Example: a row with OriginalValue 0 and Selected 1 adds a link for this picture, and
            ' OriginalValue 1 with Selected 0 deletes it.
            If drvFloorPlanIndicator("Selected") = 1 Then
                sprmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                sprmParameterCollection.Add("@ImageID", SqlDbType.Int).Value = Me.ID
                sprmParameterCollection.Add("@FloorPlanIndicatorID", SqlDbType.Int).Value = drvFloorPlanIndicator("ID")
            Else
                sprmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                sprmParameterCollection.Add("@ImageID", SqlDbType.Int).Value = Me.ID
                sprmParameterCollection.Add("@FloorPlanIndicatorID", SqlDbType.Int).Value = drvFloorPlanIndicator("ID")
            End If

            dac.Execute("tellera_CFG_FloorDiagram_Edit_Indicators", sprmParameterCollection)
        Next

        sprmParameterCollection = Nothing
        drvFloorPlanIndicator = Nothing
    End Sub

    ''' <summary>
    ''' Deletes the row for the ID passed in, not Me.ID; if VerifyDelete does not return True,
    ''' nothing is executed and the function returns the default False.
    ''' </summary>
    Public Overrides Function Delete(ByVal intFloorPlanDiagramID As Integer) As Boolean
        Dim sprmParameterCollection As SqlParameterCollection
        Dim strMessage As String

        dac = New DataAccessComponent(True)

        sprmParameterCollection = dac.ParameterCollection()

        strMessage = String.Empty

        If VerifyDelete(Me.Name) = True Then
            sprmParameterCollection.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
            sprmParameterCollection.Add("@ID", SqlDbType.Int).Value = intFloorPlanDiagramID
            ' A result of 0 means no row was removed, and this is reported as an exception.
            If dac.Execute(Me.StoredProcedure, sprmParameterCollection) = 0 Then
                Throw New System.Exception("Delete operation failed.", TELLERAException)
            End If
            dac.Dispose()
            dac = Nothing
            sprmParameterCollection = Nothing
            Return True
        Else
            dac.Dispose()
            dac = Nothing
            sprmParameterCollection = Nothing
        End If

    End Function

    Public Overrides Function Validated() As Boolean
        Dim drColumn As DataRow
        Dim strColumn As String

        MyBase.Validated()

        For Each drColumn In Me.Columns.Rows
            strColumn = drColumn("ColumnName").ToString()
            ' Only the columns listed here get extra rules; other schema columns pass through to
            ' SetSelectedField alone.
            Select Case strColumn

                Case "Description"
                    With stcCurrentFloorPlanDiagram
                        ' The field is required when the schema disallows nulls, and its length is
                        ' limited to the schema's ColumnSize.
                        Functions.ValidateFieldString(.Description, "Description", Not drColumn("AllowDBNull"), drColumn("ColumnSize"), Me.ErrorList)

                        ' Description must be unique among pictures of the same building,
                        ' excluding this record's own ID; for BuildingID 7 the filter starts
                        ' "ParentID = 7 AND ParentTypeID = ", followed by the floor model parent
                        ' type and "AND RoomDiagram <> 0".
                        Functions.CheckForDuplicates("tblImage", "Description", _
                           stcCurrentFloorPlanDiagram.Description, _
                           "ID", Me.ID.ToString, Me.ErrorList, _
                           "ParentID = " & CType(stcCurrentFloorPlanDiagram.BuildingID, String) & _
                           " AND ParentTypeID = " & CType(FloorModelParentType.FloorModel, String) & _
                           " AND RoomDiagram <> 0")
                    End With

                Case "Image"
                    ' An image is satisfied either by loaded bytes or by a pending file path,
                    ' since Save reads the path only after validation.
                    If stcCurrentFloorPlanDiagram.Image Is Nothing Then
                        If stcCurrentFloorPlanDiagram.ImagePath = String.Empty Then
                            Me.ErrorList.Add("Image is required.")
                        End If
                    End If

                Case "BuildingID"
                    Functions.ValidateFieldComboBox(stcCurrentFloorPlanDiagram.BuildingID, TELLERASettings.BuildingTitleSingular, Me.ErrorList)

            End Select

            Me.SetSelectedField(drColumn("ColumnName"))

        Next

        ' When errors exist they are shown, and the function returns the default False, which
        ' stops Save from writing anything.
        If Me.ErrorList.ErrorsExist = True Then
            Me.ErrorList.Show()
        Else
            Return True
        End If

    End Function

End Class
