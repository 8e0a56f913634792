' Holds one calculation record and moves it to and from the database through one edit stored
' procedure, with an EditType parameter choosing the action. Load fills the record and captures
' the procedure's column schema. Validated walks that schema to check each field against its
' database limits. Save validates, then adds or updates, and reports a concurrency clash as an
' exception. Delete refuses while linking tables still reference the calculation, and otherwise
' asks for confirmation before removing it.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects



Public Class Calculation
    Inherits TELLERAObject

#Region " Structure "

    ''' <summary>
    ''' All calculation-specific values live in this one structure, and the property accessors read
    ''' and write its members. ID, the audit fields, Active and ChangeCounter are not stored here.
    ''' </summary>
    Private Structure stcCalculation
        Dim Description As String
        Dim TaxRate As Double
        Dim AccountID As Integer
        Dim Sequence As Integer
        Dim MinimumCharge As Double
        Dim [Base] As Boolean
        Dim IncludeInTotal As Boolean
    End Structure

#End Region

#Region " Class Data "

    'Attributes
    Private stcCurrentCalculation As New stcCalculation
    ''' <summary>
    ''' Shared by Load, Save and Delete. Each of them assigns a new component here, and disposes it
    ''' and sets the field back to Nothing when it finishes normally.
    ''' </summary>
    Private dac As Common.DataAccessComponent
    Private _CurrencySymbolID As Integer


#End Region

#Region " Construction "

    Public Sub New()
        MyBase.New("Calculation", "tellera_CFG_Calculation_Edit")

        ' A new calculation starts active, marked as a base calculation, and with currency symbol
        ' ID 1 until Load or the caller overwrites these values.
        Active = True

        'Set Defaults
        With stcCurrentCalculation
            .Base = True
        End With
        CurrencySymbolID = 1
    End Sub

#End Region

#Region " Properties "

    Public Property Description() As String
        Get
            Return stcCurrentCalculation.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentCalculation.Description = Value
        End Set
    End Property

    Public Property TaxRate() As Double
        Get
            Return stcCurrentCalculation.TaxRate
        End Get
        Set(ByVal Value As Double)
            stcCurrentCalculation.TaxRate = Value
        End Set
    End Property

    Public Property AccountID() As Integer
        Get
            Return stcCurrentCalculation.AccountID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCalculation.AccountID = Value
        End Set
    End Property

    Public Property Sequence() As Integer
        Get
            Return stcCurrentCalculation.Sequence
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCalculation.Sequence = Value
        End Set
    End Property

    Public Property MinimumCharge() As Double
        Get
            Return stcCurrentCalculation.MinimumCharge
        End Get
        Set(ByVal Value As Double)
            stcCurrentCalculation.MinimumCharge = Value
        End Set
    End Property

    Public Property [Base]() As Boolean
        Get
            Return stcCurrentCalculation.Base
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCalculation.Base = Value
        End Set
    End Property

    Public Property IncludeInTotal() As Boolean
        Get
            Return stcCurrentCalculation.IncludeInTotal
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCalculation.IncludeInTotal = Value
        End Set
    End Property

    Public Property CurrencySymbolID() As Integer
        Get
            Return _CurrencySymbolID
        End Get
        Set(ByVal Value As Integer)
            _CurrencySymbolID = Value
        End Set
    End Property

#End Region

