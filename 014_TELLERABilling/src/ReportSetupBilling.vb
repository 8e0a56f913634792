''' <summary>
''' Adds a transaction-type filter to the base report setup. GetConstraints loads the selectable
''' transaction types with their Selected flags, and SaveSettings writes changes back as created or
''' deleted constraint rows. GetFilterXML turns the selection into an XML list of IDs. All three use
''' the same DataView, so GetConstraints must run before the other two.
''' </summary>
Public Class ReportSetupBilling
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Class Member Variables -----------------------------------------------------------------------------------------"

    Private dvwTransactionTypes As DataView

    Private blnUseTransactionTypes As Boolean

#End Region

#Region "Public Member Methods ------------------------------------------------------------------------------------------"

    Public ReadOnly Property TransactionTypes() As DataView
        Get
            Return dvwTransactionTypes
        End Get
    End Property

    Public Property UseTransactionTypes() As Boolean
        Get
            Return blnUseTransactionTypes
        End Get
        Set(ByVal Value As Boolean)
            blnUseTransactionTypes = Value
        End Set
    End Property

    ''' <summary>
    ''' After the base constraints load, fetches the transaction-type rows for this setup and the
    ''' current user, sorted by Description.
    ''' </summary>
    Public Overrides Sub GetConstraints()
        MyBase.GetConstraints()
        Dim dac As New TELLERA.Common.DataAccessComponent(), dpc As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        Dim strFilter As String = String.Empty

        dpc.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Retrieve
        dpc.Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
        dpc.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID

        dpc.Add("@ConstraintType", SqlDbType.Int).Value = TELLERA.Common.Constants.ReportConstraintType.TransactionType
        dvwTransactionTypes = dac.Retrieve("tellera_RPT_Constraints", " Description", dpc)

    End Sub

    Public Overrides Sub SaveSettings()
        ' IsNew and EditMemorized are read before MyBase.SaveSettings runs, so the check below
        ' uses their values from before the base save.
        Dim blnWasNew As Boolean = MyBase.IsNew
        Dim blnSaveMemorizedConstraints As Boolean = MyBase.EditMemorized
        MyBase.SaveSettings()

        Dim dac As New TELLERA.Common.DataAccessComponent, dpc As SqlClient.SqlParameterCollection = dac.ParameterCollection()
        Dim strRowFilter As String, drvConstraint As DataRowView
        ' Constraints are skipped only for a memorized report, unless it was just created or its
        ' memorized constraints are being edited.
        If Not MyBase.Memorized OrElse blnWasNew OrElse blnSaveMemorizedConstraints Then
            'Only save changed fields for existing reports, save all fields for new reports.
            If blnWasNew Then
                strRowFilter = "Selected <> 0"
            Else
                ' Example: a row with OriginalValue 1 and Selected 0 passes this filter and is
                ' deleted below; unchanged rows are skipped.
                strRowFilter = "OriginalValue <> Selected"
            End If
            dvwTransactionTypes.RowFilter = strRowFilter

            For Each drvConstraint In dvwTransactionTypes
                With dpc
                    .Clear()
                    .Add("@ReportSetupID", SqlDbType.Int).Value = MyBase.ReportSetupID
                    .Add("@ConstraintType", SqlDbType.Int).Value = TELLERA.Common.Constants.ReportConstraintType.TransactionType
                    If drvConstraint("Selected") = 1 Then 'Create
                        .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Create
                        .Add("@ConstraintValue", SqlDbType.Int).Value = drvConstraint("ID")
                    Else 'Delete
                        .Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Delete
                        .Add("@ConstraintValue", SqlDbType.Int).Value = drvConstraint("ID")
                    End If
                End With
                dac.Execute("tellera_RPT_Constraints", dpc)
            Next 'drvConstraint
        End If
    End Sub
    Public Overrides Function GetFilterXML(intType As Common.Constants.ReportConstraintType) As String
        Dim dvwIDs As DataView = Nothing, strTable As String = "Data"

        ' Return TransactionType IDs in Transaction type filter
        If intType = TELLERA.Common.Constants.ReportConstraintType.TransactionType Then
            ' A new view over the whole table ignores the RowFilter left by SaveSettings, so
            ' IDList receives every row.
            dvwIDs = New DataView(dvwTransactionTypes.Table)
            Return TELLERA.Common.Functions.GetIDsXML(Me.IDList(dvwIDs), strTable)
        Else
            Return MyBase.GetFilterXML(intType)
        End If
    End Function

#End Region

End Class
