' Handles one sales category record, a description plus the audit fields held in the base object,
' through a single stored procedure whose @EditType parameter picks display, add, edit or delete.
' Load reads a row and also captures the result-set schema into Columns, which Validated walks to
' get each column's nullability and size. Save validates, then adds when ID is zero or edits
' otherwise, and treats a zero result as a clash with another user's changes. Delete stops when
' groups or reservations still use the ID and asks the user to confirm before deleting.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class SalesCategory

    Inherits Common.BaseObjects.TELLERAObject

    Private Structure SalesCategoryData
        Dim Description As String
    End Structure

    ''' <summary>
    ''' Only the description is kept here; ID, audit fields, Active and ChangeCounter belong to the
    ''' base object.
    ''' </summary>
    Private stcSalesCategory As New SalesCategoryData
    Private dac As Common.DataAccessComponent

#Region " Public Properties "

    Public Overloads Property Description() As String
        Get
            Return stcSalesCategory.Description
        End Get
        Set(ByVal Value As String)
            stcSalesCategory.Description = Value
        End Set
    End Property

#End Region

#Region " Public Methods "

    Public Sub New()

        MyBase.New(Variables.TELLERASettings.SalesCategoryTitleSingular, "tellera_CFG_SalesCategory_Edit")

        ' New records start active, and Save sends Active with every add or edit.
        Me.Active = True

    End Sub

    Public Overloads Overrides Sub Load(ByVal intSalesCategoryID As Integer)

        dac = New DataAccessComponent

        Dim prmCollection As SqlClient.SqlParameterCollection
        prmCollection = dac.ParameterCollection()

        prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Display
        prmCollection.Add("@ID", SqlDbType.Int).Value = intSalesCategoryID

        Dim dtrMain As DataTableReader
        dtrMain = dac.ExecuteReader(Me.StoredProcedure, prmCollection)
        ' The schema is stored in Columns so that Validated can read AllowDBNull and ColumnSize
        ' for each column.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, prmCollection)

        ' If no row comes back, the fields keep their previous values and no error is raised.
        If dtrMain.Read() Then
            With stcSalesCategory
                Me.ID = CType(dtrMain.Item("ID"), Integer)
                .Description = CType(dtrMain.Item("Description"), String)
                Me.DateAdded = CType(dtrMain.Item("DateAdded"), String)
                Me.AddedBy = CType(dtrMain.Item("AddedBy"), String)
                Me.DateChanged = CType(dtrMain.Item("DateChanged"), String)
                Me.ChangedBy = CType(dtrMain.Item("ChangedBy"), String)
                Me.Active = CType(dtrMain.Item("Active"), Boolean)
                ' ChangeCounter is sent back unchanged on Save, which lets the procedure tell
                ' whether the row was edited since it was loaded.
                Me.ChangeCounter = CType(dtrMain.Item("ChangeCounter"), Integer)
            End With
        End If

        dtrMain.Close()
        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing
        dtrMain = Nothing

    End Sub

    Public Overloads Overrides Function Save() As Boolean

        Dim intEditType As Integer
        Dim intSuccess As Integer

        dac = New DataAccessComponent

        Dim prmCollection As SqlClient.SqlParameterCollection
        prmCollection = dac.ParameterCollection()

        ' PersistConnection is set on the class itself, not on this instance, and nothing here
        ' sets it back.
        DataAccessComponent.PersistConnection = True

        ' When validation fails, the function ends without a Return, so it yields False.
        If Validated() Then

            ' An ID of zero marks a record that has never been saved.
            If Me.ID = 0 Then
                intEditType = Common.Constants.EditType.Add
            Else
                intEditType = Common.Constants.EditType.Edit
            End If

            prmCollection.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmCollection.Add("@ID", SqlDbType.Int).Value = Me.ID

            With stcSalesCategory
                prmCollection.Add("@Description", SqlDbType.NVarChar).Value = .Description
            End With

            prmCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prmCollection.Add("@Active", SqlDbType.Bit).Value = Me.Active
            prmCollection.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

            Dim dtrMain As DataTableReader
            dtrMain = dac.ExecuteReader(Me.StoredProcedure, prmCollection)

            If intEditType = Common.Constants.EditType.Add Then
                If dtrMain.Read() Then
                    ' On add, the procedure returns the new key as NextCounter. It becomes this
                    ' object's ID and counts as success only when it is positive.
                    Me.ID = CInt(dtrMain.Item("NextCounter"))
                    dtrMain.Close()
                    intSuccess = If((Me.ID > 0), 1, 0)
                End If
            Else
                ' On edit, the Success column decides the outcome. If no row is returned,
                ' intSuccess stays 0 and is treated as a failure.
                If dtrMain.Read() Then
                    intSuccess = CType(dtrMain.Item("Success"), Integer)
                    dtrMain.Close()
                End If
            End If

            dac.Dispose()
            dac = Nothing
            prmCollection = Nothing
            dtrMain = Nothing

            If intSuccess = 0 Then
                Me.Invalid = True
                ' Invalid is set first so the object is flagged before the exception leaves Save.
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If

            Return True
        End If

    End Function

    Public Overloads Overrides Function Delete(ByVal intSalesCategoryID As Integer) As Boolean

        Dim intSuccess As Integer

        dac = New DataAccessComponent

        ' Reference checks below are reported as warnings.
        Me.ErrorList.ErrorType = Common.Globals.ErrorList.Type.Warning

        DataAccessComponent.PersistConnection = True

        ' Any group or reservation that still points at this ID adds an entry to ErrorList. The
        ' list is then shown and the function returns False without deleting.
        Common.Globals.Functions.CheckForRecords("tblGroup", "SalesCategoryID", intSalesCategoryID, Me.Name, Variables.TELLERASettings.GroupTitlePlural, Me.ErrorList)
        Common.Globals.Functions.CheckForRecords("tblReservation", "SalesCategoryID", intSalesCategoryID, Me.Name, "Reservation(s)", Me.ErrorList)

        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
            Exit Function
        End If

        ' If the user declines the confirmation, the function returns False.
        If Not common.globals.messages.VerifyDelete(Me.Name) Then Exit Function

        Dim prmCollection As SqlClient.SqlParameterCollection
        prmCollection = dac.ParameterCollection()

        prmCollection.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
        prmCollection.Add("@ID", SqlDbType.Int).Value = intSalesCategoryID

        ' A zero result from Execute is treated as a failed delete.
        intSuccess = dac.Execute(Me.StoredProcedure, prmCollection)

        If intSuccess = 0 Then
            dac.Dispose()
            Throw New Exception("Delete operation failed.", Variables.TELLERAException)
        End If

        dac.Dispose()
        dac = Nothing
        prmCollection = Nothing

        Return True

    End Function

    Public Overrides Function Validated() As Boolean

        Dim drwColumn As DataRow

        ' The base check's return value is ignored; its errors are read from ErrorList below.
        MyBase.Validated()

        For Each drwColumn In Me.Columns.Rows

            Dim strColumnName As String
            strColumnName = drwColumn("ColumnName").ToString

            Select Case strColumnName

                Case "Description"
                    ' The field is required when the column is not nullable, and ColumnSize is
                    ' passed as its length limit.
                    Common.Globals.Functions.ValidateFieldString(stcSalesCategory.Description, "Description", Not drwColumn("AllowDBNull"), CType(drwColumn("ColumnSize"), Integer), Me.ErrorList)
                    ' The record's own ID and its column name are passed along with the
                    ' description to the duplicate check.
                    Common.Globals.Functions.CheckForDuplicates("tblSalesCategory", "Description", stcSalesCategory.Description, "ID", CType(Me.ID, String), Me.ErrorList)

            End Select

            ' This runs for every schema column, including those with no matching case.
            MyBase.SetSelectedField(drwColumn("ColumnName"))

        Next

        ' Errors from the base check and from the description checks are shown together, and the
        ' function returns False.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
            Exit Function
        End If

        Return True

    End Function

#End Region

End Class
