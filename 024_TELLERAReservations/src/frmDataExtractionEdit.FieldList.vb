' Builds the field-picker rows for the data extraction editor. Each BrowseFieldType value is
' checked against the patch level, settings, license keys and the filter's BrowseMode, and each
' value that passes becomes a row in an in-memory DataTable. User-defined-field options expand
' into one row per UDF definition. An ordinary option yields a single row, built from a
' BrowseField subclass chosen by mode. Each row records whether the BrowseFilter already shows the
' field and where it sits in OrderByFields. The sorted table is bound to dgvFields, and
' SetDisplayFields and SetOrderByFields are called only after that.
#Region "Imports"

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions

Imports TELLERA.Configuration

#End Region

Partial Public Class frmDataExtractionEdit
    Inherits Common.BaseObjects.EditForm

#Region "Methods"

    ''' <summary>
    ''' Rebuilds the field list from scratch on every call. Rows come from enum order, not from
    ''' stored data, so the result changes when settings, licenses or the filter's BrowseMode
    ''' change.
    ''' </summary>
    Private Sub SetFieldList()

        ' Running row number written to the ID column. It is shared by UDF rows and normal rows,
        ' so IDs are unique and consecutive from 0 in insertion order.
        Dim NewIDCounter As Integer = 0
        ' Scratch variable. It holds the BrowseField built for the current option and is also
        ' reused as the loop variable when scanning OrderByFields, so it is reassigned before each
        ' use.
        Dim BrowseField As BrowseField = Nothing

        Dim BrowseFieldView As DataView
        Dim BrowseFieldTable As DataTable

        BrowseFieldTable = New DataTable("Data")

        ' Column order fixes each column's index. ID is the ninth column (index 8), and that is
        ' the index given to the grids' IDColumn further down, so adding or reordering columns
        ' ahead of ID breaks that link.
        BrowseFieldTable.Columns.Add("Level", System.Type.GetType("System.String"))
        BrowseFieldTable.Columns.Add("Field", System.Type.GetType("System.String"))
        BrowseFieldTable.Columns.Add("FieldID", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("UDFID", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("FieldType", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("Sequence", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("OrderBySequence", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("Selected", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("ID", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("SortSequence", System.Type.GetType("System.Int32"))
        BrowseFieldTable.Columns.Add("MultiSelect", System.Type.GetType("System.Int32"))

        ' An unsorted view over the same table that feeds dgvFields. Both views reflect the same
        ' rows.
        Me.dvwFields = New DataView(BrowseFieldTable)

        ' All five grids are unbound before the rebuild. Only dgvFields is rebound in this method.
        Me.dgvFields.DataSource = Nothing
        Me.dgvSelected.DataSource = Nothing
        Me.dgvAvailable.DataSource = Nothing
        Me.dgvOrderByAvailable.DataSource = Nothing
        Me.dgvOrderBySelected.DataSource = Nothing

        For Each OptionType As BrowseFieldType In [Enum].GetValues(GetType(BrowseFieldType))

            Dim RemoveField As Boolean = False

            ' Each check below only ever sets RemoveField to True. The first matching condition
            ' decides, and later checks in this block cannot undo it.
            If OptionType = BrowseFieldType.BLIReservationBookingStartTime AndAlso PatchNumber < 201705170 Then RemoveField = True
            If OptionType = BrowseFieldType.UsageDate Then RemoveField = True

            If OptionType = BrowseFieldType.BLICalendarDateTime AndAlso TELLERASettings.UseCalendarStyles = False Then RemoveField = True
            If OptionType = BrowseFieldType.TELLERARoomSeatID AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Floorplan) = False AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomSeat) = False AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomSeatWebUser) = False Then RemoveField = True

            Select Case OptionType
                Case BrowseFieldType.ReservationUDF, BrowseFieldType.GroupUDF, _
                     BrowseFieldType.BookingDetailUDF, BrowseFieldType.BookingUDF, BrowseFieldType.BookingResourceUDF, _
                     BrowseFieldType.[CampusCourseUDF]
                    ' In ResourceGroup mode, only ResourceGroupUDF survives among the UDF options.
                    ' The two checks below also tie CampusCourseUDF to Academic mode and
                    ' ResourceGroupUDF to ResourceGroup mode.
                    If DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.ResourceGroup Then RemoveField = True
            End Select

            If OptionType = BrowseFieldType.[CampusCourseUDF] AndAlso DirectCast(TELLERAObject, BrowseFilter).BrowseMode <> BrowseMode.Academic Then RemoveField = True
            If OptionType = BrowseFieldType.ResourceGroupUDF AndAlso DirectCast(TELLERAObject, BrowseFilter).BrowseMode <> BrowseMode.ResourceGroup Then RemoveField = True

            If OptionType = BrowseFieldType.BLICourseLevel AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Calendar) = False Then RemoveField = True

            If RemoveField = False Then

                ' UDF options take this branch and end with Continue For, so the option itself
                ' never gets a plain row. Only its individual UDF definitions do.
                Dim UdfDV As DataView

                Select Case OptionType
                    Case BrowseFieldType.ReservationUDF, _
                          BrowseFieldType.GroupUDF, _
                          BrowseFieldType.ResourceGroupUDF, _
                          BrowseFieldType.BookingDetailUDF, BrowseFieldType.BookingUDF, BrowseFieldType.BookingResourceUDF, _
                          BrowseFieldType.[CampusCourseUDF]

                        'show udf's
                        If DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.[Reservation] OrElse _
                            DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.AcademicCalendar OrElse _
                            DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Academic Then

                            Select Case OptionType
                                Case BrowseFieldType.ReservationUDF
                                    ' CampusCourseUDF reads the definitions stored under
                                    ' ParentType.CourseUDF. Each other option reads its like-named
                                    ' parent type.
                                    UdfDV = Common.List.UDFDefinitions(ParentType.ReservationUDF)
                                Case BrowseFieldType.GroupUDF
                                    UdfDV = Common.List.UDFDefinitions(ParentType.GroupUDF)
                                Case BrowseFieldType.BookingDetailUDF
                                    UdfDV = Common.List.UDFDefinitions(ParentType.BookingDetailUDF)
                                Case BrowseFieldType.BookingUDF
                                    UdfDV = Common.List.UDFDefinitions(ParentType.BookingUDF)
                                Case BrowseFieldType.BookingResourceUDF
                                    UdfDV = Common.List.UDFDefinitions(ParentType.BookingResourceUDF)
                                Case BrowseFieldType.[CampusCourseUDF]
                                    UdfDV = Common.List.UDFDefinitions(ParentType.CourseUDF)
                                Case Else
                                    UdfDV = Nothing
                            End Select

                        Else
                            ' Modes other than Reservation, AcademicCalendar and Academic reach
                            ' this branch. ResourceGroup mode lists group UDF definitions here for
                            ' ResourceGroupUDF.
                            UdfDV = Common.List.UDFDefinitions(ParentType.GroupUDF)
                        End If

                        ' One row per UDF definition of the chosen parent type. With three
                        ' reservation UDFs defined, ReservationUDF adds three rows sharing one
                        ' FieldID.
                        For Each UdfDR As DataRowView In UdfDV

                            Select Case DirectCast(TELLERAObject, BrowseFilter).BrowseMode
                                ' Billing mode can reach this loop, because only ResourceGroup
                                ' mode removes the UDF options above. Billing is not listed here,
                                ' so it adds no UDF rows.
                                Case BrowseMode.[Reservation], BrowseMode.ResourceGroup, BrowseMode.AcademicCalendar, BrowseMode.Academic

                                    If DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.ResourceGroup Then
                                        ' The subclass matches the mode. Its Field value becomes
                                        ' the FieldID that every UDF row of this option shares.
                                        BrowseField = New BrowseFieldGroup(Nothing, OptionType)
                                    ElseIf DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Academic Then
                                        BrowseField = New BrowseFieldAcademic(Nothing, OptionType)
                                    Else
                                        BrowseField = New BrowseFieldReservation(Nothing, OptionType)
                                    End If

                                    Dim BrowseFieldUDF As BrowseField

                                    If DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.[Reservation] OrElse _
                                        DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.AcademicCalendar OrElse _
                                        DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Academic Then

                                        Select Case OptionType
                                            Case BrowseFieldType.ReservationUDF
                                                ' A non-Nothing result means the filter currently
                                                ' shows this UDF. That result drives the Selected
                                                ' and Sequence values below.
                                                BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.ReservationUDF, CType(UdfDR("ID"), Int32))
                                            Case BrowseFieldType.GroupUDF
                                                BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.GroupUDF, CType(UdfDR("ID"), Int32))
                                            Case BrowseFieldType.BookingDetailUDF
                                                BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.BookingDetailUDF, CType(UdfDR("ID"), Int32))
                                            Case BrowseFieldType.BookingUDF
                                                BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.BookingUDF, CType(UdfDR("ID"), Int32))
                                            Case BrowseFieldType.BookingResourceUDF
                                                BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.BookingResourceUDF, CType(UdfDR("ID"), Int32))
                                            Case BrowseFieldType.[CampusCourseUDF]
                                                BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.CourseUDF, CType(UdfDR("ID"), Int32))
                                            Case Else
                                                BrowseFieldUDF = Nothing
                                        End Select

                                    Else
                                        BrowseFieldUDF = DirectCast(TELLERAObject, BrowseFilter).FindFieldUDFShow(ParentType.GroupUDF, CType(UdfDR("ID"), Int32))
                                    End If

                                    Dim NewRow As DataRow

                                    NewRow = BrowseFieldTable.NewRow

                                    If DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.[Reservation] OrElse DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.AcademicCalendar OrElse DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Academic Then

                                        Select Case OptionType
                                            Case BrowseFieldType.ReservationUDF
                                                NewRow("Level") = "Reservation"
                                            Case BrowseFieldType.GroupUDF
                                                ' Group UDF rows are labelled with the configured
                                                ' singular group title instead of a fixed word.
                                                NewRow("Level") = TELLERASettings.GroupTitleSingular
                                            Case BrowseFieldType.BookingDetailUDF
                                                NewRow("Level") = "Booking Detail"
                                            Case BrowseFieldType.BookingUDF, BrowseFieldType.BookingResourceUDF
                                                NewRow("Level") = "Booking"
                                            Case BrowseFieldType.[CampusCourseUDF]
                                                NewRow("Level") = "Course"
                                            Case Else
                                                NewRow("Level") = String.Empty
                                        End Select
                                    Else
                                        ' ResourceGroup UDF rows are grouped under the group title
                                        ' as well.
                                        NewRow("Level") = TELLERASettings.GroupTitleSingular
                                    End If

                                    NewRow("Field") = UdfDR("Description")
                                    ' The FieldID alone does not tell UDFs of the same option
                                    ' apart. UDFID carries the distinction.
                                    NewRow("FieldID") = BrowseField.Field
                                    NewRow("UDFID") = UdfDR("ID")
                                    NewRow("FieldType") = UdfDR("FieldType")
                                    ' UDF rows get SortSequence one above their definition
                                    ' sequence, while normal rows use 0. Within a Level, ordinary
                                    ' fields therefore sort first. A definition with Sequence 0
                                    ' gets SortSequence 1 and follows them; one with Sequence 4
                                    ' gets 5.
                                    NewRow("SortSequence") = UdfDR("Sequence") + 1
                                    NewRow("MultiSelect") = UdfDR("AllowMultiSelect")

                                    ' Selected is 1 and Sequence is copied only when the filter
                                    ' shows this UDF. Otherwise both are 0.
                                    If BrowseFieldUDF IsNot Nothing Then
                                        NewRow("Sequence") = BrowseFieldUDF.Sequence
                                        NewRow("Selected") = 1
                                    Else
                                        NewRow("Sequence") = 0
                                        NewRow("Selected") = 0
                                    End If

                                    ' 0 marks a field that is not in the order-by list. The scan
                                    ' below overwrites it on a match.
                                    NewRow("OrderBySequence") = 0

                                    For Each BrowseField In DirectCast(TELLERAObject, BrowseFilter).OrderByFields
                                        ' A UDF order-by entry must match both the option's
                                        ' FieldID and the UDF's ID. If several entries match, the
                                        ' last one wins.
                                        If BrowseField.Field = NewRow("FieldID") AndAlso BrowseField.UDFID = UdfDR("ID") Then
                                            NewRow("OrderBySequence") = BrowseField.OrderBySequence
                                        End If
                                    Next

                                    NewRow("ID") = NewIDCounter
                                    NewIDCounter += 1

                                    BrowseFieldTable.Rows.Add(NewRow)

                            End Select

                        Next

                        ' Skips the normal-field handling below for every UDF option that was not
                        ' removed.
                        Continue For

                End Select

            End If

            ' normal field

            Select Case DirectCast(TELLERAObject, BrowseFilter).BrowseMode

                ' Normal fields are filtered per mode. Enum ranges written as "A To B" depend on
                ' the declaration order of BrowseFieldType, so inserting a member inside a range
                ' silently includes or excludes it.
                Case BrowseMode.[Reservation], BrowseMode.Academic

                    ' Options declared at or after FirstNonReservationField are dropped unless
                    ' they match one of the cases below.
                    If OptionType >= BrowseFieldType.FirstNonReservationField Then

                        Select Case OptionType

                            ' Course, section, instructor, meeting, term and cross-list fields are
                            ' kept only in Academic mode and dropped in Reservation mode.
                            Case BrowseFieldType.[CampusCourseID] To BrowseFieldType.CourseDescription, _
                                BrowseFieldType.CourseCredits, _
                                BrowseFieldType.SectionNumber To BrowseFieldType.SectionEndDate, _
                                BrowseFieldType.InstructorName To BrowseFieldType.InstructorEmailAddress, _
                                BrowseFieldType.CourseDepartment, _
                                BrowseFieldType.MeetingDays To BrowseFieldType.MeetingEndTime, _
                                BrowseFieldType.[CampusTermDescription] To BrowseFieldType.TermEndDate, _
                                BrowseFieldType.[CampusCourseSubject], _
                                BrowseFieldType.SectionEnrollment, _
                                BrowseFieldType.SectionStatus To BrowseFieldType.SectionComments, _
                                BrowseFieldType.CrossListedCode To BrowseFieldType.CrossListedEnrollment

                                ' Unlike the earlier checks, these three branches assign
                                ' RemoveField outright and so replace its earlier value.
                                RemoveField = Not (DirectCast(TELLERAObject, BrowseFilter).BrowseMode = BrowseMode.Academic)

                            Case BrowseFieldType.ResourceGroupRequestor

                                RemoveField = False

                            Case Else
                                RemoveField = True

                        End Select

                    Else

                        ' Web user name fields are hidden only when there is neither a WebApp
                        ' license nor a positive WebUserLimit. Either one alone keeps them.
                        If OptionType = BrowseFieldType.BookingWebUserName OrElse OptionType = BrowseFieldType.ReservationWebUserName Then
                            If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebApp) = False AndAlso TELLERASettings.WebUserLimit <= 0 Then RemoveField = True
                        End If

                    End If

                    ' The object is created only for kept options, so a removed option leaves
                    ' BrowseField unused here.
                    If RemoveField = False Then
                        Select Case DirectCast(TELLERAObject, BrowseFilter).BrowseMode
                            Case BrowseMode.[Reservation]
                                BrowseField = New BrowseFieldReservation(Nothing, OptionType)
                            Case BrowseMode.Academic
                                BrowseField = New BrowseFieldAcademic(Nothing, OptionType)
                        End Select
                    End If

                Case BrowseMode.AcademicCalendar

                    ' AcademicCalendar keeps every option declared before InvoiceNumber, subject
                    ' only to the earlier checks above.
                    If OptionType >= BrowseFieldType.InvoiceNumber Then
                        RemoveField = True
                    Else
                        BrowseField = New BrowseFieldReservation(Nothing, OptionType)
                    End If

                Case BrowseMode.Billing

                    ' Billing uses a fixed allow-list. Any option not named here is removed.
                    Select Case OptionType
                        Case BrowseFieldType.ReservationID, _
                            BrowseFieldType.EventName, _
                            BrowseFieldType.EventType, _
                            BrowseFieldType.BookingDate To BrowseFieldType.BookingEndTime, _
                            BrowseFieldType.RoomCode, _
                            BrowseFieldType.[GroupType], _
                            BrowseFieldType.BillingAmount, BrowseFieldType.BillingDate, _
                            BrowseFieldType.InvoiceNumber To BrowseFieldType.InvoiceTotal, _
                            BrowseFieldType.InvoicePaymentDate To BrowseFieldType.InvoiceNotes
                            BrowseField = New BrowseFieldBilling(Nothing, OptionType)
                        Case Else
                            RemoveField = True
                    End Select

                Case BrowseMode.ResourceGroup

                    ' Applies the same web-user license rule as Reservation mode, but to the
                    ' resource group's web user name field.
                    If OptionType = BrowseFieldType.ResourceGroupWebUserName AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebApp) = False AndAlso TELLERASettings.WebUserLimit <= 0 Then RemoveField = True

                    If RemoveField = False Then
                        Select Case OptionType
                            ' ResourceGroup mode likewise uses an allow-list of group, contact and
                            ' resource group fields.
                            Case BrowseFieldType.GroupName, _
                                BrowseFieldType.[GroupType], _
                                BrowseFieldType.GroupAddress1 To BrowseFieldType.GroupEmailAddress, _
                                BrowseFieldType.ContactName To BrowseFieldType.ContactEmailAddress, _
                                BrowseFieldType.GroupCreatedDate, BrowseFieldType.GroupChangedDate, _
                                BrowseFieldType.ResourceGroupID To BrowseFieldType.ResourceGroupPostalCode, _
                                BrowseFieldType.ResourceGroupRequestor To BrowseFieldType.ResourceGroupNotes, _
                                BrowseFieldType.ResourceGroupContactName To BrowseFieldType.ResourceGroupChangedDate, _
                                BrowseFieldType.ResourceGroupStatus, _
                                BrowseFieldType.ResourceGroupTotal, _
                                BrowseFieldType.ResourceGroupWebUserName
                                BrowseField = New BrowseFieldGroup(Nothing, OptionType)
                            Case Else
                                RemoveField = True
                        End Select
                    End If

            End Select

            ' A row is added only for kept options whose BrowseField reports a Level. AndAlso
            ' stops BrowseField from being read when the option was removed.
            If RemoveField = False AndAlso BrowseField.Level <> String.Empty Then

                ' note : found field wont be used for user defined fields

                Dim FoundField As BrowseField = DirectCast(TELLERAObject, BrowseFilter).FindFieldShow(BrowseField.Field)

                Dim NewRow As DataRow

                NewRow = BrowseFieldTable.NewRow

                NewRow("Level") = BrowseField.Level
                NewRow("Field") = BrowseField.FieldName
                NewRow("FieldID") = BrowseField.Field
                ' Normal fields carry no UDF data. SortSequence 0 places them before the UDF rows
                ' in the same Level.
                NewRow("UDFID") = 0
                NewRow("FieldType") = 0
                NewRow("SortSequence") = 0
                NewRow("MultiSelect") = 0

                ' The field counts as selected when the filter shows it. Its display Sequence is
                ' copied; otherwise Selected and Sequence are both 0.
                If FoundField IsNot Nothing Then
                    NewRow("Sequence") = FoundField.Sequence
                    NewRow("Selected") = 1
                Else
                    NewRow("Sequence") = 0
                    NewRow("Selected") = 0
                End If

                NewRow("OrderBySequence") = 0

                For Each BrowseField In DirectCast(TELLERAObject, BrowseFilter).OrderByFields
                    ' Normal fields match order-by entries on Field alone. If several entries
                    ' match, the last one wins.
                    If BrowseField.Field = NewRow("FieldID") Then
                        NewRow("OrderBySequence") = BrowseField.OrderBySequence
                    End If
                Next

                NewRow("ID") = NewIDCounter
                NewIDCounter += 1

                BrowseFieldTable.Rows.Add(NewRow)

            End If

        Next

        ' The display view sorts by Level, then SortSequence, then Field name. Within a Level this
        ' gives ordinary fields alphabetically, then UDFs in definition order.
        BrowseFieldView = New DataView(BrowseFieldTable)
        BrowseFieldView.Sort = "Level, SortSequence, Field"

        Me.dgvFields.DataSource = BrowseFieldView

        ' Header clicks on Level and Field cannot re-sort the grid away from the view's Sort.
        Me.dgvFields.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Me.dgvFields.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Index 8 is the ID column defined above. All four picker grids identify rows by that
        ' unique ID, not by FieldID, which UDF rows share.
        Me.dgvAvailable.IDColumn = 8
        Me.dgvSelected.IDColumn = 8

        Me.dgvOrderByAvailable.IDColumn = 8
        Me.dgvOrderBySelected.IDColumn = 8

        ' Both calls come after dgvFields is bound and the ID columns are set, so this order has
        ' to stay.
        Me.SetDisplayFields()
        Me.SetOrderByFields()

        ' Drops the last reference held in the scratch variable, which may be an entry from
        ' OrderByFields.
        BrowseField = Nothing

    End Sub

#End Region


End Class
