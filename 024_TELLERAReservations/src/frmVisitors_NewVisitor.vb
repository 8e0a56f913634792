''' <summary>
''' Dialog that collects a new visitor's name, company, phone, email address and notes, plus the
''' building to place them in, and hands these back through read-only properties after closing with
''' an OK result. The constructor stores a book view ID and sets the field captions from global
''' settings. On Load, the building list is filled with only the buildings in that book view that
''' are set up for visitors. Pressing OK runs validation: a missing building or name throws. Other
''' problems (category-required fields and column lengths) are gathered into one error list. The
''' ctlSelected field is shared by the validation routines so the first failing control receives
''' focus.
''' </summary>
Public Class frmVisitors_NewVisitor
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Variables"

    ''' <summary>
    ''' Set once in the constructor and read by FillForm during Load, so it must be known before the
    ''' form is shown.
    ''' </summary>
    Private intBookViewID As Integer

    ''' <summary>
    ''' First control that failed in the current validation pass. Each check assigns it only while
    ''' it is still Nothing, so the earliest failure in column order wins.
    ''' </summary>
    Private ctlSelected As Control

#End Region

#Region "Constructors"
    Public Sub New(ByVal intBookView As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intBookViewID = intBookView

        ' Captions come from global settings, so the visible field names can vary between
        ' installations.
        lblName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeName
        lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeCompanyName
        lblEmailAddress.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeEmailAddress
        lblNotes.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeeNotes
        lblPhone.Text = TELLERA.Common.Globals.Variables.TELLERASettings.SODAttendeePhone
    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property BuildingID() As Integer
        Get
            ' Only meaningful after an OK close, because validation rejects the form while no
            ' building is selected.
            Return CInt(Me.cboBuilding.SelectedValue)
        End Get
    End Property

    ''' <summary>
    ''' Text is returned exactly as typed. Only the name is always required. The other fields are
    ''' required only when the building's visitor category says so.
    ''' </summary>
    Public ReadOnly Property VisitorName() As String
        Get
            Return Me.txtName.Text
        End Get
    End Property

    Public ReadOnly Property VisitorCompanyName() As String
        Get
            Return Me.txtCompanyName.Text
        End Get
    End Property

    Public ReadOnly Property VisitorPhone() As String
        Get
            Return Me.txtPhone.Text
        End Get
    End Property

    Public ReadOnly Property VisitorEmailAddress() As String
        Get
            Return Me.txtEmailAddress.Text
        End Get
    End Property

    Public ReadOnly Property VisitorNotes() As String
        Get
            Return Me.txtNotes.Text
        End Get
    End Property

#End Region

    Private Sub frmVisitors_NewVisitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No OK result is set here, so callers should treat anything other than OK as a cancel.
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' ValidateFields either throws (missing building or name) or returns False after
            ' showing its own error list. The thrown message is passed to ErrorHandler here, so in
            ' both cases the dialog stays open.
            If ValidateFields() Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Populates buildings
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillForm()
        Dim objData As DataView

        Try
            Me.lblBuilding.Text = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
            objData = TELLERA.Common.List.BookViewBuildings(intBookViewID)

            'RowFilter for buildings with requirements to add new visitors (only return buildings ready to place visitors)
            objData.RowFilter = "VisitorRoomID > 0 AND VisitorCategoryID > 0 AND VisitorStatusID > 0 AND LEN(ISNULL(VisitorEventName, '')) > 0 AND VisitorEndTime Is Not Null"
            ' The filter is applied before binding, so the combo offers only buildings with a
            ' visitor room, category, status, event name and end time.
            Me.cboBuilding.DataSource = objData

            ' With exactly one eligible building it is preselected and locked. With zero or
            ' several, the user must choose, and validation enforces that a choice is made.
            If objData.Count = 1 Then
                Me.cboBuilding.SelectNothingFlag = False
                Me.cboBuilding.SelectedIndex = 0
                Me.cboBuilding.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function ValidateFields() As Boolean
        Dim dv As DataView = Nothing
        Dim objDAC As TELLERA.Common.DataAccessComponent
        Dim objParams As SqlClient.SqlParameterCollection
        Dim objData As DataTable
        Dim intServiceOrderCategoryID As Integer
        Dim objServiceOrderCategory As TELLERA.Configuration.Category
        Dim objRow As DataRow
        Dim strColumnName As String
        Dim objErrorList As New TELLERA.Common.Globals.ErrorList


        'Validate controls here.
        If Me.cboBuilding.CheckValueSelected() = TELLERA.Common.Constants.EMSIDNothing Then
            Me.cboBuilding.Focus()
            ' Thrown instead of added to the error list, so no later check runs. The global
            ' TELLERAException object is passed as the inner exception.
            Throw New Exception(TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " is required.", TELLERA.Common.Globals.Variables.TELLERAException)
        End If

        If Me.txtName.Text = String.Empty Then
            Me.txtName.Focus()
            Throw New System.Exception("Name is required.", TELLERA.Common.Globals.Variables.TELLERAException)
        End If

        'Get visitor category for selected building
        objDAC = New TELLERA.Common.DataAccessComponent
        objParams = objDAC.ParameterCollection
        objParams.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue

        dv = objDAC.Retrieve("tellera_RES_VisitorBuildingProperties", objParams)
        ' If several rows return, the last row's VisitorCategoryID wins. If none return, the ID
        ' stays 0 before the category load.
        For Each objRowView As DataRowView In dv
            intServiceOrderCategoryID = objRowView("VisitorCategoryID")
        Next

        objParams.Clear()
        ' An Add edit with ID 0 is used only to read the procedure's schema. Its rows supply
        ' ColumnName and ColumnSize, which give the maximum length of each field.
        objParams.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Add
        objParams.Add("@ID", SqlDbType.Int).Value = 0
        objData = objDAC.GetSchemaTable("tellera_RES_ServiceOrderDetail_Edit", objParams)

        ' The data component is released here; the parameter collection was already cleared and
        ' reused above.
        objDAC.Dispose()
        objDAC = Nothing
        objParams = Nothing

        objServiceOrderCategory = New TELLERA.Configuration.Category
        objServiceOrderCategory.Load(intServiceOrderCategoryID)

        ' Schema column order sets the order of messages and which control gets focus. Columns not
        ' named below are ignored, and TempResourceDescription is the column that holds the
        ' visitor name.
        For Each objRow In objData.Rows
            strColumnName = objRow("ColumnName").ToString
            Select Case strColumnName
                Case "TempResourceDescription"
                    ValidateFieldLengths("Name", Me.txtName, CInt(objRow("ColumnSize")), objErrorList)

                Case "CompanyName"
                    ' check required fields
                    With objServiceOrderCategory.RequiredFields
                        ' The RowFilter is replaced in each case, so Count reflects only this
                        ' field. A non-zero count means the category marks the field as required.
                        .RowFilter = "ID = 'CompanyName' AND Selected <> 0"
                        If .Count > 0 Then
                            If Me.txtCompanyName.Text = String.Empty Then
                                If ctlSelected Is Nothing Then ctlSelected = txtCompanyName
                                objErrorList.Add("Company Name is required.")
                            End If
                        End If
                    End With
                    ' The length check runs even if the required error was already added. For
                    ' example, with ColumnSize 50, a 51-character entry adds "Company Name must be
                    ' 50 characters long or less."
                    ValidateFieldLengths("Company Name", Me.txtCompanyName, CInt(objRow("ColumnSize")), objErrorList)

                Case "Phone"
                    ' check required fields
                    With objServiceOrderCategory.RequiredFields
                        .RowFilter = "ID = 'Phone' AND Selected <> 0"
                        If .Count > 0 Then
                            If Me.txtPhone.Text = String.Empty Then
                                If ctlSelected Is Nothing Then ctlSelected = txtPhone
                                objErrorList.Add("Phone is required.")
                            End If
                        End If
                    End With
                    ValidateFieldLengths("Phone", Me.txtPhone, CInt(objRow("ColumnSize")), objErrorList)

                Case "EmailAddress"
                    ' check required fields
                    With objServiceOrderCategory.RequiredFields
                        .RowFilter = "ID = 'EmailAddress' AND Selected <> 0"
                        If .Count > 0 Then
                            If Me.txtEmailAddress.Text = String.Empty Then
                                If ctlSelected Is Nothing Then ctlSelected = txtEmailAddress
                                objErrorList.Add("Email Address is required.")
                            End If
                        End If
                    End With
                    ValidateFieldLengths("Email Address", Me.txtEmailAddress, CInt(objRow("ColumnSize")), objErrorList)

                Case "Notes"
                    ValidateFieldLengths("Notes", Me.txtNotes, CInt(objRow("ColumnSize")), objErrorList)

            End Select
        Next
        objData.Dispose()
        objData = Nothing

        If objErrorList.ErrorsExist Then
            If Not ctlSelected Is Nothing Then
                ctlSelected.Focus()
                ' Cleared so the next OK press starts a fresh search for the first failing
                ' control.
                ctlSelected = Nothing
            End If
            objErrorList.Show()
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' The comparison is strictly greater than, so text exactly intMax long passes. The method also
    ''' records the control for focus if no earlier failure has claimed it.
    ''' </summary>
    Private Sub ValidateFieldLengths(ByVal strField As String, ByVal ctlTextBox As TELLERA.Common.Controls.RichTextBox, ByVal intMax As Integer, ByVal objErrorList As TELLERA.Common.Globals.ErrorList)
        If ctlTextBox.Text.Length > intMax Then
            If ctlSelected Is Nothing Then ctlSelected = ctlTextBox
            objErrorList.Add(strField & " must be " & intMax & " characters long or less.")
        End If
    End Sub

End Class
