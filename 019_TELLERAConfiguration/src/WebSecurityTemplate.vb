' Edits one web security template record and its links to web roles and tooltip fields. Load fills
' the private structure and the schema in Columns from the edit stored procedure, and Validated
' checks Description against that schema. Save writes the header row with a change-counter
' concurrency check and then writes only the role and tooltip links whose selection changed. Save
' opens the shared dac field, which SaveRoles and SaveToolTipFields need while it is still open.
' Delete refuses to remove a template that web users still use and hands that case to a reassign
' dialog.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants.EditType

Public Class WebSecurityTemplate
    Inherits TELLERAObject

    ''' <summary>
    ''' Holds the current record's values; every public property reads or writes this one field
    ''' directly.
    ''' </summary>
    Private Structure stcWebTemplate
        Dim TemplateID As Integer
        Dim Description As String
        Dim AllowAddGroups As Boolean
        Dim AllowAddContacts As Boolean
        Dim AllowSetDefaultContact As Boolean
        Dim Roles As DataView
        Dim ToolTipFields As DataView
    End Structure

    Private stcCurrentWebTemplate As New stcWebTemplate
    Private dac As TELLERA.Common.DataAccessComponent
    ''' <summary>
    ''' Set only through Copy; when True, Save makes every selected role and tooltip link count as
    ''' new, so all of them are inserted under the saved TemplateID.
    ''' </summary>
    Private blnCopy As Boolean
    ''' <summary>
    ''' Returns or sets the TemplateID. Defaults to zero.
    ''' </summary>
    ''' <value>The template identifier.</value>
    ''' <returns>A value of type Integer.</returns>
    Public Property TemplateID As Integer
        Get
            Return stcCurrentWebTemplate.TemplateID
        End Get
        Set(Value As Integer)
            stcCurrentWebTemplate.TemplateID = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns or sets the Description.
    ''' </summary>
    ''' <value>The description.</value>
    ''' <returns>A value of type String.</returns>
    Public Property Description As String
        Get
            Return stcCurrentWebTemplate.Description
        End Get
        Set(ByVal Value As String)
            stcCurrentWebTemplate.Description = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns or sets whether the user is allowed to add groups under this template.
    ''' </summary>
    ''' <value>The allow add groups.</value>
    Public Property AllowAddGroups As Boolean
        Get
            Return stcCurrentWebTemplate.AllowAddGroups
        End Get
        Set(Value As Boolean)
            stcCurrentWebTemplate.AllowAddGroups = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns or sets whether the user is allowed to add contacts under this template.
    ''' </summary>
    ''' <value>The allow add contacts.</value>
    Public Property AllowAddContacts As Boolean
        Get
            Return stcCurrentWebTemplate.AllowAddContacts
        End Get
        Set(Value As Boolean)
            stcCurrentWebTemplate.AllowAddContacts = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns or sets whether the user is allowed to set the default contact for a group.
    ''' </summary>
    ''' <value>The allow set default contact.</value>
    Public Property AllowSetDefaultContact As Boolean
        Get
            Return stcCurrentWebTemplate.AllowSetDefaultContact
        End Get
        Set(Value As Boolean)
            stcCurrentWebTemplate.AllowSetDefaultContact = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns or sets the DataView containing assigned Web Roles linked to the current webtemplate.
    ''' </summary>
    ''' <value>The roles.</value>
    Public Property Roles As DataView
        Get
            Return stcCurrentWebTemplate.Roles
        End Get
        Set(Value As DataView)
            stcCurrentWebTemplate.Roles = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns or sets the DataView containing assigned Tool tip fields linked to the current webtemplate.
    ''' </summary>
    ''' <value>The tool tip fields.</value>
    Public Property ToolTipFields As DataView
        Get
            Return stcCurrentWebTemplate.ToolTipFields
        End Get
        Set(ByVal Value As DataView)
            stcCurrentWebTemplate.ToolTipFields = Value
        End Set
    End Property
    Public WriteOnly Property Copy As Boolean
        Set(Value As Boolean)
            blnCopy = Value
        End Set
    End Property

    ''' <summary>
    ''' TemplateID starts at zero, which Save treats as an insert; AllowAddGroups starts True while
    ''' the other two flags start False.
    ''' </summary>
    Public Sub New()
        MyBase.New("Web Security Template", "tellera_CFG_WebSecurityTemplate_Edit")
        stcCurrentWebTemplate.AllowAddGroups = True
    End Sub

    ''' <summary>
    ''' Returns True after a confirmed delete or a reassign dialog that was not cancelled, and False
    ''' if the user declines either one.
    ''' </summary>
    Public Overrides Function Delete(ByVal intTemplateID As Integer) As Boolean

        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim drRecords As DataTableReader
        Dim intWebUserCount As Integer

        dac = New TELLERA.Common.DataAccessComponent(True)
        prmParameters = dac.ParameterCollection

        prmParameters.Add("@WebTemplateID", SqlDbType.Int).Value = intTemplateID

        drRecords = dac.ExecuteReader("tellera_CFG_WebSecurityTemplate_Edit_DeleteCheck", prmParameters)

        ' If the check returns no row, the count stays zero and the direct-delete path is taken.
        If drRecords.Read Then
            intWebUserCount = CInt(drRecords("WebUserCount"))
        End If

        drRecords.Close()

        ' The same collection is reused for the delete call, so the check's parameter must be
        ' removed first.
        prmParameters.Clear()

        If intWebUserCount = 0 Then
            If Messages.VerifyDelete(Name) Then
                prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.DeleteRow
                prmParameters.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

                ' A result of zero from the delete call is treated as failure.
                If dac.Execute(StoredProcedure, prmParameters) = 0 Then
                    Throw New Exception("Delete operation failed.", Variables.TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing
                prmParameters = Nothing
                drRecords = Nothing

                Delete = True
                Exit Function
            End If
        Else
            ' Web users still use this template, so the deletion is left to the reassign dialog
            ' instead of being run here.
            Dim frmReassign As New frmDeleteReassign(frmDeleteReassign.ReassignType.WebSecurityTemplate, intTemplateID)
            ' Any result other than Cancel is taken to mean the dialog completed the delete.
            If frmReassign.ShowDialog(DataAccessComponent.BaseForm) <> DialogResult.Cancel Then
                frmReassign.Dispose()
                frmReassign = Nothing
                dac.Dispose()
                dac = Nothing
                prmParameters = Nothing
                drRecords = Nothing
                Delete = True
            Else
                frmReassign.Dispose()
                frmReassign = Nothing
            End If
        End If

        ' Releases the component on the paths that did not already dispose it: a declined
        ' confirmation or a cancelled dialog.
        If dac IsNot Nothing Then
            dac.Dispose()
            dac = Nothing
        End If

    End Function

    ''' <summary>
    ''' Loads the column schema only once, while Columns is still Nothing; Validated iterates over
    ''' it.
    ''' </summary>
    Protected Overrides Sub SetColumns()

        Dim dac As DataAccessComponent
        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim drInfo As DataTableReader

        If Columns Is Nothing Then
            dac = New DataAccessComponent
            prmParameters = dac.ParameterCollection
            prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.GetRow
            ' -9999 is passed only so the procedure can run; only the returned schema is used, not
            ' any row.
            prmParameters.Add("@TemplateID", SqlDbType.Int).Value = -9999

            drInfo = dac.ExecuteReader(StoredProcedure, prmParameters)

            Columns = dac.GetSchemaTable(StoredProcedure, prmParameters)

            drInfo.Close()

            dac.Dispose()
            dac = Nothing
            prmParameters = Nothing
        End If

    End Sub

    ''' <summary>
    ''' When no row comes back, the fields, Roles and ToolTipFields keep their earlier values.
    ''' </summary>
    Public Overrides Sub Load(ByVal intTemplateID As Integer)

        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim drInfo As DataTableReader

        dac = New TELLERA.Common.DataAccessComponent

        prmParameters = dac.ParameterCollection
        prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.GetRow
        prmParameters.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

        drInfo = dac.ExecuteReader(StoredProcedure, prmParameters)

        ' Columns is refreshed on every load, so Validated always checks against the procedure's
        ' current column sizes and nullability.
        Columns = dac.GetSchemaTable(StoredProcedure, prmParameters)

        If drInfo.Read Then
            stcCurrentWebTemplate.TemplateID = CInt(drInfo("TemplateID"))
            stcCurrentWebTemplate.Description = CStr(drInfo("Description"))
            stcCurrentWebTemplate.AllowAddGroups = CBool(drInfo("AllowAddGroups"))
            stcCurrentWebTemplate.AllowAddContacts = CBool(drInfo("AllowAddContacts"))
            stcCurrentWebTemplate.AllowSetDefaultContact = CBool(drInfo("AllowSetDefaultContact"))
            DateAdded = CStr(drInfo("DateAdded"))
            AddedBy = CStr(drInfo("AddedBy"))
            DateChanged = CStr(drInfo("DateChanged"))
            ChangedBy = CStr(drInfo("ChangedBy"))
            ChangeCounter = CInt(drInfo("ChangeCounter"))
            ' The reader is closed before the role and tooltip lists are fetched through separate
            ' calls.
            drInfo.Close()
            ' The role list depends on whether the Web license key is present and whether the web
            ' user limit is above zero.
            stcCurrentWebTemplate.Roles = TELLERA.Common.List.WebRoles(stcCurrentWebTemplate.TemplateID, Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Web), Variables.TELLERASettings.WebUserLimit > 0)
            stcCurrentWebTemplate.ToolTipFields = TELLERA.Common.List.WebSecurityTemplateToolTips(stcCurrentWebTemplate.TemplateID, False)
        Else
            drInfo.Close()
        End If

        dac.Dispose()
        dac = Nothing
        prmParameters = Nothing
        drInfo = Nothing

    End Sub

    ''' <summary>
    ''' Returns False only when validation fails; a failed write throws instead of returning False.
    ''' </summary>
    Public Overrides Function Save() As Boolean

        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim reader As DataTableReader
        Dim intRetValue As Integer
        Dim drv As DataRowView
        Dim intEditType As Integer

        Save = False

        dac = New TELLERA.Common.DataAccessComponent(True)

        prmParameters = dac.ParameterCollection

        ' A TemplateID of -1 skips validation and the header write completely, so only the role
        ' and tooltip links are saved.
        If stcCurrentWebTemplate.TemplateID <> -1 Then
            If Not Me.Validated() Then
                dac.Dispose()
                dac = Nothing
                Exit Function
            End If

            ' For example, a new object with TemplateID 0 is inserted, while one loaded with ID 12
            ' is updated.
            If stcCurrentWebTemplate.TemplateID = 0 Then
                intEditType = TELLERA.Common.Constants.EditType.InsertRow
            Else
                intEditType = TELLERA.Common.Constants.EditType.UpdateRow
            End If

            prmParameters.Add("@EditType", SqlDbType.Int).Value = intEditType
            prmParameters.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
            prmParameters.Add("@Description", SqlDbType.NVarChar).Value = stcCurrentWebTemplate.Description
            prmParameters.Add("@AllowAddGroups", SqlDbType.Bit).Value = stcCurrentWebTemplate.AllowAddGroups
            prmParameters.Add("@AllowAddContacts", SqlDbType.Bit).Value = stcCurrentWebTemplate.AllowAddContacts
            prmParameters.Add("@AllowSetDefaultContact", SqlDbType.Bit).Value = stcCurrentWebTemplate.AllowSetDefaultContact
            prmParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ' The counter read by Load is sent back so the procedure can refuse the update when
            ' the row has changed since it was loaded.
            prmParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter

            reader = dac.ExecuteReader(MyBase.StoredProcedure, prmParameters)

            If intEditType = TELLERA.Common.Constants.EditType.InsertRow Then
                If reader.Read Then
                    ' An insert returns the new key as NextCounter; a value of zero or less leaves
                    ' the result at 0.
                    stcCurrentWebTemplate.TemplateID = CInt(reader("NextCounter"))
                    reader.Close()
                    intRetValue = IIf(stcCurrentWebTemplate.TemplateID > 0, 1, 0)
                End If
            Else
                If reader.Read Then
                    intRetValue = CInt(reader("Success"))
                    reader.Close()
                End If
            End If

            ' A zero result also occurs when the reader returned no row; Invalid is set before the
            ' exception propagates.
            If intRetValue = 0 Then
                Invalid = True
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Variables.TELLERAException)
            End If

            reader = Nothing

        End If

        ' With OriginalValue reset to 0, the "OriginalValue <> Selected" filter picks every row
        ' with Selected 1. For example, a role copied with Selected 1 and OriginalValue 1 becomes
        ' 1 versus 0 and is inserted, while an unselected row stays 0 versus 0 and is skipped.
        If blnCopy Then
            ' The filter is cleared first so that all rows are reset, not only those visible under
            ' a filter left by an earlier save.
            stcCurrentWebTemplate.Roles.RowFilter = String.Empty
            For Each drv In stcCurrentWebTemplate.Roles
                drv("OriginalValue") = 0
            Next
            ' Accepting the changes keeps the reset values but clears their pending row state.
            stcCurrentWebTemplate.Roles.Table.AcceptChanges()

            stcCurrentWebTemplate.ToolTipFields.RowFilter = String.Empty
            For Each drv In stcCurrentWebTemplate.ToolTipFields
                drv("OriginalValue") = 0
            Next
            stcCurrentWebTemplate.ToolTipFields.Table.AcceptChanges()

        End If

        ' These run after the header write so that a newly inserted template's TemplateID is used
        ' for its links.
        SaveRoles()
        SaveToolTipFields()

        dac.Dispose()
        dac = Nothing
        prmParameters = Nothing

        Save = True

    End Function

    ''' <summary>
    ''' Uses the dac field, which is only open during Save. Called on its own after Load or Save,
    ''' dac is Nothing. The view stays filtered after it returns.
    ''' </summary>
    Public Sub SaveToolTipFields()

        Dim prmParameters As SqlClient.SqlParameterCollection

        prmParameters = dac.ParameterCollection

        ' Only rows whose selection differs from the loaded state are sent. For example,
        ' OriginalValue 1 with Selected 0 deletes that field's link, and OriginalValue 0 with
        ' Selected 1 inserts it.
        stcCurrentWebTemplate.ToolTipFields.RowFilter = "OriginalValue <> Selected"
        For Each drv As DataRowView In stcCurrentWebTemplate.ToolTipFields
            prmParameters.Clear()
            If drv("Selected") = 1 Then
                prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.InsertRow
                prmParameters.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
                prmParameters.Add("@FieldName", SqlDbType.NVarChar).Value = drv("ID")
            Else
                prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.DeleteRow
                prmParameters.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
                prmParameters.Add("@FieldName", SqlDbType.NVarChar).Value = drv("ID")
            End If
            ' One call is made per changed field; its result is not checked.
            dac.Execute("tellera_CFG_WebSecurityTemplate_Edit_ToolTipFields", prmParameters)
        Next
        prmParameters = Nothing

    End Sub

    ''' <summary>
    ''' Follows the same changed-rows pattern as SaveToolTipFields, but passes the role ID as an
    ''' integer to the roles procedure. It also relies on the open dac field.
    ''' </summary>
    Public Sub SaveRoles()

        Dim prmParameters As SqlClient.SqlParameterCollection
        Dim drv As DataRowView

        prmParameters = dac.ParameterCollection

        ' Rows whose Selected value matches OriginalValue are unchanged and are filtered out;
        ' Selected 1 inserts a link and any other value deletes it.
        stcCurrentWebTemplate.Roles.RowFilter = "OriginalValue <> Selected"
        For Each drv In stcCurrentWebTemplate.Roles
            prmParameters.Clear()
            If drv("Selected") = 1 Then
                prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.InsertRow
                prmParameters.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
                prmParameters.Add("@WebRoleID", SqlDbType.Int).Value = drv("ID")
            Else
                prmParameters.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.DeleteRow
                prmParameters.Add("@TemplateID", SqlDbType.Int).Value = stcCurrentWebTemplate.TemplateID
                prmParameters.Add("@WebRoleID", SqlDbType.Int).Value = drv("ID")
            End If
            dac.Execute("tellera_CFG_WebTemplate_Edit_Roles", prmParameters)
        Next

        prmParameters = Nothing
        drv = Nothing

    End Sub

    ''' <summary>
    ''' Returns True only when ErrorList holds no errors after the checks; otherwise it shows the
    ''' list and returns False.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        ' Its return value is ignored; only ErrorList.ErrorsExist decides the result.
        MyBase.Validated()

        ' Columns must already be set by Load or SetColumns, since the loop reads its rows.
        For Each dr As DataRow In Columns.Rows
            Select Case dr("ColumnName").ToString
                Case "Description"
                    ' The required flag and maximum length come from the schema row's AllowDBNull
                    ' and ColumnSize, so a schema change updates the check without code changes.
                    ValidateFieldString(stcCurrentWebTemplate.Description, "Description", CBool(Not dr("AllowDBNull")), CInt(dr("ColumnSize")), ErrorList)
                    ' The current TemplateID is passed so that a record is not reported as a
                    ' duplicate of itself.
                    CheckForDuplicates("tblWebSecurityTemplate", "Description", stcCurrentWebTemplate.Description, "TemplateID", stcCurrentWebTemplate.TemplateID, ErrorList)
            End Select
            Call SetSelectedField(CStr(dr("ColumnName")))
        Next

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
            Exit Function
        End If

        Validated = True

    End Function

End Class
