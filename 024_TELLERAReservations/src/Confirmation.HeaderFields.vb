' Builds the header lines of a confirmation report as label and value pairs, handing back one pair
' per call. Each call to GetNextHeaderField walks a fixed order of header fields and picks the
' first one that is listed in aintHeaderFields, has not yet been returned, and has a non-empty
' value in the row. lstReturnedHeaderFields carries that progress from call to call. A caller
' starts a record with blnReset True and keeps calling until an empty name comes back. Each value
' is HTML-encoded before it is returned.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports System.Web

Partial Public Class Confirmation
    Inherits ReportSetup

    ''' <summary>
    ''' Instance state shared by every call on this object, so walking two rows at once on the same
    ''' instance would mix their progress.
    ''' </summary>
    Private lstReturnedHeaderFields As List(Of DepartmentHeaderField)

    ''' <summary>
    ''' Returns its result through the ByRef strings. Example: with only EventName and Phone listed
    ''' and both filled, a reset call gives "Event Name: ", the next gives the phone label, and the
    ''' third gives two empty strings.
    ''' </summary>
    Private Sub GetNextHeaderField(ByRef strHeaderFieldName As String, ByRef strHeaderFieldValue As String, drv As DataRowView, ByVal blnReset As Boolean)

        ' lstReturnedHeaderFields records which fields have already been returned. It is created on first use and
        ' kept across calls, so each field appears at most once per record.
        If (lstReturnedHeaderFields Is Nothing) Then
            lstReturnedHeaderFields = New List(Of DepartmentHeaderField)
        End If

        ' Clearing comes after the lazy creation, so a reset on the very first call works. Without
        ' a reset at each new row, fields already shown for an earlier row would be skipped.
        If blnReset Then lstReturnedHeaderFields.Clear()


        'Event Name
        If aintHeaderFields.Contains(DepartmentHeaderField.EventName) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.EventName) AndAlso nz(drv("EventName"), String.Empty) <> String.Empty Then
            strHeaderFieldName = "Event Name: "
            strHeaderFieldValue = drv("EventName")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.EventName)
            'Status
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.[Status]) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.[Status]) AndAlso nz(drv("StatusDescription"), String.Empty) <> String.Empty Then
            strHeaderFieldName = "Status: "
            strHeaderFieldValue = drv("StatusDescription")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.[Status])

            'Phone Number
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.Phone) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.Phone) AndAlso nz(drv("Phone"), String.Empty) <> String.Empty Then
            ' The label text comes from the row itself, so it can differ per record, and only a
            ' trailing space is added. The Fax, AltPhone and AltFax branches follow the same
            ' pattern.
            strHeaderFieldName = drv("PhoneLabel") & " "
            strHeaderFieldValue = drv("Phone")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.Phone)

            'Fax Number
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.Fax) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.Fax) AndAlso nz(drv("Fax"), String.Empty) <> String.Empty Then
            strHeaderFieldName = drv("FaxLabel") & " "
            strHeaderFieldValue = drv("Fax")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.Fax)

            'Email Address
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.EmailAddress) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.EmailAddress) AndAlso nz(drv("EmailAddress"), String.Empty) <> String.Empty Then
            strHeaderFieldName = "Email Address: "
            strHeaderFieldValue = drv("EmailAddress")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.EmailAddress)

            'EventType
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.EventType) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.EventType) AndAlso nz(drv("EventTypeDescription"), String.Empty) <> String.Empty Then
            strHeaderFieldName = "Event Type: "
            strHeaderFieldValue = drv("EventTypeDescription")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.EventType)

            'BillingReference
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.BillingReference) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.BillingReference) AndAlso nz(drv("BillingReference"), String.Empty) <> String.Empty Then
            ' The label comes from Variables.TELLERASettings with ": " appended. The PONumber,
            ' SalesCategory, EventCoordinator, Salesperson and AltContact branches follow the same
            ' pattern.
            strHeaderFieldName = Variables.TELLERASettings.BillingReferenceTitleSingular & ": "
            strHeaderFieldValue = drv("BillingReference")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.BillingReference)

            'PONumber
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.PONumber) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.PONumber) AndAlso nz(drv("PONumber"), String.Empty) <> String.Empty Then
            strHeaderFieldName = Variables.TELLERASettings.PONumberTitle & ": "
            strHeaderFieldValue = drv("PONumber")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.PONumber)

            'SalesCategory
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.SalesCategory) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.SalesCategory) AndAlso nz(drv("SalesCategoryDescription"), String.Empty) <> String.Empty Then
            strHeaderFieldName = Variables.TELLERASettings.SalesCategoryTitleSingular & ": "
            strHeaderFieldValue = drv("SalesCategoryDescription")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.SalesCategory)

            'EventCoordinator
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.EventCoordinator) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.EventCoordinator) AndAlso nz(drv("EventCoordinator"), String.Empty) <> String.Empty Then
            strHeaderFieldName = Variables.TELLERASettings.EventCoordinatorTitle & ": "
            strHeaderFieldValue = drv("EventCoordinator")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.EventCoordinator)

            'Salesperson
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.Salesperson) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.Salesperson) AndAlso nz(drv("Salesperson"), String.Empty) <> String.Empty Then
            strHeaderFieldName = Variables.TELLERASettings.SalespersonTitle & ": "
            strHeaderFieldValue = drv("Salesperson")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.Salesperson)

            'AltContact
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.AltContact) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.AltContact) AndAlso nz(drv("AltContact"), String.Empty) <> String.Empty Then
            strHeaderFieldName = Variables.TELLERASettings.SecondContactTitle & ": "
            strHeaderFieldValue = drv("AltContact")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.AltContact)

            'Alternate Phone Number
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.AltPhone) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.AltPhone) AndAlso nz(drv("AltPhone"), String.Empty) <> String.Empty Then
            strHeaderFieldName = drv("AltPhoneLabel") & " "
            strHeaderFieldValue = drv("AltPhone")

            lstReturnedHeaderFields.Add(DepartmentHeaderField.AltPhone)

            'Alternate Fax Number
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.AltFax) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.AltFax) AndAlso nz(drv("AltFax"), String.Empty) <> String.Empty Then
            strHeaderFieldName = drv("AltFaxLabel") & " "
            strHeaderFieldValue = drv("AltFax")

            lstReturnedHeaderFields.Add(DepartmentHeaderField.AltFax)

            'Alternate Email Address
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.AltEmailAddress) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.AltEmailAddress) AndAlso nz(drv("AltEmailAddress"), String.Empty) <> String.Empty Then
            ' Uses the same label as the primary email. If both are shown, the only thing that
            ' tells them apart is their position in the output.
            strHeaderFieldName = "Email Address: "
            strHeaderFieldValue = drv("AltEmailAddress")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.AltEmailAddress)

            'Estimated Attendance
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.Attendance) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.Attendance) AndAlso nz(drv("EstimatedCount"), String.Empty).ToString <> String.Empty Then
            strHeaderFieldName = "Estimated Attendance: "
            ' Assigning the row value to a String relies on implicit conversion.
            strHeaderFieldValue = drv("EstimatedCount")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.Attendance)

            'Actual Attendance
        ElseIf aintHeaderFields.Contains(DepartmentHeaderField.ActualAttendance) AndAlso Not lstReturnedHeaderFields.Contains(DepartmentHeaderField.ActualAttendance) AndAlso nz(drv("ActualCount"), String.Empty).ToString <> String.Empty Then
            strHeaderFieldName = "Actual Attendance: "
            strHeaderFieldValue = drv("ActualCount")
            lstReturnedHeaderFields.Add(DepartmentHeaderField.ActualAttendance)
        Else
            ' Two empty strings mark the end. This also happens on the first call when
            ' aintHeaderFields holds none of these fields.
            strHeaderFieldName = String.Empty
            strHeaderFieldValue = String.Empty
        End If

        ' Runs on every path, including the empty end result. Only the value is encoded, and
        ' strHeaderFieldName is returned exactly as it was built.
        strHeaderFieldValue = RemoveHTMLTags(strHeaderFieldValue)
    End Sub

    ''' <summary>
    ''' Shadows hides any inherited member of this name, so only calls made through Confirmation
    ''' reach this version. Despite its name, it encodes markup instead of removing it. For example,
    ''' "&lt;b&gt;" becomes "&amp;lt;b&amp;gt;".
    ''' </summary>
    Private Shadows Function RemoveHTMLTags(ByVal strValue As String) As String
        Return HttpUtility.HtmlEncode(strValue)
    End Function
End Class