#Region " Methods "

    Public Overloads Overrides Sub Load(ByVal intCalculationID As Integer)
        Dim dtrSource As DataTableReader
        Dim cmd As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent

        cmd = dac.ParameterCollection
        cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Load
        cmd.Add("@ID", SqlDbType.Int).Value = intCalculationID

        dtrSource = dac.ExecuteReader(Me.StoredProcedure, cmd)

        ' Columns is what Validated iterates, so the column names, nullability and sizes it checks
        ' come from this schema. The schema is taken with the same procedure and parameters as the
        ' reader above.
        Columns = dac.GetSchemaTable(Me.StoredProcedure, cmd)

        ' With no row returned, the fields keep their previous values and only Columns is
        ' refreshed. Several result columns are named differently from the properties, such as
        ' CalcSeq for Sequence and CalcMinimumChg for MinimumCharge.
        If dtrSource.Read Then
            ID = dtrSource("ID")
            With stcCurrentCalculation
                .Description = dtrSource("Description")
                .TaxRate = dtrSource("TaxRate")
                .AccountID = dtrSource("AccountID")
                .Sequence = dtrSource("CalcSeq")
                .MinimumCharge = dtrSource("CalcMinimumChg")
                .Base = dtrSource("CalcBase")
                .IncludeInTotal = dtrSource("CalcIncludeInTotal")
            End With
            CurrencySymbolID = dtrSource("CurrencySymbolID")
            DateAdded = dtrSource("DateAdded")
            AddedBy = dtrSource("AddedBy")
            DateChanged = dtrSource("DateChanged")
            ChangedBy = dtrSource("ChangedBy")
            Active = dtrSource("Active")
            ' Save sends ChangeCounter back unchanged, and it treats a Success of 0 from the
            ' procedure as a change made by another user.
            ChangeCounter = dtrSource("ChangeCounter")
        End If

        dtrSource.Close()

        dac.Dispose()
        dac = Nothing
        cmd = Nothing
        dtrSource = Nothing

    End Sub

    Public Overloads Overrides Function Save() As Boolean
        Dim intSuccess As Integer
        Dim dtrSource As DataTableReader
        Dim cmd As SqlClient.SqlParameterCollection
        Dim intType As Integer

        dac = New Common.DataAccessComponent
        cmd = dac.ParameterCollection
        PersistConnection = True

        If Validated() Then
            ' An ID of 0 marks an unsaved record, so it is added and the new ID is read back; any
            ' other ID updates the existing row.
            If ID = 0 Then intType = EditType.AddWithReturn Else intType = EditType.Update
            cmd.Add("@EditType", SqlDbType.Int).Value = intType
            cmd.Add("@ID", SqlDbType.Int).Value = ID
            cmd.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentCalculation.Description
            cmd.Add("@TaxRate", SqlDbType.Real).Value = stcCurrentCalculation.TaxRate
            cmd.Add("@AccountID", SqlDbType.Int).Value = stcCurrentCalculation.AccountID
            cmd.Add("@CalcSeq", SqlDbType.Int).Value = stcCurrentCalculation.Sequence
            cmd.Add("@CalcMinimumChg", SqlDbType.Money).Value = stcCurrentCalculation.MinimumCharge
            cmd.Add("@CalcBase", SqlDbType.Bit).Value = stcCurrentCalculation.Base
            cmd.Add("@CalcIncludeInTotal", SqlDbType.Bit).Value = stcCurrentCalculation.IncludeInTotal
            cmd.Add("@CurrencySymbolID", SqlDbType.Int).Value = CurrencySymbolID
            cmd.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            cmd.Add("@Active", SqlDbType.Bit).Value = Active
            cmd.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter


            dtrSource = dac.ExecuteReader(Me.StoredProcedure, cmd)

            ' Example: a new record whose procedure returns NextCounter 57 gets ID 57 and
            ' intSuccess 1, while a NextCounter of 0 leaves intSuccess at 0. If no row comes back,
            ' intSuccess stays at its default 0 in either branch.
            If intType = EditType.AddWithReturn Then
                If dtrSource.Read Then
                    ID = dtrSource("NextCounter")
                    dtrSource.Close()
                    intSuccess = If(ID > 0, 1, 0)
                End If
            Else
                If dtrSource.Read Then
                    intSuccess = dtrSource("Success")
                    dtrSource.Close()
                End If
            End If

            ' A zero result marks the object Invalid, disposes the component and throws with
            ' TELLERAException as the inner exception. The caller therefore sees False only when
            ' validation fails.
            If intSuccess = 0 Then
                Me.Invalid = True
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            cmd = Nothing
            dtrSource = Nothing

            Return True
        Else
            Return False
        End If
    End Function

    Public Overloads Overrides Function Delete(ByVal intCalculationID As Integer) As Boolean
        Dim cmd As SqlClient.SqlParameterCollection

        dac = New Common.DataAccessComponent
        cmd = dac.ParameterCollection
        Me.ErrorList.ErrorType = ErrorList.Type.Delete
        PersistConnection = True

        ' Each check is given one linking table keyed by CalculationID, plus the label used in
        ' ErrorList, so every table that still uses the calculation can be reported in a single
        ' list.
        Functions.CheckForRecords("tblGroupCalc", "CalculationID", CStr(intCalculationID), Name, TELLERASettings.GroupTitlePlural, Me.ErrorList)
        Functions.CheckForRecords("tblGroupTypeCalc", "CalculationID", CStr(intCalculationID), Name, TELLERASettings.GroupTitleSingular & " Type(s)", Me.ErrorList)
        Functions.CheckForRecords("tblRatePlanCalc", "CalculationID", CStr(intCalculationID), Name, "Pricing Plan(s)", Me.ErrorList)
        Functions.CheckForRecords("tblResourceCalc", "CalculationID", CStr(intCalculationID), Name, "Resource(s)", Me.ErrorList)
        Functions.CheckForRecords("tblCategoryCalc", "CalculationID", CStr(intCalculationID), Name, "Categories", Me.ErrorList)
        Functions.CheckForRecords("tblRoomCalc", "CalculationID", CStr(intCalculationID), Name, TELLERASettings.RoomTitlePlural, Me.ErrorList)

        ' When errors exist, or when VerifyDelete returns False, the function ends without a
        ' Return. It yields the default False, and nothing is deleted.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            If Messages.VerifyDelete(Name) Then
                cmd.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                cmd.Add("@ID", SqlDbType.Int).Value = intCalculationID

                ' Execute returning 0 is treated as a failed delete and is raised as an exception
                ' rather than returned as False.
                If dac.Execute(Me.StoredProcedure, cmd) = 0 Then
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing
                cmd = Nothing

                Return True
            End If
        End If
    End Function

    Public Overrides Function Validated() As Boolean
        Dim dtrSchema As DataRow

        ' The base result is discarded; the outcome below depends only on ErrorList.ErrorsExist.
        MyBase.Validated()

        ' Only columns present in the schema are checked. Description uses the schema's
        ' AllowDBNull and ColumnSize, and it is also checked for duplicates in tblCalculation,
        ' excluding this record's own ID.
        For Each dtrSchema In Me.Columns.Rows
            Select Case dtrSchema("ColumnName").ToString
                Case "Description"
                    Functions.ValidateFieldString(stcCurrentCalculation.Description, "Description", Not dtrSchema("AllowDBNull"), CInt(dtrSchema("ColumnSize")), Me.ErrorList)
                    Functions.CheckForDuplicates("tblCalculation", "Description", stcCurrentCalculation.Description, "ID", CStr(Me.ID), Me.ErrorList)

                Case "TaxRate"
                    Functions.ValidateFieldNumber(stcCurrentCalculation.TaxRate, "Tax Rate", -2, 2, Me.ErrorList)

                Case "AccountID"
                    Functions.ValidateFieldComboBox(stcCurrentCalculation.AccountID, "Account", Me.ErrorList)

                Case "CalcSeq"
                    Functions.ValidateFieldNumber(stcCurrentCalculation.Sequence, "Sequence", 0, 999999, Me.ErrorList)

                Case "CalcMinimumChg"
                    Functions.ValidateFieldNumber(stcCurrentCalculation.MinimumCharge, "Minimum Charge", -999999.99, 999999.99, Me.ErrorList)

                Case "CurrencySymbolID"
                    Functions.ValidateFieldComboBox(CurrencySymbolID, "Currency", Me.ErrorList)
            End Select
            Me.SetSelectedField(CStr(dtrSchema("ColumnName")))
        Next


        ' With errors, the list is shown and the function returns the default False, so Save skips
        ' the database call.
        If Me.ErrorList.ErrorsExist Then
            Me.ErrorList.Show()
        Else
            Return True
        End If
    End Function

#End Region

End Class
