' Supplies the DataViews that screens bind to for pick lists and record histories. Most functions
' build a fresh in-memory table of Description and ID rows, mostly through the shared AddLocalRow
' helper. Rows are chosen by flags, the signed-in user's rights, license keys or configured
' titles, and the view usually comes back sorted and closed to new and deleted rows. The other
' functions run stored procedures through a DataAccessComponent, passing SqlParameters and
' sometimes a filter expression, then reformat the returned values for the current user. History
' retrievals pass their views through SetHistoryDateTimeFields and SetHistoryFields, which rewrite
' placeholders, field titles, dates, money and percentages in place, so any filter on a raw field
' name has to be set before SetHistoryFields runs. Many shorter overloads only supply default
' flags and forward to the fullest overload.
Imports TELLERA.Common.Globals

''' <summary>
''' Each pick-list builder creates a fresh table named "Data" with Description (String) and ID
''' (Int32) and returns a view that blocks adding and deleting rows. Most builders sort by
''' Description, so the order of the AddLocalRow calls does not decide display order. The ID is the
''' value stored and compared, not a position, so existing IDs must not be renumbered.
''' </summary>
Partial Public Class LocalList
#Region "General Methods"
#Region "Non Customized"
	''' <summary>
	''' Two of the three descriptions are configured titles, so their display order follows the text
	''' held in the settings, not the Registrar, Standard, Template order of the calls. With
	''' blnIncludeTemplate False the list holds exactly two rows. If both titles are configured to
	''' the same text, the two rows look alike and differ only by ID.
	''' </summary>
	Public Shared Function AcademicTypes(ByVal blnIncludeTemplate As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		' Columns are created in the order AddLocalRow writes them. With the order reversed, a
		' description such as "Registrar" would be written into the Int32 column and fail
		' conversion when the row is filled.
		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' The title settings are read on every call, so renaming a title changes the text the next
		' time the list is built while the stored ID stays the same.
		AddLocalRow(dtbTable, TELLERASettings.DomainTitleSingular, Constants.AcademicType.Registrar)

		AddLocalRow(dtbTable, TELLERASettings.AcademicUnitTitleSingular, Constants.AcademicType.Standard)

		If blnIncludeTemplate Then
			AddLocalRow(dtbTable, "Template", Constants.AcademicType.Template)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		' AllowEdit keeps its DataView default of True, so a bound control can still change values
		' in an existing row; only adding and removing rows are blocked. Every builder makes its
		' own table, so two calls never share rows and edits to one view do not reach another.
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The Description sort shows Positional, Monday First ahead of Positional, Sunday First, then
	''' Specific Text, even though Sunday First is added first. A caller that needs a particular
	''' choice should look it up by ID, not by row index.
	''' </summary>
	Public Shared Function AIUDayRepresentions() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Positional, Sunday First", Constants.AIUDayRepresention.PositionalSundayFirst)

		AddLocalRow(dtbTable, "Positional, Monday First", Constants.AIUDayRepresention.PositionalMondayFirst)

		AddLocalRow(dtbTable, "Specific Text", Constants.AIUDayRepresention.SpecificText)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The list holds the four standard refresh intervals and, when needed, the signed-in user's
	''' own value, read from Globals.Variables.TELLERAUser when the call is made. The result
	''' therefore depends on who is signed in. A view built before the setting changes does not pick
	''' up the new value.
	''' </summary>
	Public Shared Function BookRefreshTimes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Never", Constants.BookRefreshTime.Never)

		AddLocalRow(dtbTable, "Every 2 Minutes", Constants.BookRefreshTime.TwoMinutes)

		AddLocalRow(dtbTable, "Every 5 Minutes", Constants.BookRefreshTime.FiveMinutes)

		AddLocalRow(dtbTable, "Every 10 Minutes", Constants.BookRefreshTime.TenMinutes)

		' A user setting outside the four standard values gets its own row, so a bound list can
		' still show the current choice. A setting of 15, for example, adds "Every 15 Minute(s)"
		' with ID 15.
		Select Case Globals.Variables.TELLERAUser.BookRefreshTime
			' The empty Case branch is deliberate: a setting equal to one of the four standard
			' values matches here and adds nothing, so no value is listed twice.
			Case Constants.BookRefreshTime.Never, Constants.BookRefreshTime.TwoMinutes, Constants.BookRefreshTime.FiveMinutes, Constants.BookRefreshTime.TenMinutes
			Case Else
				' The same CInt value serves as the minutes text and the row ID, so the extra
				' row's ID equals the stored setting and a control bound to that setting finds its
				' row.
				AddLocalRow(dtbTable, "Every " & CStr(CInt(Globals.Variables.TELLERAUser.BookRefreshTime)) & " Minute(s)", CInt(Globals.Variables.TELLERAUser.BookRefreshTime))
		End Select

		dvwData.Table = dtbTable
		' Sorted by ID so an extra entry falls into numeric order among the standard ones.
		dvwData.Sort = "ID"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The IDs are literal multiples of ten, not named constants, and each rounding choice is known
	''' only by its number. A new choice needs a number not used here, and existing numbers must
	''' stay as they are. Sorting by Description compares text, not minutes, so the five- and
	''' six-minute rows come after the thirty-minute rows instead of near the top.
	''' </summary>
	Public Shared Function BillingRoundingMethods() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "1 Minute", 10)

		AddLocalRow(dtbTable, "5 Minutes, Nearest", 20)

		AddLocalRow(dtbTable, "5 Minutes, Up", 30)

		AddLocalRow(dtbTable, "6 Minutes, Nearest", 40)

		AddLocalRow(dtbTable, "6 Minutes, Up", 50)

		AddLocalRow(dtbTable, "10 Minutes, Nearest", 60)

		AddLocalRow(dtbTable, "10 Minutes, Up", 70)

		AddLocalRow(dtbTable, "15 Minutes, Nearest", 80)

		AddLocalRow(dtbTable, "15 Minutes, Up", 90)

		AddLocalRow(dtbTable, "30 Minutes, Nearest", 100)

		AddLocalRow(dtbTable, "30 Minutes, Up", 110)

		AddLocalRow(dtbTable, "60 Minutes, Nearest", 120)

		AddLocalRow(dtbTable, "60 Minutes, Up", 130)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Each chart shape is added as a 2D and a 3D pair. The two rows of a pair share their leading
	''' word, so the Description sort keeps them next to each other, with the 2D form first.
	''' </summary>
	Public Shared Function ChartTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "(none)", Constants.ChartType.None)

		AddLocalRow(dtbTable, "Area 2D", Constants.ChartType.Area2D)

		AddLocalRow(dtbTable, "Area 3D", Constants.ChartType.Area3D)

		AddLocalRow(dtbTable, "Bar 2D", Constants.ChartType.Bar2D)

		AddLocalRow(dtbTable, "Bar 3D", Constants.ChartType.Bar3D)

		AddLocalRow(dtbTable, "Donut 2D", Constants.ChartType.Donut2D)

		AddLocalRow(dtbTable, "Donut 3D", Constants.ChartType.Donut3D)

		AddLocalRow(dtbTable, "Line 2D", Constants.ChartType.Line2D)

		AddLocalRow(dtbTable, "Line 3D", Constants.ChartType.Line3D)

		AddLocalRow(dtbTable, "Pie 2D", Constants.ChartType.Pie2D)

		AddLocalRow(dtbTable, "Pie 3D", Constants.ChartType.Pie3D)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Rows are added Right, Left, Top, Bottom, but the Description sort shows Bottom, Left, Right,
	''' Top. Any code that picks an alignment by position in the view instead of by ID would get the
	''' wrong one.
	''' </summary>
	Public Shared Function ChartLegendAlignments() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Right", Constants.ChartLegendAlignment.Right)

		AddLocalRow(dtbTable, "Left", Constants.ChartLegendAlignment.Left)

		AddLocalRow(dtbTable, "Top", Constants.ChartLegendAlignment.Top)

		AddLocalRow(dtbTable, "Bottom", Constants.ChartLegendAlignment.Bottom)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function ChartMarkerStyles() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "(none)", Constants.ChartMarkerStyle.None)

		AddLocalRow(dtbTable, "Circle", Constants.ChartMarkerStyle.Circle)

		AddLocalRow(dtbTable, "Diamond", Constants.ChartMarkerStyle.Diamond)

		AddLocalRow(dtbTable, "Point", Constants.ChartMarkerStyle.Point)

		AddLocalRow(dtbTable, "Square", Constants.ChartMarkerStyle.Square)

		AddLocalRow(dtbTable, "Triangle", Constants.ChartMarkerStyle.Triangle)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The Description sort shows Large, Medium, Small, the reverse of the order in which the rows
	''' are added.
	''' </summary>
	Public Shared Function ChartMarkerSizes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Small", Constants.ChartMarkerSize.Small)

		AddLocalRow(dtbTable, "Medium", Constants.ChartMarkerSize.Medium)

		AddLocalRow(dtbTable, "Large", Constants.ChartMarkerSize.Large)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Builds a weekday list whose names come from real dates formatted in the current culture, so
	''' the text follows the user's language while the IDs stay fixed. With blnDaysOnly True only
	''' the seven days are listed; with False three group choices come first. The steps below find a
	''' Sunday to count from, so that adding 1 to 7 days lands on Monday through Sunday.
	''' </summary>
	Public Shared Function DaysOfWeek(ByVal blnDaysOnly As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView
		Dim dtrRow As DataRow
		Dim dteCurrent As Date
		Dim intDays As Integer
		Dim dteFirst As Date

		' Takes the first of the current month (offset today) only to have a real date whose
		' weekday can be worked out.
		dteCurrent = DateSerial(Year(Functions.GetTodayOffSet), Month(Functions.GetTodayOffSet), 1)

		' Weekday numbers depend on the system's first day of the week. 1 January 1900 was a
		' Monday, so this test is true when the system week starts on Monday. Adding 1 then turns
		' Monday-first numbers into Sunday-first numbers, with Monday 2 through Sunday 8.
		intDays = Weekday(dteCurrent, FirstDayOfWeek.System)
		If Weekday(#1/1/1900#, FirstDayOfWeek.System) = FirstDayOfWeek.Sunday Then
			intDays = intDays + 1
		End If

		' In Sunday-first numbering Sunday comes out as 1. Mapping it to 8 matches the
		' Monday-first branch, so both numberings step back to the same Sunday.
		If intDays = 1 Then
			' After this mapping, dteFirst always falls 1 to 7 days before the first of the month.
			' A month that begins on a Sunday steps back a full week, and a month that begins on a
			' Monday steps back one day.
			intDays = 8
		End If

		' dteFirst is always a Sunday. For example, a month starting on Wednesday gives 4, so the
		' code steps back 3 days. The rows below add 1 (Monday) through 7 (Sunday) to it.
		dteFirst = DateAdd(DateInterval.Day, ((intDays - 1) * -1), dteCurrent)

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If Not blnDaysOnly Then
			' The group rows are written straight to columns 0 and 1 with NewRow, not through
			' AddLocalRow. The effect is the same: Description first, then ID.
			dtrRow = dtbTable.NewRow()
			dtrRow(0) = "(all weekdays)"
			dtrRow(1) = Constants.RoomUtilizationDayOfWeek.All
			dtbTable.Rows.Add(dtrRow)

			dtrRow = dtbTable.NewRow()
			dtrRow(0) = "(weekends only)"
			dtrRow(1) = Constants.RoomUtilizationDayOfWeek.WeekendsOnly
			dtbTable.Rows.Add(dtrRow)

			dtrRow = dtbTable.NewRow()
			dtrRow(0) = "(everyday)"
			dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Everyday
			dtbTable.Rows.Add(dtrRow)
		End If

		' Day names come from the current culture through "dddd", while the IDs are fixed
		' constants. The IDs therefore keep their meaning in any language.
		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 1, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Monday
		dtbTable.Rows.Add(dtrRow)

		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 2, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Tuesday
		dtbTable.Rows.Add(dtrRow)

		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 3, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Wednesday
		dtbTable.Rows.Add(dtrRow)

		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 4, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Thursday
		dtbTable.Rows.Add(dtrRow)

		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 5, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Friday
		dtbTable.Rows.Add(dtrRow)

		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 6, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Saturday
		dtbTable.Rows.Add(dtrRow)

		dtrRow = dtbTable.NewRow()
		dtrRow(0) = Format(DateAdd(DateInterval.Day, 7, dteFirst), "dddd")
		dtrRow(1) = Constants.RoomUtilizationDayOfWeek.Sunday
		dtbTable.Rows.Add(dtrRow)

		' No Sort is set, so rows stay in insertion order: the group options first, then Monday
		' through Sunday.
		dvwData.Table = dtbTable
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The two flags add the optional "(none)" and Estimated Count rows independently. With both
	''' False only "1" and Setup Count remain, so the list holds two to four rows.
	''' </summary>
	Public Shared Function DefaultQuantityTypes(ByVal blnNone As Boolean, ByVal blnEstimatedCount As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If blnNone Then
			AddLocalRow(dtbTable, "(none)", Constants.DefaultQuantityType.None)
		End If

		' The description "1" is a literal quantity choice with ID 1.
		AddLocalRow(dtbTable, "1", Constants.DefaultQuantityType.One)

		AddLocalRow(dtbTable, "Setup Count", Constants.DefaultQuantityType.SetupCount)

		If blnEstimatedCount Then
			AddLocalRow(dtbTable, "Estimated Count", Constants.DefaultQuantityType.EstimatedCount)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The two warning choices differ only in how a blank entry is judged. WarningForInvalid counts
	''' a blank as invalid and WarningForInvalidBlanksOK accepts it, and the text in parentheses is
	''' the only place a user can tell them apart.
	''' </summary>
	Public Shared Function Validations() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "No Validation", Constants.Validation.NoValidation)

		AddLocalRow(dtbTable, "Valid Only", Constants.Validation.ValidOnly)

		AddLocalRow(dtbTable, "Warning For Invalid (Blanks Are Invalid)", Constants.Validation.WarningForInvalid)

		AddLocalRow(dtbTable, "Warning For Invalid (Blanks Are Valid)", Constants.Validation.WarningForInvalidBlanksOK)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function BuildingHoursValidations() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "On Reserved Time", Constants.BuildingHoursValidation.OnReservedTime)

		AddLocalRow(dtbTable, "On Event Time", Constants.BuildingHoursValidation.OnEventTime)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The descriptions use the fixed word Building instead of
	''' TELLERASettings.BuildingTitleSingular, so unlike ParentTypes and DataTranslationParentTypes
	''' they do not change when the building title is renamed.
	''' </summary>
	Public Shared Function BuildingDisplays() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Building Code", Constants.BuildingDisplay.BuildingCode)

		AddLocalRow(dtbTable, "Building Description", Constants.BuildingDisplay.BuildingDescription)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Each optional row is tied to its own security process and checked for the signed-in user
	''' through TELLERAUser.SecurityAccess, so the same call can return different lists to different
	''' users. The Group and Group Type rows both start from the configured group title, and the
	''' second adds " Type".
	''' </summary>
	Public Shared Function CalculationParentTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' Rows depend on the current user's security access. Resource is always present, so the
		' list is never empty.
		If TELLERAUser.SecurityAccess(Constants.SecurityProcess.GeneralCategories) Then
			AddLocalRow(dtbTable, "Category", Constants.CalculationParentType.Category)
		End If

		If TELLERAUser.SecurityAccess(Constants.SecurityProcess.GroupUseRates) Then
			AddLocalRow(dtbTable, TELLERASettings.GroupTitleSingular, Constants.CalculationParentType.Group)
		End If

		If TELLERAUser.SecurityAccess(Constants.SecurityProcess.[DefineEditGroupTypes]) Then
			AddLocalRow(dtbTable, TELLERASettings.GroupTitleSingular & " Type", Constants.CalculationParentType.GroupType)
		End If

		AddLocalRow(dtbTable, "Resource", Constants.CalculationParentType.Resource)

		If TELLERAUser.SecurityAccess(Constants.SecurityProcess.RoomTypes) Then
			AddLocalRow(dtbTable, TELLERASettings.RoomTitleSingular, Constants.CalculationParentType.Room)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The Description sort lists Custom first, then the three Last periods, then the This periods.
	''' This Quarter To Date therefore lands right after This Quarter, and This Year To Date right
	''' after This Year.
	''' </summary>
	Public Shared Function Dates() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Custom", Constants.DatesType.Custom)

		AddLocalRow(dtbTable, "This Month", Constants.DatesType.ThisMonth)

		AddLocalRow(dtbTable, "This Quarter", Constants.DatesType.ThisQuarter)

		AddLocalRow(dtbTable, "This Year", Constants.DatesType.ThisYear)

		AddLocalRow(dtbTable, "This Quarter To Date", Constants.DatesType.ThisQuarterToDate)

		AddLocalRow(dtbTable, "This Year To Date", Constants.DatesType.ThisYearToDate)

		AddLocalRow(dtbTable, "Last Month", Constants.DatesType.LastMonth)

		AddLocalRow(dtbTable, "Last Quarter", Constants.DatesType.LastQuarter)

		AddLocalRow(dtbTable, "Last Year", Constants.DatesType.LastYear)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' "(none)" is an ordinary row here with no flag around it, so this list always has three rows,
	''' unlike builders such as DefaultQuantityTypes where "(none)" is optional.
	''' </summary>
	Public Shared Function DefaultSOTimesAndCount() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "(none)", Constants.DefaultSOTimeAndCount.None)

		AddLocalRow(dtbTable, "Event Time", Constants.DefaultSOTimeAndCount.EventTime)

		AddLocalRow(dtbTable, "Reserved Time", Constants.DefaultSOTimeAndCount.ReservedTime)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The visible text and the constant names differ: Display As Header carries DisplayOnTop and
	''' Display As Footer carries DisplayOnBottom. Trace a choice by its constant, not its label.
	''' </summary>
	Public Shared Function WebLinkDisplayTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Do Not Display", Constants.WebLinkDisplayType.DoNotDisplay)

		AddLocalRow(dtbTable, "Display As Header", Constants.WebLinkDisplayType.DisplayOnTop)

		AddLocalRow(dtbTable, "Display As Footer", Constants.WebLinkDisplayType.DisplayOnBottom)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function EmailFormats() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "HTML", Constants.EmailFormat.HTML)

		AddLocalRow(dtbTable, "Plain Text", Constants.EmailFormat.PlainText)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function EmailSources() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' "(all)" uses -1, because 0 is not among the source IDs.
		AddLocalRow(dtbTable, "(all)", Constants.EmailSource.All)

		AddLocalRow(dtbTable, "Generic", Constants.EmailSource.Generic)

		AddLocalRow(dtbTable, "Report", Constants.EmailSource.Report)

		AddLocalRow(dtbTable, "Confirmation", Constants.EmailSource.Confirmation)

		' No Show is offered only with the CheckIn license.
		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CheckIn) Then
			AddLocalRow(dtbTable, "No Show", Constants.EmailSource.NoShow)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Each description names the file extension that goes with its ExportType value. This pairing
	''' is the only link between the visible text and the format, so changing one without the other
	''' would show the wrong extension.
	''' </summary>
	Public Shared Function ExportTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Adobe (.pdf)", Constants.ExportType.PDF)

		AddLocalRow(dtbTable, "Microsoft Word (.rtf)", Constants.ExportType.RTF)

		AddLocalRow(dtbTable, "Microsoft Excel (.xls)", Constants.ExportType.XLS)

		AddLocalRow(dtbTable, "HTML (.html)", Constants.ExportType.HTML)

		AddLocalRow(dtbTable, "Text File (.txt)", Constants.ExportType.TEXT)

		AddLocalRow(dtbTable, "Picture (.tiff)", Constants.ExportType.TIFF)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Each description comes from Globals.Functions.GetGroupStatus for the same constant used as
	''' the ID. A status therefore carries the same wording here as anywhere else that function is
	''' used, and the text and the value cannot drift apart in this list. NotificationSources,
	''' PaperSizes, PricingMethods, ResourceBlocks, ViewTypes and the campus builders follow the
	''' same pattern with their own lookup functions.
	''' </summary>
	Public Shared Function GroupStatuses() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetGroupStatus(Constants.GroupStatus.Contact), Constants.GroupStatus.Contact)

		AddLocalRow(dtbTable, Globals.Functions.GetGroupStatus(Constants.GroupStatus.RequestIn), Constants.GroupStatus.RequestIn)

		AddLocalRow(dtbTable, Globals.Functions.GetGroupStatus(Constants.GroupStatus.RequestOut), Constants.GroupStatus.RequestOut)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function NotificationSources() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetNotificationSource(Constants.NotificationSource.Reservation), Constants.NotificationSource.Reservation)

		AddLocalRow(dtbTable, Globals.Functions.GetNotificationSource(Constants.NotificationSource.Book), Constants.NotificationSource.Book)

		AddLocalRow(dtbTable, Globals.Functions.GetNotificationSource(Constants.NotificationSource.Group), Constants.NotificationSource.Group)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function PaperSizes() As DataView
		Return PaperSizes(False)
	End Function

	''' <summary>
	''' The parameterless overload leaves out Legal.
	''' </summary>
	Public Shared Function PaperSizes(ByVal blnShowLegal As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetPaperSizes(Constants.PaperSize.Portrait), Constants.PaperSize.Portrait)

		AddLocalRow(dtbTable, Globals.Functions.GetPaperSizes(Constants.PaperSize.Landscape), Constants.PaperSize.Landscape)

		If blnShowLegal Then
			AddLocalRow(dtbTable, Globals.Functions.GetPaperSizes(Constants.PaperSize.Legal), Constants.PaperSize.Legal)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean) As DataView
		' The shorter ParentTypes overloads pass False for every flag they do not take.
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, (False), (False), (False), (False), (False), (False), (False), (False), (False), (False))
	End Function

	''' <summary>
	''' blnShowAll goes into the eighth position of the thirteen-flag overload. The four Falses in
	''' front of it switch off service order, service order detail, room and none.
	''' </summary>
	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowAll As Boolean) As DataView
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, (False), (False), (False), (False), blnShowAll, (False), (False), (False), (False), (False))
	End Function

	''' <summary>
	''' This is the four-flag form plus service orders. Position four receives blnShowServiceOrder
	''' and position eight receives blnShowAll.
	''' </summary>
	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowServiceOrder As Boolean, ByVal blnShowAll As Boolean) As DataView
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, blnShowServiceOrder, (False), (False), (False), blnShowAll, (False), (False), (False), (False), (False))
	End Function

	''' <summary>
	''' This eight-flag form calls the twelve-flag overload, which then supplies False for Course.
	''' Web request, web user, group/reservation, building and course rows are therefore all left
	''' out.
	''' </summary>
	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowServiceOrder As Boolean, ByVal blnShowServiceOrderDetail As Boolean, ByVal blnShowRoom As Boolean, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, blnShowServiceOrder, blnShowServiceOrderDetail, blnShowRoom, blnShowNone, blnShowAll, (False), (False), (False), (False))
	End Function

	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowServiceOrder As Boolean, ByVal blnShowServiceOrderDetail As Boolean, ByVal blnShowRoom As Boolean, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowWebRequest As Boolean) As DataView
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, blnShowServiceOrder, blnShowServiceOrderDetail, blnShowRoom, blnShowNone, blnShowAll, blnShowWebRequest, (False), (False), (False))
	End Function

	''' <summary>
	''' The three trailing Falses switch off group/reservation, building and course rows.
	''' </summary>
	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowServiceOrder As Boolean, ByVal blnShowServiceOrderDetail As Boolean, ByVal blnShowRoom As Boolean, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowWebRequest As Boolean, ByVal blnShowWebUser As Boolean) As DataView
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, blnShowServiceOrder, blnShowServiceOrderDetail, blnShowRoom, blnShowNone, blnShowAll, blnShowWebRequest, blnShowWebUser, (False), (False), (False))
	End Function

	''' <summary>
	''' This is the only overload that fixes blnShowCourse without taking it as an argument. It
	''' passes False, so the Course row can be requested only through the thirteen-flag call.
	''' </summary>
	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowServiceOrder As Boolean, ByVal blnShowServiceOrderDetail As Boolean, ByVal blnShowRoom As Boolean, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowWebRequest As Boolean, ByVal blnShowWebUser As Boolean, ByVal blnShowGroupReservation As Boolean, ByVal blnShowBuilding As Boolean) As DataView
		Return ParentTypes(blnShowReservation, blnShowBooking, blnShowGroup, blnShowServiceOrder, blnShowServiceOrderDetail, blnShowRoom, blnShowNone, blnShowAll, blnShowWebRequest, blnShowWebUser, blnShowGroupReservation, blnShowBuilding, False)
	End Function

	''' <summary>
	''' Each flag adds exactly one row, independent of the others, so any mix of flags is accepted
	''' and all False returns an empty view. The Group, Room and Building rows take their text from
	''' configured titles, so their place in the alphabetical view moves with the settings. The IDs
	''' are ParentTypeBase values, the same constants TicklerAttachmentTypes uses.
	''' </summary>
	Public Shared Function ParentTypes(ByVal blnShowReservation As Boolean, ByVal blnShowBooking As Boolean, ByVal blnShowGroup As Boolean, ByVal blnShowServiceOrder As Boolean, ByVal blnShowServiceOrderDetail As Boolean, ByVal blnShowRoom As Boolean, ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnShowWebRequest As Boolean, ByVal blnShowWebUser As Boolean, ByVal blnShowGroupReservation As Boolean, ByVal blnShowBuilding As Boolean, ByVal blnShowCourse As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If blnShowReservation Then
			AddLocalRow(dtbTable, "Reservation", Constants.ParentTypeBase.Reservation)
		End If

		If blnShowBooking Then
			AddLocalRow(dtbTable, "Booking", Constants.ParentTypeBase.Book)
		End If

		If blnShowGroup Then
			AddLocalRow(dtbTable, TELLERASettings.GroupTitleSingular, Constants.ParentTypeBase.Group)
		End If

		If blnShowServiceOrder Then
			AddLocalRow(dtbTable, "Service Order", Constants.ParentTypeBase.ServiceOrder)
		End If

		If blnShowServiceOrderDetail Then
			AddLocalRow(dtbTable, "Service Order Detail", Constants.ParentTypeBase.ServiceOrderDetail)
		End If

		If blnShowRoom Then
			AddLocalRow(dtbTable, TELLERASettings.RoomTitleSingular, Constants.ParentTypeBase.Room)
		End If

		If blnShowAll Then
			AddLocalRow(dtbTable, "(all)", Constants.ParentTypeBase.All)
		End If

		If blnShowNone Then
			AddLocalRow(dtbTable, "(none)", Constants.ParentTypeBase.None)
		End If

		If blnShowWebRequest Then
			AddLocalRow(dtbTable, "Guest Request", Constants.ParentTypeBase.Web)
		End If

		If blnShowWebUser Then
			AddLocalRow(dtbTable, "Everyday User", Constants.ParentTypeBase.WebUser)
		End If

		If blnShowGroupReservation Then
			' The group title and the word Reservation are joined with a slash, so a group title
			' of "Team" gives the row "Team/Reservation".
			AddLocalRow(dtbTable, TELLERASettings.GroupTitleSingular & "/" & "Reservation", Constants.ParentTypeBase.GroupReservation)
		End If

		If blnShowBuilding Then
			AddLocalRow(dtbTable, TELLERASettings.BuildingTitleSingular, Constants.ParentTypeBase.Building)
		End If

		If blnShowCourse Then
			AddLocalRow(dtbTable, "Course", Constants.ParentTypeBase.Course)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function PhoneFaxLabels() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView
		Dim intID As Integer
		Dim astrList() As String

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' IDs are positions in the semicolon-separated setting, starting at 0. Reordering the
		' setting therefore changes which label an ID stands for. An empty setting yields one
		' blank row with ID 0, and a trailing semicolon adds a blank row.
		astrList = TELLERASettings.PhoneFaxLabels.Split(";"c)

		' Labels are used exactly as split, with no trimming, so "Work; Home" gives a second label
		' that starts with a space. The Description sort also separates display order from ID
		' order: the setting "Work;Home" gives Work the ID 0 and Home the ID 1, yet Home is listed
		' first.
		For Each strPhoneFaxLabel As String In astrList
			AddLocalRow(dtbTable, strPhoneFaxLabel, intID)
			intID = intID + 1
		Next

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function PricingMethods() As DataView
		Return PricingMethods(False, True)
	End Function

	Public Shared Function PricingMethods(ByVal blnShowNone As Boolean) As DataView
		Return PricingMethods(blnShowNone, True)
	End Function

	''' <summary>
	''' blnShowServiceTime controls both service-time methods, per service time and per hour of
	''' service time. The shorter overloads show service time and leave out "(none)".
	''' </summary>
	Public Shared Function PricingMethods(ByVal blnShowNone As Boolean, ByVal blnShowServiceTime As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' The full list has eight methods plus the optional "(none)". With blnShowServiceTime
		' False, the two service-time methods drop out and six methods remain.
		AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.Flat), Constants.PricingMethod.Flat)

		AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerGroupQuantity), Constants.PricingMethod.PerGroupQuantity)

		AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerSetupCount), Constants.PricingMethod.PerSetupCount)

		If blnShowServiceTime Then
			AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerServiceTime), Constants.PricingMethod.PerServiceTime)
		End If

		AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerPricingItemQuantity), Constants.PricingMethod.PerPricingItemQuantity)

		AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerTimeFrame), Constants.PricingMethod.PerTimeFrame)

		AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerHourTimeFrame), Constants.PricingMethod.PerHourTimeFrame)

		If blnShowServiceTime Then
			AddLocalRow(dtbTable, Globals.Functions.GetPricingMethod(Constants.PricingMethod.PerHourServiceTime), Constants.PricingMethod.PerHourServiceTime)
		End If

		If blnShowNone Then
			AddLocalRow(dtbTable, "(none)", Constants.PricingMethod.None)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Both active choices include the configured group title. With a title of "Team" they read
	''' "Override Team" and "In Addition to Team", and the Description sort puts "In Addition to"
	''' ahead of "Override".
	''' </summary>
	Public Shared Function RatePlanCalculationTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "(none)", Constants.RatePlanCalculationType.None)

		AddLocalRow(dtbTable, "Override " & TELLERASettings.GroupTitleSingular, Constants.RatePlanCalculationType.OverrideGroup)

		AddLocalRow(dtbTable, "In Addition to " & TELLERASettings.GroupTitleSingular, Constants.RatePlanCalculationType.InAdditionToGroup)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The rows follow the ReportType enumeration itself, so a member added there appears here
	''' without any change to this function. Its text comes from GetReportType.
	''' </summary>
	Public Shared Function ReportTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' One row per ReportType value, followed by an "(all)" row with ID 0.
		For Each enmReportType As Constants.ReportType In System.Enum.GetValues(GetType(Constants.ReportType))
			AddLocalRow(dtbTable, Globals.Functions.GetReportType(enmReportType), enmReportType)
		Next

		AddLocalRow(dtbTable, "(all)", 0)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Builds the report-type filter from memorized reports the caller already holds, not from the
	''' whole enumeration, so only types in use appear. The input view must expose a ReportID column
	''' that converts to ReportType. For Each over a DataView visits only the rows its current
	''' RowFilter lets through, so reports filtered out by the caller do not contribute types.
	''' </summary>
	Public Shared Function AutomatedReportTypes(memorizedReports As DataView) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		Dim enmReportType As Constants.ReportType

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))
		' The extra Section column carries the report's section so screens can filter types by
		' section.
		dtbTable.Columns.Add("Section", Type.GetType("System.Int32"))

		Dim drw As DataRow
		' Each report type gets one row, however many memorized reports use it. An empty input
		' view yields only the "(all)" row.
		Dim list = New List(Of Constants.ReportType)()
		For Each item As DataRowView In memorizedReports
			enmReportType = CType(item("ReportID"), Constants.ReportType)
			If list.Contains(enmReportType) Then
				Continue For
			Else
				drw = dtbTable.NewRow()
				drw(0) = Globals.Functions.GetReportType(enmReportType)
				drw(1) = enmReportType
				' Section is filled from GetReportSectionByReportType, so a screen can pair this
				' view with the one from AutomatedReportSections and narrow the types by the
				' section the user picks.
				drw(2) = Globals.Functions.GetReportSectionByReportType(enmReportType)
				dtbTable.Rows.Add(drw)
				list.Add(enmReportType)
			End If
		Next

		' "(all)" uses 0 for both ID and Section.
		drw = dtbTable.NewRow()
		drw(0) = "(all)"
		drw(1) = 0
		drw(2) = 0
		dtbTable.Rows.Add(drw)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Derives the section choices from the same memorized-report view. Each report's numeric type
	''' is tested against the Daily, Sales and Statistics enumerations in that order, and a section
	''' is added the first time a report falls into it. The result holds at most three sections plus
	''' "(all)", and only "(all)" when the view has no rows.
	''' </summary>
	Public Shared Function AutomatedReportSections(memorizedReports As DataView) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		Dim list = New List(Of Constants.ReportSection)()
		For Each item As DataRowView In memorizedReports
			Dim enmReportType As Constants.ReportType = CType(item("ReportID"), Constants.ReportType)

			' Section membership is tested by numeric value against the three section enums.
			If System.Enum.IsDefined(GetType(Constants.ReportSectionDaily), Convert.ToInt32(enmReportType)) Then
				If list.Contains(Constants.ReportSection.Daily) Then
					Continue For
				Else
					list.Add(Constants.ReportSection.Daily)
					AddLocalRow(dtbTable, Globals.Functions.GetReportSection(Constants.ReportSection.Daily), Constants.ReportSection.Daily)
				End If
			End If
			If System.Enum.IsDefined(GetType(Constants.ReportSectionSales), Convert.ToInt32(enmReportType)) Then
				If list.Contains(Constants.ReportSection.Sales) Then
					Continue For
				Else
					list.Add(Constants.ReportSection.Sales)
					AddLocalRow(dtbTable, Globals.Functions.GetReportSection(Constants.ReportSection.Sales), Constants.ReportSection.Sales)
				End If
			End If
			If System.Enum.IsDefined(GetType(Constants.ReportSectionStatistics), Convert.ToInt32(enmReportType)) Then
				If list.Contains(Constants.ReportSection.Statistics) Then
					Continue For
				Else
					list.Add(Constants.ReportSection.Statistics)
					AddLocalRow(dtbTable, Globals.Functions.GetReportSection(Constants.ReportSection.Statistics), Constants.ReportSection.Statistics)
				End If
			End If
		Next

		AddLocalRow(dtbTable, "(all)", Constants.ReportSection.All)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' This offers building-prefixed forms in addition to the plain room code and description that
	''' RoomDisplays offers. The words Room and Building here are fixed text, not the configured
	''' titles.
	''' </summary>
	Public Shared Function ReportRoomDescriptions() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Room Code", Constants.ReportRoomDescription.RoomCode)

		AddLocalRow(dtbTable, "Room Description", Constants.ReportRoomDescription.RoomDescription)

		AddLocalRow(dtbTable, "Building Code Room Code", Constants.ReportRoomDescription.BuildingCodeRoomCode)

		AddLocalRow(dtbTable, "Building Code Room Description", Constants.ReportRoomDescription.BuildingCodeRoomDescription)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' This list is fixed. AutomatedReportSections uses the same ReportSection constants but lists
	''' only sections that memorized reports use, and it takes its text from GetReportSection
	''' instead of these literals.
	''' </summary>
	Public Shared Function ReportSections() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "(all)", Constants.ReportSection.All)

		AddLocalRow(dtbTable, "Daily", Constants.ReportSection.Daily)

		AddLocalRow(dtbTable, "Sales", Constants.ReportSection.Sales)

		AddLocalRow(dtbTable, "Statistics", Constants.ReportSection.Statistics)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function ResourceBlocks() As DataView
		Return ResourceBlocks(True)
	End Function

	''' <summary>
	''' The parameterless overload includes service order time.
	''' </summary>
	Public Shared Function ResourceBlocks(ByVal blnShowServiceOrderTime As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetResourceBlock(Constants.ResourceBlock.ReservedTime), Constants.ResourceBlock.ReservedTime)

		AddLocalRow(dtbTable, Globals.Functions.GetResourceBlock(Constants.ResourceBlock.EventTime), Constants.ResourceBlock.EventTime)

		If blnShowServiceOrderTime Then
			AddLocalRow(dtbTable, Globals.Functions.GetResourceBlock(Constants.ResourceBlock.ServiceOrderTime), Constants.ResourceBlock.ServiceOrderTime)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Forwards with blnShowAll False, so the default list has only the three classifications and
	''' no "(all)" row.
	''' </summary>
	Public Shared Function RoomClassifications() As DataView
		Return RoomClassifications(False)
	End Function

	Public Shared Function RoomClassifications(ByVal blnShowAll As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If blnShowAll Then
			AddLocalRow(dtbTable, "(all)", Constants.RoomClassification.All)
		End If

		AddLocalRow(dtbTable, "Standard", Constants.RoomClassification.Standard)

		AddLocalRow(dtbTable, "Combo", Constants.RoomClassification.Combo)

		AddLocalRow(dtbTable, "Override Description", Constants.RoomClassification.OverrideDescription)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function RoomDisplays() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Room Code", Constants.RoomDisplay.RoomCode)

		AddLocalRow(dtbTable, "Room Description", Constants.RoomDisplay.RoomDescription)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function ServiceOrderEndTimes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Reserved Time", Constants.ServiceOrderEndTime.ReservedTime)

		AddLocalRow(dtbTable, "Event Time", Constants.ServiceOrderEndTime.EventTime)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The two authenticated modes differ only in the word in parentheses, Specific or Windows. The
	''' Description sort lists both before Unauthenticated.
	''' </summary>
	Public Shared Function SMTPModes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Unauthenticated", Constants.SMTPMode.Unauthenticated)

		AddLocalRow(dtbTable, "Authenticated (Specific)", Constants.SMTPMode.AuthenticatedSpecific)

		AddLocalRow(dtbTable, "Authenticated (Windows)", Constants.SMTPMode.AuthenticatedWindows)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function StatusTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' These IDs are fixed negative values and must match what stored statuses use.
		AddLocalRow(dtbTable, "Book Space", Constants.StatusType.BookedSpace)
		AddLocalRow(dtbTable, "Wait", Constants.StatusType.Wait)
		AddLocalRow(dtbTable, "Cancel", Constants.StatusType.Cancel)
		AddLocalRow(dtbTable, "Info Only", Constants.StatusType.InfoOnly)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Email Address sorts ahead of User Name, although it is added second.
	''' </summary>
	Public Shared Function WebSearchMethods() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "User Name", Constants.WebSearchMethod.UserName)
		AddLocalRow(dtbTable, "Email Address", Constants.WebSearchMethod.EmailAddress)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The Date constant here is the one UserDefinedFields tests before it reformats stored values.
	''' Only fields typed Date in this list get date formatting there.
	''' </summary>
	Public Shared Function UDFFieldTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Text", Constants.UDFFieldType.Text)

		AddLocalRow(dtbTable, "Date", Constants.UDFFieldType.Date)

		AddLocalRow(dtbTable, "Numeric", Constants.UDFFieldType.Numeric)

		AddLocalRow(dtbTable, "List", Constants.UDFFieldType.List)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' This shares the ParentTypeBase IDs with ParentTypes, but it labels the None value
	''' "Unattached" instead of "(none)" and always includes every row, "(all)" among them.
	''' </summary>
	Public Shared Function TicklerAttachmentTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Unattached", Constants.ParentTypeBase.None)

		AddLocalRow(dtbTable, "Service Order", Constants.ParentTypeBase.ServiceOrder)

		AddLocalRow(dtbTable, "Booking", Constants.ParentTypeBase.Book)

		AddLocalRow(dtbTable, TELLERASettings.RoomTitleSingular, Constants.ParentTypeBase.Room)

		AddLocalRow(dtbTable, "Reservation", Constants.ParentTypeBase.Reservation)

		AddLocalRow(dtbTable, TELLERASettings.GroupTitleSingular, Constants.ParentTypeBase.Group)

		AddLocalRow(dtbTable, "(all)", Constants.ParentTypeBase.All)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function TimeIntervals() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Five Minutes", 5)

		AddLocalRow(dtbTable, "Ten Minutes", 10)

		AddLocalRow(dtbTable, "Fifteen Minutes", 15)

		AddLocalRow(dtbTable, "Thirty Minutes", 30)

		dvwData.Table = dtbTable
		' Sorted by ID so the list runs from shortest to longest. Sorting alphabetically would put
		' "Fifteen" before "Five".
		dvwData.Sort = "ID"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Rows are written with NewRow directly instead of AddLocalRow. The column order is the same,
	''' so the result matches. The room entry uses the configured room title, so its place in the
	''' sorted view moves with that setting.
	''' </summary>
	Public Shared Function UserSecurityTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView
		Dim drw As DataRow

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		drw = dtbTable.NewRow()
		drw(0) = "Category"
		drw(1) = Constants.UserSecurityType.Category
		dtbTable.Rows.Add(drw)

		drw = dtbTable.NewRow()
		drw(0) = "Process"
		drw(1) = Constants.UserSecurityType.Process
		dtbTable.Rows.Add(drw)

		drw = dtbTable.NewRow()
		drw(0) = TELLERASettings.RoomTitleSingular
		drw(1) = Constants.UserSecurityType.Room
		dtbTable.Rows.Add(drw)

		drw = dtbTable.NewRow()
		drw(0) = "Status"
		drw(1) = Constants.UserSecurityType.Status
		dtbTable.Rows.Add(drw)

		' Academic Process is listed only with the Campus license.
		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
			drw = dtbTable.NewRow()
			drw(0) = "Academic Process"
			drw(1) = Constants.UserSecurityType.AcademicProcess
			dtbTable.Rows.Add(drw)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' This follows AcademicTypes: the Template row appears only when asked for, and otherwise the
	''' list has two rows.
	''' </summary>
	Public Shared Function UserTypes(ByVal blnIncludeTemplate As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Administrator", Constants.UserType.Administrator)

		AddLocalRow(dtbTable, "Standard", Constants.UserType.Standard)

		If blnIncludeTemplate Then
			AddLocalRow(dtbTable, "Template", Constants.UserType.Template)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function ViewTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetViewType(Constants.ViewType.Standard), Constants.ViewType.Standard)

		AddLocalRow(dtbTable, Globals.Functions.GetViewType(Constants.ViewType.Combo), Constants.ViewType.Combo)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The "(all)" row uses the shared Constants.All, not a WebRequestStatus member. YesNoAll,
	''' CampusRecordStates and WebRequestStatuses all give their "(all)" rows this same value.
	''' </summary>
	Public Shared Function WebRequestStatuses(ByVal blnShowAll As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If blnShowAll Then
			AddLocalRow(dtbTable, "(all)", Constants.All)
		End If

		AddLocalRow(dtbTable, "Pending", Constants.WebRequestStatus.Pending)

		AddLocalRow(dtbTable, "Approved", Constants.WebRequestStatus.Approved)

		AddLocalRow(dtbTable, "Declined", Constants.WebRequestStatus.Declined)

		AddLocalRow(dtbTable, "In Progress", Constants.WebRequestStatus.InProgress)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function WebUserStatuses(ByVal blnShowActive As Boolean) As DataView
		' This overload passes only the Active flag. Inactive and Pending are always listed.
		Return WebUserStatuses((False), (False), (False), blnShowActive)
	End Function

	''' <summary>
	''' blnShowAll, blnShowActive and blnShowActivateOnLogin each add one row. Inactive and Pending
	''' are added unconditionally, so the list never has fewer than two rows.
	''' </summary>
	Public Shared Function WebUserStatuses(ByVal blnShowAll As Boolean, ByVal blnShowActivateOnLogin As Boolean, ByVal blnShowLoggedIn As Boolean, ByVal blnShowActive As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If blnShowAll Then
			AddLocalRow(dtbTable, "(all)", Constants.WebUserStatus.All)
		End If

		If blnShowActive Then
			AddLocalRow(dtbTable, "Active", Constants.WebUserStatus.Active)
		End If

		AddLocalRow(dtbTable, "Inactive", Constants.WebUserStatus.Inactive)

		AddLocalRow(dtbTable, "Pending", Constants.WebUserStatus.Pending)

		If blnShowActivateOnLogin Then
			AddLocalRow(dtbTable, "Activate On Login", Constants.WebUserStatus.ActivateOnLogin)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function WebTemplateModes(ByVal blnShowNone As Boolean) As DataView
		' This overload includes Request and leaves out "(all)".
		Return WebTemplateModes(blnShowNone, False, True)
	End Function

	''' <summary>
	''' Request stays on; only the three-argument form can leave it out.
	''' </summary>
	Public Shared Function WebTemplateModes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean) As DataView
		Return WebTemplateModes(blnShowNone, blnShowAll, True)
	End Function

	''' <summary>
	''' The modes come from three flags and the Event license. When the Event license is present and
	''' all three flags are False, no row is added and the view comes back empty.
	''' </summary>
	Public Shared Function WebTemplateModes(ByVal blnShowNone As Boolean, ByVal blnShowAll As Boolean, ByVal blnRequest As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If blnShowNone Then
			AddLocalRow(dtbTable, "(none)", Constants.WebTemplateMode.None)
		End If

		If blnShowAll Then
			AddLocalRow(dtbTable, "(all)", Constants.WebTemplateMode.All)
		End If

		If blnRequest Then
			AddLocalRow(dtbTable, "Request", Constants.WebTemplateMode.Request)
		End If

		' Self Serve and Service Only Request are offered only when the Event license is absent.
		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.[Event]) Then
			AddLocalRow(dtbTable, "Self Serve", Constants.WebTemplateMode.Reserve)
			AddLocalRow(dtbTable, "Service Only Request", Constants.WebTemplateMode.SORequest)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' With both flags False the full list is built, limited only by the Kiosk, Campus and
	''' FloorPlandesigner licenses.
	''' </summary>
	Public Shared Function WebTextParentTypes() As DataView
		Return WebTextParentTypes(False, False)
	End Function

	''' <summary>
	''' With both flags True no row is added. The Kiosk row needs its license and blnVirtualOnly
	''' False.
	''' </summary>
	Public Shared Function WebTextParentTypes(ByVal blnKioskOnly As Boolean, ByVal blnVirtualOnly As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		If Not blnKioskOnly Then
			' The "(all)" row carries WebTextParentType.None, the value WebText reads as no type
			' filter, so choosing "(all)" here lists text of every type.
			AddLocalRow(dtbTable, "(all)", Constants.WebTextParentType.None)

			AddLocalRow(dtbTable, "Web App", Constants.WebTextParentType.Web)
		End If

		' Kiosk is the only row that ignores blnKioskOnly. With blnKioskOnly True, blnVirtualOnly
		' False and the Kiosk license present, the list holds just that one row.
		If Not blnVirtualOnly AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then
			AddLocalRow(dtbTable, "Kiosk", Constants.WebTextParentType.Kiosk)
		End If

		If Not blnKioskOnly Then
			AddLocalRow(dtbTable, "Categories", Constants.WebTextParentType.Category)
		End If

		' Campus and Floor Plans need both flags False as well as their own license.
		If Not blnKioskOnly AndAlso Not blnVirtualOnly Then
			If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
				AddLocalRow(dtbTable, "Campus", Constants.WebTextParentType.Campus)
			End If

			If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.FloorPlandesigner) Then
				AddLocalRow(dtbTable, "Floor Plans", Constants.WebTextParentType.FloorPlan)
			End If
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The IDs are the literals 1 and 0. With the Description sort, "No" is listed ahead of "Yes".
	''' </summary>
	Public Shared Function YesNo() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Yes", 1)

		AddLocalRow(dtbTable, "No", 0)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' This adds "(all)" with Constants.All to the same 1 and 0 choices that YesNo offers.
	''' </summary>
	Public Shared Function YesNoAll() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "(all)", Constants.All)

		AddLocalRow(dtbTable, "Yes", 1)

		AddLocalRow(dtbTable, "No", 0)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function
#End Region

#Region "Customized"
	Public Shared Function CampusFeatureSelectedModes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetCampusFeatureSelectedMode(Constants.CampusFeatureSelectedMode.Unselected), Constants.CampusFeatureSelectedMode.Unselected)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusFeatureSelectedMode(Constants.CampusFeatureSelectedMode.Selected), Constants.CampusFeatureSelectedMode.Selected)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusFeatureSelectedMode(Constants.CampusFeatureSelectedMode.Required), Constants.CampusFeatureSelectedMode.Required)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function CampusStatuses() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.Favorite), Constants.CampusStatus.Favorite)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.Nearby), Constants.CampusStatus.Nearby)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.Cancelled), Constants.CampusStatus.Cancelled)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.Pending), Constants.CampusStatus.Pending)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.InProgress), Constants.CampusStatus.InProgress)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.InProgressNeedMoreInfo), Constants.CampusStatus.InProgressNeedMoreInfo)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.Completed), Constants.CampusStatus.Completed)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.CompletedPPA), Constants.CampusStatus.CompletedPPA)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusStatus(Constants.CampusStatus.Closed), Constants.CampusStatus.Closed)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Published is added only when blnIncludePublished is True. Tentative, Confirmed and Cancelled
	''' are always listed.
	''' </summary>
	Public Shared Function CampusCourseStatuses(ByVal blnIncludePublished As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, Globals.Functions.GetCampusCourseStatus(Constants.CampusCourseStatus.Tentative), Constants.CampusCourseStatus.Tentative)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusCourseStatus(Constants.CampusCourseStatus.Confirmed), Constants.CampusCourseStatus.Confirmed)

		AddLocalRow(dtbTable, Globals.Functions.GetCampusCourseStatus(Constants.CampusCourseStatus.Cancelled), Constants.CampusCourseStatus.Cancelled)

		If blnIncludePublished Then
			AddLocalRow(dtbTable, Globals.Functions.GetCampusCourseStatus(Constants.CampusCourseStatus.Published), Constants.CampusCourseStatus.Published)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Forwards without "(all)" and without collapsing, so the four separate state rows are
	''' returned.
	''' </summary>
	Public Shared Function CampusRecordStates() As DataView
		Return CampusRecordStates(False, False)
	End Function

	''' <summary>
	''' blnCollapse is fixed at False, so the four state rows are kept.
	''' </summary>
	Public Shared Function CampusRecordStates(ByVal blnShowAll As Boolean) As DataView
		Return CampusRecordStates(blnShowAll, False)
	End Function

	Public Shared Function CampusRecordStates(ByVal blnShowAll As Boolean, ByVal blnCollapse As Boolean) As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		' Collapsing replaces the four state rows with a single "(any modified)" row with ID 0.
		' "(all)" is -1 in both cases.
		If blnCollapse Then
			AddLocalRow(dtbTable, "(any modified)", 0)
		Else
			AddLocalRow(dtbTable, Globals.Functions.GetCampusRecordState(Constants.CampusRecordState.NewlyAdded), Constants.CampusRecordState.NewlyAdded)

			AddLocalRow(dtbTable, Globals.Functions.GetCampusRecordState(Constants.CampusRecordState.ModifiedLocally), Constants.CampusRecordState.ModifiedLocally)

			AddLocalRow(dtbTable, Globals.Functions.GetCampusRecordState(Constants.CampusRecordState.HaveChangesFromVirtualDatabase), Constants.CampusRecordState.HaveChangesFromVirtualDatabase)

			AddLocalRow(dtbTable, Globals.Functions.GetCampusRecordState(Constants.CampusRecordState.None), Constants.CampusRecordState.None)
		End If

		If blnShowAll Then
			AddLocalRow(dtbTable, "(all)", Constants.All)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function AutomatedReportPeriods() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Today", Constants.AutomatedReportPeriod.Today)

		AddLocalRow(dtbTable, "Tomorrow", Constants.AutomatedReportPeriod.Tomorrow)

		AddLocalRow(dtbTable, "Yesterday", Constants.AutomatedReportPeriod.Yesterday)

		AddLocalRow(dtbTable, "Last Week", Constants.AutomatedReportPeriod.LastWeek)

		AddLocalRow(dtbTable, "Next Week", Constants.AutomatedReportPeriod.NextWeek)

		AddLocalRow(dtbTable, "This Month", Constants.AutomatedReportPeriod.ThisMonth)

		AddLocalRow(dtbTable, "Last Month", Constants.AutomatedReportPeriod.LastMonth)

		AddLocalRow(dtbTable, "Next Month", Constants.AutomatedReportPeriod.NextMonth)

		AddLocalRow(dtbTable, "Year To Date", Constants.AutomatedReportPeriod.YearToDate)

		AddLocalRow(dtbTable, "This Year", Constants.AutomatedReportPeriod.ThisYear)

		AddLocalRow(dtbTable, "Number Of Days Prior To Today", Constants.AutomatedReportPeriod.NumberOfDaysPriorToToday)

		AddLocalRow(dtbTable, "Number Of Days After Today", Constants.AutomatedReportPeriod.NumberOfDaysAfterToday)

		dvwData.Table = dtbTable
		' Sorted by ID to keep the listed order. An alphabetical sort would scatter related
		' periods.
		dvwData.Sort = "ID"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function NotificationRuleSensitivityTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Days", Constants.NotificationRuleSensitivityType.Days)

		AddLocalRow(dtbTable, "Hours", Constants.NotificationRuleSensitivityType.Hours)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function NotificationRuleBookingTimes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Event Start Time", Constants.NotificationRuleBookingTime.EventStartTime)

		AddLocalRow(dtbTable, "Reserved Start Time", Constants.NotificationRuleBookingTime.ReservedStartTime)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' Reads the default values of one reservation wizard template through the configuration edit
	''' procedure, then rewrites the start and end time defaults in the signed-in user's time
	''' format. The view is returned as Retrieve produced it, sorted by Seq. Only the Default Value
	''' text of the two time rows changes.
	''' </summary>
	Public Shared Function ReservationWizardTemplateDefaults(ByVal intTemplateID As Integer) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection
		' EditType.None is the same value UserDefinedFields sends to the building and room edit
		' procedure.
		prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
		prm.Add("@TemplateID", SqlDbType.Int).Value = intTemplateID

		' Rows come sorted by Seq. Only the StartTime and EndTime defaults are reformatted below.
		dvwData = dac.Retrieve("tellera_CFG_ReservationWizardTemplate_Edit_Defaults", "Seq", prm)

		For Each drwCurrent As DataRowView In dvwData
			' Only rows whose Field is StartTime or EndTime are touched. Every other default
			' passes through with its stored text.
			Select Case drwCurrent("Field").ToString
				Case "StartTime", "EndTime"
					' Blank or non-date defaults are left as stored; only real dates are rewritten
					' in the user's time format.
					If Nz(drwCurrent("Default Value"), String.Empty) <> String.Empty AndAlso IsDate(drwCurrent("Default Value")) Then
						' A stored default that holds 9:30 in the morning comes back as just the
						' time, in whatever pattern TELLERAUser.FormatTime gives, with any date
						' part dropped.
						drwCurrent("Default Value") = Format(CDate(drwCurrent("Default Value")), TELLERAUser.FormatTime)
					End If
			End Select
		Next

		Return dvwData
	End Function
#End Region

#Region "Common"
	''' <summary>
	''' Writes by column position, so every table passed in must have Description first and ID
	''' second. Enum arguments widen to Integer.
	''' </summary>
	Private Shared Sub AddLocalRow(ByRef dtbTable As DataTable, ByVal strDescription As String, ByVal intID As Integer)
		Dim drwRow As DataRow

		drwRow = dtbTable.NewRow()
		drwRow(0) = strDescription
		drwRow(1) = intID
		' Rows.Add gives no error for a repeated ID or description, because the table has no
		' primary key or unique constraint. Keeping IDs distinct is up to each builder.
		dtbTable.Rows.Add(drwRow)
	End Sub
#End Region
#End Region

#Region "Specialized Methods"
	Public Shared Function Attachments(ByVal intParentType As Constants.ParentType, ByVal intID As Integer) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection
		prm.Add("@ID", SqlDbType.Int).Value = intID
		prm.Add("@Type", SqlDbType.Int).Value = intParentType

		dvwData = dac.Retrieve("tellera_RES_Attachments", "Description", prm)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	Public Shared Function BuildingHours(ByVal dte As DateTime) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection
		prm.Add("@Date", SqlDbType.DateTime).Value = dte
		prm.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

		dvwData = dac.Retrieve("tellera_CFG_BuildingHours", "Description", prm)

		' With an Hours text of "Open %Open% - %Close%", an OpenTime of 08:00, a CloseTime of
		' 17:00 and a user time pattern such as h:mm tt, the row reads "Open 8:00 AM - 5:00 PM".
		For Each drwCurrent As DataRowView In dvwData
			' The Hours text holds %Open% and %Close% tokens. These are replaced with the row's
			' OpenTime and CloseTime in the user's time format.
			drwCurrent("Hours") = drwCurrent("Hours").ToString.Replace("%Open%", Format(drwCurrent("OpenTime"), TELLERAUser.FormatTime)).Replace("%Close%", Format(drwCurrent("CloseTime"), TELLERAUser.FormatTime))
		Next

		dac.Dispose()
		dac = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' Returns the category types, leaving out those whose module is not licensed. No procedure
	''' parameters are sent; the licenses act only through the Code filter built below.
	''' </summary>
	Public Shared Function CategoryTypes() As DataView
		Dim dac As New DataAccessComponent
		Dim strFilter As String = String.Empty
		Dim dvwData As DataView

		'	ACT = Attachments
		'	ATT = Alerts
		'	CAT = Order Categories
		'	NOT = Notification Rules
		'	RES = Reservation Control
		'	RSO = Reserve Control
		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Attachments) Then
			strFilter &= "'ACT',"
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Alerts) Then
			strFilter &= "'ATT',"
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Category) Then
			strFilter &= "'CAT',"
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Notifications) Then
			strFilter &= "'NOT',"
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Reservation) Then
			strFilter &= "'RES',"
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ReserveControl) Then
			strFilter &= "'RSO',"
		End If

		' Each unlicensed module has added its quoted code plus a comma, and the last comma is
		' trimmed here. With Alerts and Notifications unlicensed, the filter reads Code NOT IN
		' ('ATT','NOT'). With every module licensed the filter stays empty and every category type
		' is returned.
		If strFilter <> String.Empty Then
			strFilter = "Code NOT IN (" & strFilter.TrimEnd(","c) & ")"
		End If

		' The filter is the third argument and no parameter collection is passed. The same call
		' with an empty filter is what returns the full list when every module is licensed.
		dvwData = dac.Retrieve("tellera_COM_List_CategoryTypes", "Description", strFilter)

		dac.Dispose()
		dac = Nothing

		Return dvwData
	End Function

	Public Shared Function Comments(ByVal intParentType As Constants.ParentType, ByVal intID As Integer) As DataView
		Return Comments(intParentType, intID, True)
	End Function

	''' <summary>
	''' Lists the comments of one parent record. With blnIncludeDeleted False the filter Deleted = 0
	''' is passed; with True the filter stays empty and deleted comments are returned as well.
	''' </summary>
	Public Shared Function Comments(ByVal intParentType As Constants.ParentType, ByVal intID As Integer, ByVal blnIncludeDeleted As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim strFilter As String = String.Empty
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		If Not blnIncludeDeleted Then
			strFilter = "Deleted = 0"
		End If

		prm.Add("@ID", SqlDbType.Int).Value = intID
		prm.Add("@Type", SqlDbType.Int).Value = intParentType

		' Active comments (Deleted = 0) sort ahead of deleted ones. The shorter overload includes
		' deleted comments.
		dvwData = dac.Retrieve("tellera_RES_Comments", "Deleted, Type", strFilter, prm)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' Lists the kinds of record whose text can be translated, mostly in the plural. Several
	''' descriptions come from configured plural titles or are built from a singular title plus "
	''' Types", so a room title of "Space" gives "Space Types". The IDs are TranslationParentType
	''' constants.
	''' </summary>
	Public Shared Function DataTranslationParentTypes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, TELLERASettings.RoomTitlePlural, Constants.TranslationParentType.Room)

		AddLocalRow(dtbTable, TELLERASettings.BuildingTitlePlural, Constants.TranslationParentType.Building)

		AddLocalRow(dtbTable, TELLERASettings.AreaTitlePlural, Constants.TranslationParentType.Area)

		AddLocalRow(dtbTable, TELLERASettings.RoomTitleSingular & " Types", Constants.TranslationParentType.RoomType)

		AddLocalRow(dtbTable, "Setup Types", Constants.TranslationParentType.SetupType)

		AddLocalRow(dtbTable, "Features", Constants.TranslationParentType.Feature)

		AddLocalRow(dtbTable, "Floors", Constants.TranslationParentType.Floor)

		AddLocalRow(dtbTable, "Floor Plan Diagrams", Constants.TranslationParentType.FloorPlanDiagram)

		AddLocalRow(dtbTable, "Public Views", Constants.TranslationParentType.View)

		AddLocalRow(dtbTable, "Resources", Constants.TranslationParentType.Resource)

		AddLocalRow(dtbTable, "Rate Schedule", Constants.TranslationParentType.RateSchedule)

		AddLocalRow(dtbTable, "Pricing Plan", Constants.TranslationParentType.PricingPlan)

		AddLocalRow(dtbTable, "Calculations", Constants.TranslationParentType.Calculation)

		AddLocalRow(dtbTable, "Accounts", Constants.TranslationParentType.Account)

		AddLocalRow(dtbTable, "Payment Types", Constants.TranslationParentType.PaymentType)

		AddLocalRow(dtbTable, TELLERASettings.SalesCategoryTitlePlural, Constants.TranslationParentType.SalesCategory)

		AddLocalRow(dtbTable, "Categories", Constants.TranslationParentType.Category)

		AddLocalRow(dtbTable, "Status", Constants.TranslationParentType.Status)

		AddLocalRow(dtbTable, "Event Types", Constants.TranslationParentType.EventType)

		AddLocalRow(dtbTable, TELLERASettings.GroupTitleSingular & " Types", Constants.TranslationParentType.GroupType)

		AddLocalRow(dtbTable, "Reminder Types", Constants.TranslationParentType.ReminderType)

		AddLocalRow(dtbTable, "Comment Types", Constants.TranslationParentType.CommentType)

		AddLocalRow(dtbTable, "Messages", Constants.TranslationParentType.Message)

		AddLocalRow(dtbTable, "Holidays", Constants.TranslationParentType.Holiday)

		AddLocalRow(dtbTable, "User Defined Fields", Constants.TranslationParentType.UDF)

		AddLocalRow(dtbTable, "User Defined Field List Values", Constants.TranslationParentType.UDFListValue)

		AddLocalRow(dtbTable, "Reservation Source", Constants.TranslationParentType.ReservationSource)

		AddLocalRow(dtbTable, "Cancel Reasons", Constants.TranslationParentType.CancelReason)

		' IDs are fixed, so leaving out the web and kiosk entries when unlicensed leaves gaps in
		' the ID range instead of shifting later IDs.
		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebSuite) Then
			AddLocalRow(dtbTable, "Web Process Templates", Constants.TranslationParentType.WebProcessTemplate)

			AddLocalRow(dtbTable, "Web Menus", Constants.TranslationParentType.WebMenu)

			AddLocalRow(dtbTable, "Web Text", Constants.TranslationParentType.WebText)
		End If

		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then
			AddLocalRow(dtbTable, "Kiosk Profiles", Constants.TranslationParentType.KioskProfile)

			AddLocalRow(dtbTable, "Kiosk Menus", Constants.TranslationParentType.KioskMenu)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function AllHistory(ByVal intType As Constants.HistoryType, ByVal intID As Integer) As DataView
		' Passes 0 as the notification rule ID.
		Return AllHistory(intType, intID, 0)
	End Function

	''' <summary>
	''' Sends the history type, the record ID and the notification rule ID to one procedure and
	''' retrieves the rows with no sort key, so they keep the procedure's order.
	''' </summary>
	Public Shared Function AllHistory(ByVal intType As Constants.HistoryType, ByVal intID As Integer, ByVal intNotificationRuleID As Integer) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		prm.Add("@RecordType", SqlDbType.Int).Value = intType
		prm.Add("@ID", SqlDbType.Int).Value = intID
		prm.Add("@NotificationRuleID", SqlDbType.Int).Value = intNotificationRuleID

		dvwData = dac.Retrieve("tellera_RES_AllHistory", prm)

		' Placeholders are filled before the Field filter below is applied. Rows without a Field
		' therefore also get their dates filled.
		SetHistoryDateTimeFields(dvwData)

		' While formatting runs, only rows with a Field value are visible. The filter is lifted
		' only if at least one such row exists. When no row has a Field, the view goes back to the
		' caller still filtered, and therefore empty.
		dvwData.RowFilter = "Field Is Not Null"
		' Because the Field filter is in place during this call, rows with a null Field are not
		' visited. Their date column therefore does not pass through ConvertAuditDate, even after
		' the filter is lifted.
		SetHistoryFields(dvwData, False)

		If dvwData.Count > 0 Then
			dvwData.RowFilter = String.Empty
		End If

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	Public Shared Function History(ByVal intParentType As Constants.ParentType, ByVal intID As Integer, Optional ByVal multiValueUDF As Boolean = False) As DataView
		' Forwards with blnIncludeChildHistory False, so the plain history procedure for the
		' parent type is used.
		Return History(intParentType, intID, False, multiValueUDF)
	End Function

	''' <summary>
	''' Only Book and ServiceOrder have a full-history variant; for other parent types
	''' blnIncludeChildHistory has no effect. Full-history procedures are retrieved unsorted, and
	''' the plain ones newest first.
	''' </summary>
	Public Shared Function History(ByVal intParentType As Constants.ParentType, ByVal intID As Integer, ByVal blnIncludeChildHistory As Boolean, Optional ByVal multiValueUDF As Boolean = False) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView = Nothing

		prm = dac.ParameterCollection

		prm.Add("@ID", SqlDbType.Int).Value = intID

		' Each parent type picks its own procedure, and all of them take only @ID. Plain histories
		' come back newest first by Date; CampusCourseDates also orders rows with the same Date by
		' Type.
		Select Case intParentType
			Case Constants.ParentType.Book
				If blnIncludeChildHistory Then
					' Unlike the plain histories, the full-history procedures come back unsorted
					' and go through the placeholder step in SetHistoryDateTimeFields before field
					' formatting.
					dvwData = dac.Retrieve("tellera_RES_BookingFullHistory", prm)

					SetHistoryDateTimeFields(dvwData)

					' This is the same Field check as in AllHistory. Here it is settled before
					' SetHistoryFields runs below, so formatting covers whatever rows the view
					' still shows.
					dvwData.RowFilter = "Field Is Not Null"

					If dvwData.Count > 0 Then
						dvwData.RowFilter = String.Empty
					End If
				Else
					dvwData = dac.Retrieve("tellera_RES_BookingHistory", "Date DESC", prm)
				End If

			Case Constants.ParentType.Reservation
				dvwData = dac.Retrieve("tellera_RES_ReservationHistory", "Date DESC", prm)

			Case Constants.ParentType.ServiceOrder
				If blnIncludeChildHistory Then
					dvwData = dac.Retrieve("tellera_RES_ServiceOrderFullHistory", prm)

					SetHistoryDateTimeFields(dvwData)

					dvwData.RowFilter = "Field Is Not Null"

					If dvwData.Count > 0 Then
						dvwData.RowFilter = String.Empty
					End If
				Else
					dvwData = dac.Retrieve("tellera_RES_ServiceOrderHistory", "Date DESC", prm)
				End If

			Case Constants.ParentType.ServiceOrderDetail
				dvwData = dac.Retrieve("tellera_RES_ServiceOrderDetailHistory", "Date DESC", prm)

			Case Constants.ParentType.Tickler
				dvwData = dac.Retrieve("tellera_RES_TicklerHistory", "Date DESC", prm)

			Case Constants.ParentType.UDF
				dvwData = dac.Retrieve("tellera_RES_UserDefinedFieldHistory", "Date DESC", prm)

			Case Constants.ParentType.CampusCourse
				dvwData = dac.Retrieve("tellera_CAM_CourseHistory", "Date DESC", prm)

			Case Constants.ParentType.CampusCourseDates
				dvwData = dac.Retrieve("tellera_CAM_CourseDatesHistory", "Date DESC, Type", prm)

		End Select

		' Runs for every branch, including full-history views that may still carry the Field
		' filter. multiValueUDF is passed through so UDF histories can keep their line feeds.
		SetHistoryFields(dvwData, multiValueUDF)

		dac.Dispose()
		dac = Nothing
		prm = Nothing

		Return dvwData
	End Function

	Public Shared Function CourseHistory(ByVal intCourseID As Integer, ByVal intCourseDatesID As Integer) As DataView
		' Room changes are shown by default.
		Return CourseHistory(intCourseID, intCourseDatesID, True)
	End Function

	''' <summary>
	''' Combines course and course-date history in one retrieval, ordered by Type descending, then
	''' newest first, then by HistoryType.
	''' </summary>
	Public Shared Function CourseHistory(ByVal intCourseID As Integer, ByVal intCourseDatesID As Integer, ByVal blnShowRoomChanges As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		prm.Add("@CourseID", SqlDbType.Int).Value = intCourseID
		prm.Add("@CourseDatesID", SqlDbType.Int).Value = intCourseDatesID

		dvwData = dac.Retrieve("tellera_CAM_CourseChangesReport_History", "Type DESC, Date DESC, HistoryType", prm)

		' The filter tests the raw name 'Room'. SetHistoryFields later renames that to the
		' configured room title, so this filter must stay ahead of that call or it would stop
		' matching.
		If Not blnShowRoomChanges Then
			dvwData.RowFilter = "Field <> 'Room'"
		End If

		SetHistoryFields(dvwData, False)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' Course-only history from the second report procedure, with the same three-key order as
	''' CourseHistory. It has no room option, so every field is shown.
	''' </summary>
	Public Shared Function CourseHistory2(intCourseID As Integer) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		prm.Add("@CourseID", SqlDbType.Int).Value = intCourseID

		dvwData = dac.Retrieve("tellera_CAM_CourseChangesReport2_Course_History", "Type DESC, Date DESC, HistoryType", prm)

		SetHistoryFields(dvwData, False)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' This is the course-date counterpart of CourseHistory2. It adds the room option that
	''' CourseHistory2 lacks.
	''' </summary>
	Public Shared Function CourseDatesHistory2(intCourseDatesID As Integer, blnShowRoomChanges As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		prm.Add("@CourseDatesID", SqlDbType.Int).Value = intCourseDatesID

		dvwData = dac.Retrieve("tellera_CAM_CourseChangesReport2_CourseDates_History", "Type DESC, Date DESC, HistoryType", prm)

		' As in CourseHistory, the 'Room' filter has to be set before SetHistoryFields renames the
		' field.
		If Not blnShowRoomChanges Then
			dvwData.RowFilter = "Field <> 'Room'"
		End If

		SetHistoryFields(dvwData, False)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' Fills the %BookingDate%, %TimeBookingStart%, %TimeStart% and %DateAdded% placeholders in
	''' Description from the row's own timestamp columns. All three timestamp columns must exist in
	''' the view. The caller's RowFilter is saved here and put back at the end, so the view comes
	''' back with the filter it had.
	''' </summary>
	Public Shared Sub SetHistoryDateTimeFields(ByRef dvw As DataView)
		Dim strCurrentFilter As String = dvw.RowFilter

		' Limits the loop to rows that have at least one timestamp. Only Description is edited,
		' and the filter does not test it, so no row drops out of the view during the loop.
		dvw.RowFilter = "TimeBookingStart Is Not Null OR TimeStart Is Not Null OR DateAdded Is Not Null"

		' Each replacement reads Description back from the row, so the edits build on each other.
		' A row with only DateAdded set gets %DateAdded% filled, while any %BookingDate% or
		' %TimeStart% tokens stay as literal text.
		For Each drwHistory As DataRowView In dvw
			' TimeBookingStart feeds two placeholders: the date with its day name, and the start
			' time.
			If Not IsNull(drwHistory("TimeBookingStart")) Then
				drwHistory("Description") = Nz(drwHistory("Description"), String.Empty).ToString.Replace("%BookingDate%", Format(Nz(drwHistory("TimeBookingStart"), String.Empty), TELLERAUser.FormatDateShortPlusDay))
				drwHistory("Description") = Nz(drwHistory("Description"), String.Empty).ToString.Replace("%TimeBookingStart%", Format(Nz(drwHistory("TimeBookingStart"), String.Empty), TELLERAUser.FormatTime))
			End If

			If Not IsNull(drwHistory("TimeStart")) Then
				drwHistory("Description") = Nz(drwHistory("Description"), String.Empty).ToString.Replace("%TimeStart%", Format(Nz(drwHistory("TimeStart"), String.Empty), TELLERAUser.FormatTime))
			End If

			If Not IsNull(drwHistory("DateAdded")) Then
				' DateAdded uses the user's short date-time pattern, so %DateAdded% shows both a
				' date and a time. %TimeStart% shows only the time.
				drwHistory("Description") = Nz(drwHistory("Description"), String.Empty).ToString.Replace("%DateAdded%", Format(Nz(drwHistory("DateAdded"), String.Empty), TELLERAUser.FormatDateTimeShort))
			End If
		Next

		' Putting back the caller's filter means this step never changes which rows the caller
		' sees; a view with no filter before the call has none after it.
		dvw.RowFilter = strCurrentFilter
	End Sub

	''' <summary>
	''' Rewrites history rows in place for display. It converts the audit date column, swaps stock
	''' field names for the configured titles, and formats Old Value and New Value by the words
	''' found in the field name. The view must have Field, Old Value and New Value columns. Rows
	''' whose Field contains Price or Charge also need Symbol and TrailingSymbol.
	''' </summary>
	Public Shared Sub SetHistoryFields(ByRef dvw As DataView, Optional ByVal multiValueUDF As Boolean = False)
		Dim strDateField As String = String.Empty
		Dim dteOld, dteNew As Date

		' Procedures name their timestamp column either "Date" or "Date Changed". When neither
		' column exists, the date step is skipped for every row.
		If dvw.Table.Columns.Contains("Date") Then
			strDateField = "Date"
		ElseIf dvw.Table.Columns.Contains("Date Changed") Then
			strDateField = "Date Changed"
		End If

		For Each drwHistory As DataRowView In dvw
			' The date conversion sits outside the Field check, so it also reaches visited rows
			' whose Field is null. The Field check below guards only the name and value rewriting.
			If strDateField <> String.Empty Then
				If Not IsNull(drwHistory(strDateField)) Then
					drwHistory(strDateField) = Globals.Functions.ConvertAuditDate(CDate(drwHistory(strDateField)))
				End If
			End If

			' A null Field leaves the whole row untouched, values included.
			If Not IsNull(drwHistory("Field")) Then
				' Exact names are swapped for configured titles. A name not listed keeps its text
				' and still goes through the word checks below. For example, "Alt Phone 1" with a
				' second contact title of "Assistant" becomes "Assistant Phone 1".
				Select Case drwHistory("Field").ToString
					Case "BillingReference"
						drwHistory("Field") = TELLERASettings.BillingReferenceTitleSingular
					Case "Group"
						drwHistory("Field") = TELLERASettings.GroupTitleSingular
					Case "Bill To Group"
						drwHistory("Field") = "Bill To " & TELLERASettings.GroupTitleSingular
					Case "Contact"
						drwHistory("Field") = TELLERASettings.FirstContactTitle
					Case "AltContact"
						drwHistory("Field") = TELLERASettings.SecondContactTitle
					Case "Alt Phone 1"
						drwHistory("Field") = TELLERASettings.SecondContactTitle & " Phone 1"
					Case "Alt Phone 2"
						drwHistory("Field") = TELLERASettings.SecondContactTitle & " Phone 2"
					Case "Alt Phone 1 Label"
						drwHistory("Field") = TELLERASettings.SecondContactTitle & " Phone 1 Label"
					Case "Alt Phone 2 Label"
						drwHistory("Field") = TELLERASettings.SecondContactTitle & " Phone 2 Label"
					Case "Alt EMail Address"
						drwHistory("Field") = TELLERASettings.SecondContactTitle & " Email Address"
					Case "PONumber"
						drwHistory("Field") = TELLERASettings.PONumberTitle
					Case "Subject"
						drwHistory("Field") = TELLERASettings.SubjectTitleSingular
					Case "Pay Type"
						drwHistory("Field") = TELLERASettings.PaymentTypeTitleSingular
					Case "Event Coordinator"
						drwHistory("Field") = TELLERASettings.EventCoordinatorTitle
					Case "Salesperson"
						drwHistory("Field") = TELLERASettings.SalespersonTitle
				End Select

				' The substring replacement runs after the exact-name mapping above. It reaches
				' any field name that contains the word anywhere, so "Building Code" becomes the
				' configured building title followed by " Code".
				If InStr(CStr(drwHistory("Field")), "Building") <> 0 Then
					drwHistory("Field") = Replace(CStr(drwHistory("Field")), "Building", TELLERASettings.BuildingTitleSingular)
				End If

				' The room replacement runs on the text the building replacement produced. A name
				' containing both words has both replaced, and if the configured building title
				' itself contains "Room", that part is replaced too.
				If InStr(CStr(drwHistory("Field")), "Room") <> 0 Then
					drwHistory("Field") = Replace(CStr(drwHistory("Field")), "Room", TELLERASettings.RoomTitleSingular)
				End If

				' The word checks below are independent and run in this order on the already
				' renamed Field: Time, then Date, then Price/Charge, then Percent/Discount. A name
				' holding several of these words passes through each matching block. Each block
				' reads the text the block before it wrote. "Time In Use" is the one name kept out
				' of time formatting.
				If InStr(CStr(drwHistory("Field")), "Time") <> 0 AndAlso Not drwHistory("Field") = "Time In Use" Then

					' Each side is converted with CDate only after IsNull and IsDate accept it. A
					' value that is text, such as a note a user typed, never reaches the
					' formatting below.
					If Not IsNull(drwHistory("Old Value")) AndAlso IsDate(drwHistory("Old Value")) Then
						dteOld = CDate(drwHistory("Old Value"))

						If Not IsNull(drwHistory("New Value")) AndAlso IsDate(drwHistory("New Value")) Then
							dteNew = CDate(drwHistory("New Value"))

							' A year of 1900 or earlier marks a value that holds only a time of
							' day, so it is shown as a time. A real date is shown with date and
							' time. Each side is judged on its own: an old value in 1900 with a
							' new value in a real year shows as a time next to a date-time.
							If Year(dteOld) <= 1900 OrElse Year(dteNew) <= 1900 Then

								If Year(dteOld) <= 1900 Then
									drwHistory("Old Value") = Format(dteOld, TELLERAUser.FormatTime)
								Else
									drwHistory("Old Value") = Format(dteOld, TELLERAUser.FormatDateTimeShort)
								End If

								If Year(dteNew) <= 1900 Then
									drwHistory("New Value") = Format(dteNew, TELLERAUser.FormatTime)
								Else
									drwHistory("New Value") = Format(dteNew, TELLERAUser.FormatDateTimeShort)
								End If
							Else

								' Both values carry real dates. On the same calendar day only the
								' clock changed, so both show as times: 09:00 to 10:30 on one day
								' gives two times. On different days both keep their dates so the
								' move is visible.
								If Functions.DateOnly(dteOld) = Functions.DateOnly(dteNew) Then
									drwHistory("Old Value") = Format(dteOld, TELLERAUser.FormatTime)
									drwHistory("New Value") = Format(dteNew, TELLERAUser.FormatTime)
								Else
									drwHistory("Old Value") = Format(dteOld, TELLERAUser.FormatDateTimeShort)
									drwHistory("New Value") = Format(dteNew, TELLERAUser.FormatDateTimeShort)
								End If
							End If
						Else

							' Here the old value is a date but the new one is empty or not a date,
							' so New Value is left as stored. Check In Time and Check Out Time
							' keep their date part; every other time field shows the time only.
							If drwHistory("Field") = "Check In Time" OrElse drwHistory("Field") = "Check Out Time" Then
								drwHistory("Old Value") = Format(dteOld, TELLERAUser.FormatDateTimeShort)
							Else
								drwHistory("Old Value") = Format(dteOld, TELLERAUser.FormatTime)
							End If
						End If
					Else
						' This is the mirror case: only the new value is a date, so Old Value is
						' left as stored. The same Check In/Check Out rule applies.
						If Not IsNull(drwHistory("New Value")) AndAlso IsDate(drwHistory("New Value")) Then
							If drwHistory("Field") = "Check In Time" OrElse drwHistory("Field") = "Check Out Time" Then
								drwHistory("New Value") = Format(CDate(drwHistory("New Value")), TELLERAUser.FormatDateTimeShort)
							Else
								drwHistory("New Value") = Format(CDate(drwHistory("New Value")), TELLERAUser.FormatTime)
							End If
						End If
					End If
				End If

				' Date fields show the date only, in the user's short-plus-day format. A value the
				' time block already turned into text is parsed again here whenever IsDate accepts
				' it.
				If InStr(CStr(drwHistory("Field")), "Date") <> 0 Then
					If Not IsNull(drwHistory("Old Value")) AndAlso IsDate(drwHistory("Old Value")) Then
						drwHistory("Old Value") = Format(CDate(drwHistory("Old Value")), TELLERAUser.FormatDateShortPlusDay)
					End If

					If Not IsNull(drwHistory("New Value")) AndAlso IsDate(drwHistory("New Value")) Then
						drwHistory("New Value") = Format(CDate(drwHistory("New Value")), TELLERAUser.FormatDateShortPlusDay)
					End If
				End If

				' Currency formatting takes the symbol and its position from the row itself.
				' Symbol and TrailingSymbol must therefore be present and non-null on every row
				' whose Field contains Price or Charge.
				If InStr(CStr(drwHistory("Field")), "Price") <> 0 OrElse InStr(CStr(drwHistory("Field")), "Charge") <> 0 Then
					' Only values IsNumeric accepts are converted to Double and formatted.
					' Anything else is left as stored.
					If Not IsNull(drwHistory("Old Value")) AndAlso IsNumeric(drwHistory("Old Value")) Then
						drwHistory("Old Value") = Format(CDbl(drwHistory("Old Value")), Globals.Functions.CurrencyFormat(CStr(drwHistory("Symbol")), CBool(drwHistory("TrailingSymbol"))))
					End If

					If Not IsNull(drwHistory("New Value")) AndAlso IsNumeric(drwHistory("New Value")) Then
						drwHistory("New Value") = Format(CDbl(drwHistory("New Value")), Globals.Functions.CurrencyFormat(CStr(drwHistory("Symbol")), CBool(drwHistory("TrailingSymbol"))))
					End If
				End If

				' "p4" multiplies by 100 and keeps four decimals. A stored 0.125 becomes 12.5000
				' with the culture's percent sign before TrimPercent receives it. Stored values
				' are therefore read as fractions, not as whole percentages.
				If InStr(CStr(drwHistory("Field")), "Percent") <> 0 OrElse InStr(CStr(drwHistory("Field")), "Discount") <> 0 Then
					If Not IsNull(drwHistory("Old Value")) AndAlso IsNumeric(drwHistory("Old Value")) Then
						drwHistory("Old Value") = Globals.Functions.TrimPercent(Format(CDbl(drwHistory("Old Value")), "p4"))
					End If

					If Not IsNull(drwHistory("New Value")) AndAlso IsNumeric(drwHistory("New Value")) Then
						drwHistory("New Value") = Globals.Functions.TrimPercent(Format(CDbl(drwHistory("New Value")), "p4"))
					End If
				End If

				' For single-value display each line feed (Chr(10)) becomes a space so the value
				' fits on one line. Multi-value UDF history keeps its line feeds.
				If Not multiValueUDF Then
					If Not IsNull(drwHistory("Old Value")) Then
						drwHistory("Old Value") = Replace(CStr(drwHistory("Old Value")), Chr(10), Space(1))
					End If

					If Not IsNull(drwHistory("New Value")) Then
						drwHistory("New Value") = Replace(CStr(drwHistory("New Value")), Chr(10), Space(1))
					End If
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Four cross-reference views are built with NewRow directly. "(all)" is an ordinary choice
	''' here and always present.
	''' </summary>
	Public Shared Function ImportDataViews() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView
		Dim drwRow As DataRow

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		drwRow = dtbTable.NewRow()
		drwRow(0) = "(all)"
		drwRow(1) = Constants.ImportDataCrossReferenceView.All
		dtbTable.Rows.Add(drwRow)

		drwRow = dtbTable.NewRow()
		drwRow(0) = "Assigned"
		drwRow(1) = Constants.ImportDataCrossReferenceView.Assigned
		dtbTable.Rows.Add(drwRow)

		drwRow = dtbTable.NewRow()
		drwRow(0) = "Unassigned"
		drwRow(1) = Constants.ImportDataCrossReferenceView.Unassigned
		dtbTable.Rows.Add(drwRow)

		drwRow = dtbTable.NewRow()
		drwRow(0) = "Do Not Import"
		drwRow(1) = Constants.ImportDataCrossReferenceView.Ignore
		dtbTable.Rows.Add(drwRow)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The display text "Blank" stands for the None flag.
	''' </summary>
	Public Shared Function QuickModeQuanitiyFlags() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView
		Dim drwRow As DataRow

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		drwRow = dtbTable.NewRow()
		drwRow(0) = "Blank"
		drwRow(1) = Constants.QuickModeQuantityFlag.None
		dtbTable.Rows.Add(drwRow)

		drwRow = dtbTable.NewRow()
		' The text "1" names the One flag, a literal quantity, in the same way as the "1" row in
		' DefaultQuantityTypes.
		drwRow(0) = "1"
		drwRow(1) = Constants.QuickModeQuantityFlag.One
		dtbTable.Rows.Add(drwRow)

		drwRow = dtbTable.NewRow()
		drwRow(0) = "Attendance"
		drwRow(1) = Constants.QuickModeQuantityFlag.Attendance
		dtbTable.Rows.Add(drwRow)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	Public Shared Function Reminders(ByVal intParentType As Constants.ParentType, ByVal intID As Integer) As DataView
		Return Reminders(intParentType, intID, True)
	End Function

	Public Shared Function Reminders(ByVal intParentType As Constants.ParentType, ByVal intID As Integer, ByVal blnIncludeDeleted As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim strFilter As String = String.Empty
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		If Not blnIncludeDeleted Then
			strFilter = "Deleted = 0"
		End If

		prm.Add("@ID", SqlDbType.Int).Value = intID
		prm.Add("@Type", SqlDbType.Int).Value = intParentType

		' Active reminders sort ahead of deleted ones, each group by due date. The shorter
		' overload includes deleted reminders.
		dvwData = dac.Retrieve("tellera_RES_Reminders", "Deleted, [Date Due]", strFilter, prm)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	Public Shared Function Registry(ByVal intParentID As Integer, ByVal intParentType As Constants.ParentType) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		prm.Add("@ParentID", SqlDbType.Int).Value = intParentID
		prm.Add("@ParentTypeID", SqlDbType.Int).Value = intParentType

		dvwData = dac.Retrieve("tellera_ADM_Registry_List", "Area, Description", prm)

		dac.Dispose()
		prm = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' Reminders due within a date range, optionally limited to responsible users. They are sorted
	''' by due date only, without the Deleted key that the parent-record overload puts first.
	''' </summary>
	Public Shared Function Reminders(ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal gintResponsibleUsers As List(Of Integer)) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim dtsXML As DataSet
		Dim dtbList As DataTable
		Dim dtrList As DataRow
		Dim dvwData As DataView

		prm = dac.ParameterCollection
		prm.Add("@NavigatorMode", SqlDbType.Bit).Value = 0
		prm.Add("@StartDate", SqlDbType.DateTime).Value = dteStartDate
		prm.Add("@EndDate", SqlDbType.DateTime).Value = dteEndDate

		If Not gintResponsibleUsers Is Nothing Then
			dtsXML = New DataSet("ResponsibleUsers")
			dtbList = dtsXML.Tables.Add("Data")
			' Attribute mapping writes each ID as an attribute. Users 5 and 9 therefore serialize
			' as <ResponsibleUsers><Data ID="5" /><Data ID="9" /></ResponsibleUsers>, apart from
			' whitespace. Passing Nothing leaves the parameter out. An empty list still sends the
			' root element, with no Data rows.
			dtbList.Columns.Add("ID").ColumnMapping = MappingType.Attribute

			For Each intCurrent As Integer In gintResponsibleUsers
				dtrList = dtbList.NewRow()
				dtrList.Item("ID") = intCurrent
				dtbList.Rows.Add(dtrList)
			Next

			' GetXml writes the data without a schema. The XML text is sent as an NText parameter.
			prm.Add("@ResponsibleUserList", SqlDbType.NText).Value = dtsXML.GetXml
		End If

		' This is the same procedure Reminders(parent type, ID) uses, but called here with the
		' date range and navigator flag instead of @ID and @Type.
		dvwData = dac.Retrieve("tellera_RES_Reminders", "[Date Due]", prm)

		dac.Dispose()
		dac = Nothing
		prm = Nothing

		Return dvwData
	End Function

	Public Shared Function UserDefinedFields(ByVal intParentType As Constants.ParentType, ByVal intID As Integer) As DataView
		' This form includes deleted values and passes no connection.
		Return UserDefinedFields(intParentType, intID, True)
	End Function

	Public Shared Function UserDefinedFields(ByVal intParentType As Constants.ParentType, ByVal intID As Integer, ByVal blnIncludeDeleted As Boolean) As DataView
		Return UserDefinedFields(Nothing, intParentType, intID, blnIncludeDeleted)
	End Function

	''' <summary>
	''' Retrieves the UDF values of one record, from the configuration edit procedure for buildings
	''' and rooms or from the reservation procedure for everything else, then reformats Date-type
	''' values. Both paths share the same sort keys. The reservation path adds Deleted in front of
	''' them, so rows with Deleted 0 come first.
	''' </summary>
	Public Shared Function UserDefinedFields(ByVal connection As SqlClient.SqlConnection, ByVal intParentType As Constants.ParentType, ByVal intID As Integer, ByVal blnIncludeDeleted As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim strFilter As String = String.Empty
		Dim dteCurrent As Date
		Dim dvwData As DataView

		prm = dac.ParameterCollection

		' Building and Room UDFs come from the configuration edit procedure, which gets no deleted
		' flag, so blnIncludeDeleted has no effect for them.
		Select Case intParentType
			Case Constants.ParentType.Building, Constants.ParentType.Room
				prm.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.None
				prm.Add("@ParentTypeID", SqlDbType.Int).Value = intParentType
				prm.Add("@ParentID", SqlDbType.Int).Value = intID
				' A Nothing connection lets the component use its own connection. A supplied
				' connection is passed straight to Retrieve.
				If connection Is Nothing Then
					dvwData = dac.Retrieve("tellera_CFG_Edit_UDFs", "Sequence, ParentDescription, ParentUDFID, IsChild, ChildSequence, Field", prm)
				Else
					dvwData = dac.Retrieve(connection, "tellera_CFG_Edit_UDFs", "Sequence, ParentDescription, ParentUDFID, IsChild, ChildSequence, Field", prm)
				End If
			Case Else
				prm.Add("@ID", SqlDbType.Int).Value = intID
				prm.Add("@Type", SqlDbType.Int).Value = intParentType
				If Not blnIncludeDeleted Then
					strFilter = "Deleted = 0"
				End If
				If connection Is Nothing Then
					dvwData = dac.Retrieve("tellera_RES_UserDefinedFields", "Deleted, Sequence, ParentDescription, ParentUDFID, IsChild, ChildSequence, Field", strFilter, prm)
				Else
					' With a supplied connection, the deleted filter is applied as the view's
					' RowFilter after retrieval instead of being passed to Retrieve.
					dvwData = dac.Retrieve(connection, "tellera_RES_UserDefinedFields", "Deleted, Sequence, ParentDescription, ParentUDFID, IsChild, ChildSequence, Field", prm)
					dvwData.RowFilter = strFilter
				End If
		End Select

		' Date-type UDF values are rewritten in the user's date format, and blank values are left
		' alone.
		For Each drwCurrent As DataRowView In dvwData
			' The pattern used is FormatDateShortPlusDay, the same one SetHistoryFields applies to
			' fields whose names contain Date.
			If (drwCurrent("FieldType") = Constants.UDFFieldType.Date AndAlso (Not Nz(drwCurrent("Value"), [String].Empty).Length = 0)) Then
				If IsDate(drwCurrent("Value")) Then
					dteCurrent = CDate(drwCurrent("Value"))
				End If
				drwCurrent("Value") = Format(dteCurrent, Globals.Variables.TELLERAUser.FormatDateShortPlusDay)
			End If
		Next

		dac.Dispose()
		dac = Nothing
		prm = Nothing

		Return dvwData
	End Function

	Public Shared Function WebText(ByVal intParentType As Constants.WebTextParentType) As DataView
		Return WebText(intParentType, False)
	End Function

	Public Shared Function WebText(ByVal intParentType As Constants.WebTextParentType, ByVal blnShowObsolete As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim strFilter As String = String.Empty
		Dim dvwData As DataView

		' LIKE 'x%' keeps lookup keys that start with the prefix GetWebTextParentType returns.
		' Choosing a type keeps only its keys, and None keeps every type. Each unlicensed module
		' then removes keys with its prefix. Clauses are joined with AND.
		If intParentType <> Constants.WebTextParentType.None Then
			strFilter = "[Lookup Key] LIKE '" & Globals.Functions.GetWebTextParentType(intParentType) & "%'"
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then
			If strFilter = String.Empty Then
				strFilter = "[Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.Kiosk) & "%'"
			Else
				strFilter &= " AND [Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.Kiosk) & "%'"
			End If
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
			If strFilter = String.Empty Then
				strFilter = "[Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.Campus) & "%'"
			Else
				strFilter &= " AND [Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.Campus) & "%'"
			End If
		End If

		If Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.FloorPlandesigner) Then
			If strFilter = String.Empty Then
				strFilter = "[Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.FloorPlan) & "%'"
			Else
				strFilter &= " AND [Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.FloorPlan) & "%'"
			End If
		End If

		' Obsolete text is hidden unless asked for. The two-argument overload asks for it only
		' when blnShowObsolete is True.
		If Not blnShowObsolete Then
			If strFilter = String.Empty Then
				strFilter = "Obsolete = 0"
			Else
				strFilter &= " AND Obsolete = 0"
			End If
		End If

		' With type None, Kiosk unlicensed, Campus and FloorPlandesigner licensed and obsolete
		' text hidden, the filter reads [Lookup Key] NOT LIKE followed by the Kiosk prefix and %,
		' then AND Obsolete = 0. The prefix is whatever GetWebTextParentType returns for Kiosk.
		dvwData = dac.Retrieve("tellera_COM_List_WebText", "Description", strFilter)

		dac.Dispose()

		Return dvwData
	End Function

	Public Shared Function WebText(ByVal intParentType As Constants.WebTextParentType, ByVal intParentTypeID As Constants.ParentType, ByVal intParentID As Integer) As DataView
		' Hides obsolete text by default.
		Return WebText(intParentType, intParentTypeID, intParentID, False)
	End Function

	Public Shared Function WebText(ByVal intParentType As Constants.WebTextParentType, ByVal intParentTypeID As Constants.ParentType, ByVal intParentID As Integer, ByVal blnShowObsolete As Boolean) As DataView
		Dim dac As New DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection
		Dim strFilter As String = String.Empty
		Dim dvwData As DataView

		' This overload checks no licenses. Under None, only web process templates exclude kiosk
		' keys; any other parent type limits the keys to that type's prefix.
		Select Case intParentType
			Case Constants.WebTextParentType.None
				If intParentTypeID = Constants.ParentType.WebProcessTemplate Then
					If strFilter = String.Empty Then
						strFilter = "[Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.Kiosk) & "%'"
					Else
						strFilter &= " AND [Lookup Key] NOT LIKE '" & Globals.Functions.GetWebTextParentType(Constants.WebTextParentType.Kiosk) & "%'"
					End If
				End If
			Case Else
				strFilter = "[Lookup Key] LIKE '" & Globals.Functions.GetWebTextParentType(intParentType) & "%'"
		End Select

		If Not blnShowObsolete Then
			If strFilter = String.Empty Then
				strFilter = "Obsolete = 0"
			Else
				strFilter &= " AND Obsolete = 0"
			End If
		End If

		prm = dac.ParameterCollection

		prm.Add("@ParentID", SqlDbType.Int).Value = intParentID
		prm.Add("@ParentTypeID", SqlDbType.Int).Value = intParentTypeID

		' Unlike the list procedure in the two-argument overload, this edit procedure also
		' receives @ParentID and @ParentTypeID. The type and obsolete filter still narrows the
		' rows it returns.
		dvwData = dac.Retrieve("tellera_CFG_Edit_WebText", "Description", strFilter, prm)

		dac.Dispose()
		dac = Nothing

		Return dvwData
	End Function

	''' <summary>
	''' Builds the checklist of a user's process rights, with columns Process Type (group heading),
	''' Description, ID, OriginalValue, Selected and Campus. OriginalValue and Selected start out
	''' equal, 1 when granted and 0 otherwise, so a caller can find changed rows by comparing the
	''' two.
	''' </summary>
	Public Shared Function UserSecurityProcesses(ByVal intID As Integer) As DataView
		Dim dvwData As New DataView
		Dim dtbList As New DataTable("Data")
		Dim drwRow As DataRow
		Dim drvItem As DataRowView
		Dim drdProcess As DataTableReader
		Dim intCurrent, intSelected As Integer
		Dim blnHide As Boolean
		Dim blnCampus As Boolean
		Dim dacDatabase As New DataAccessComponent
		Dim aintCurrentlySelected As New List(Of Constants.SecurityProcess)

		' The granted IDs are read once into a list. The reader is closed and the component
		' disposed before any row is built, and every row below is checked against that list.
		drdProcess = dacDatabase.ExecuteReader("SELECT ProcessID FROM tblUserProcess WHERE UserID = " & intID)

		While drdProcess.Read
			' Each ProcessID is converted with CInt and stored as a SecurityProcess. A number that
			' is not a defined member is still kept by value, which is how resource category IDs
			' can match this list further down.
			aintCurrentlySelected.Add(DirectCast(CInt(drdProcess("ProcessID")), Constants.SecurityProcess))
		End While
		drdProcess.Close()
		dacDatabase.Dispose()
		dacDatabase = Nothing
		drdProcess = Nothing

		dtbList.Columns.Add("Process Type", Type.GetType("System.String"))

		dtbList.Columns.Add("Description", Type.GetType("System.String"))

		dtbList.Columns.Add("ID", Type.GetType("System.Int32"))

		dtbList.Columns.Add("OriginalValue", Type.GetType("System.Int32"))

		dtbList.Columns.Add("Selected", Type.GetType("System.Int32"))

		dtbList.Columns.Add("Campus", Type.GetType("System.Boolean"))

		' Every SecurityProcess value becomes a row, except 0, -155 and the values hidden by
		' licensing below.
		For Each intCurrent In System.Enum.GetValues(GetType(Constants.SecurityProcess))
			If intCurrent <> 0 AndAlso intCurrent <> -155 Then
				blnHide = False
				blnCampus = False
				' blnHide is reset for every process and set only by these license or logo checks.
				' Processes not named here are always shown.
				Select Case DirectCast(intCurrent, Constants.SecurityProcess)
					Case Constants.SecurityProcess.CampusUseGroup
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CustomCode)
					Case Constants.SecurityProcess.CampusCustomCodeExport
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CustomCode)
					Case Constants.SecurityProcess.TELLERARoomAttributes
						' Hidden when the logo code is TELLERA.
						blnHide = TELLERASettings.LogoCode = LicenseEnums.LogoCode.TELLERA
					Case Constants.SecurityProcess.CampusCopyFromProductionToVirtualDatabase
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebSuite)
					Case Constants.SecurityProcess.CampusEditBadges
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus)
					Case Constants.SecurityProcess.CampusMoveDates
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus)
					Case Constants.SecurityProcess.CampusRevert
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus)
					Case Constants.SecurityProcess.CampusEditOrderDetailsOnMultipleCourses
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus)
					Case Constants.SecurityProcess.CampusEditFeaturesOnMultipleCourses
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus)
					Case Constants.SecurityProcess.CampusFloorPlans
						' Shown when either Campus or Kiosk is licensed; hidden only when both are
						' missing.
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) AndAlso Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk)
					Case Constants.SecurityProcess.CampusInfoView
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk)
					Case Constants.SecurityProcess.CampusRecordState
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk)
					Case Constants.SecurityProcess.AcademicProcesses
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Hyperfind)
					Case Constants.SecurityProcess.KioskSetup, Constants.SecurityProcess.FloorPlanSettings
						' Shown when either WebSuite or Kiosk is licensed.
						blnHide = Not (TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebSuite) OrElse TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk))
					Case Constants.SecurityProcess.ImportExportUtility
						blnHide = Not TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ImportExportUtility)
				End Select

				If Not blnHide Then
					drwRow = dtbList.NewRow()

					' Sets the group heading. Processes not listed fall under Settings. The Campus
					' flag is set only for the two campus groups.
					Select Case intCurrent
						Case Constants.SecurityProcess.GroupsOrderCategory, Constants.SecurityProcess.GroupsOrderCharge, Constants.SecurityProcess.GroupTypeCancelled, Constants.SecurityProcess.GroupTypeWaiting, Constants.SecurityProcess.GroupProfiles, Constants.SecurityProcess.GroupCheckinSetupCount, Constants.SecurityProcess.GroupsSharingResources, Constants.SecurityProcess.GroupsMoveDates, Constants.SecurityProcess.GroupsConvert, Constants.SecurityProcess.GroupsGenerate
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.Group)
						Case Constants.SecurityProcess.[DefineEditRateSchedules], Constants.SecurityProcess.PricingPlans, Constants.SecurityProcess.[DefineEditAccounts], Constants.SecurityProcess.[DefineEditCalculations], Constants.SecurityProcess.[PaymentsDepositsAdjustments], Constants.SecurityProcess.[DefineEditSalesCategories]
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.Financial)
						Case Constants.SecurityProcess.Attachments, Constants.SecurityProcess.CreateDeleteSubjects, Constants.SecurityProcess.Tickler
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.Attachments)
						Case Constants.SecurityProcess.ImportCampus, Constants.SecurityProcess.ImportCampusAdvanced, Constants.SecurityProcess.CampusCustomCodeExport, Constants.SecurityProcess.CampusCustomCodeImport, Constants.SecurityProcess.CampusUseGroup
							blnCampus = True
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.CampusGroup)
						Case Constants.SecurityProcess.CampusCopyFromProductionToVirtualDatabase, Constants.SecurityProcess.CampusEditBadges, Constants.SecurityProcess.CampusMoveDates, Constants.SecurityProcess.CampusRevert, Constants.SecurityProcess.CampusEditOrderDetailsOnMultipleCourses, Constants.SecurityProcess.CampusEditFeaturesOnMultipleCourses, Constants.SecurityProcess.CampusFloorPlans, Constants.SecurityProcess.CampusInfoView, Constants.SecurityProcess.CampusRecordState
							blnCampus = True
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.CampusUtilities)
						Case Constants.SecurityProcess.ADAPanel, Constants.SecurityProcess.ADARoom, Constants.SecurityProcess.ADARoomToEvent, Constants.SecurityProcess.ADAResourceExceptions, Constants.SecurityProcess.ADAShowTrackRoom, Constants.SecurityProcess.ADAUseResourceBlocking, Constants.SecurityProcess.AutomaticAreaAssignment, Constants.SecurityProcess.TELLERARoomAttributes, Constants.SecurityProcess.GroupsConversionException, Constants.SecurityProcess.WebGroupDetailsChargeInfoReadOnly, Constants.SecurityProcess.WebGroupDetailsChargeInfoReadOnly, Constants.SecurityProcess.WebServiceOrderInfoPanelSetupCount, Constants.SecurityProcess.WebGroupDetailsShowRoomDescriptionAlways, Constants.SecurityProcess.WebAllowRatePlansInServiceOnlyMode, Constants.SecurityProcess.WebGroupFeesAreEstimates, Constants.SecurityProcess.NewGroupDeclineIsCancel, Constants.SecurityProcess.WebRoomAttributes
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.Misc)
						Case Constants.SecurityProcess.Alerts, Constants.SecurityProcess.Events, Constants.SecurityProcess.ImportExportBuildings, Constants.SecurityProcess.ImportExportRooms, Constants.SecurityProcess.DataTranslation
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.SecurityAdmin)
						Case Constants.SecurityProcess.AcademicProcesses, Constants.SecurityProcess.CourseListAddCourse, Constants.SecurityProcess.CourseListViewCampusProfile, Constants.SecurityProcess.CourseListViewReservationSummary
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.UserInterface)
						Case Else
							drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.Settings)
					End Select

					drwRow(1) = Globals.Functions.GetSecurityProcess(DirectCast(intCurrent, Constants.SecurityProcess))

					' The ID is the raw enum value, the same number stored in ProcessID, so the
					' granted list is matched by value.
					drwRow(2) = intCurrent

					If aintCurrentlySelected.Contains(DirectCast(intCurrent, Constants.SecurityProcess)) Then
						intSelected = 1
					Else
						intSelected = 0
					End If

					drwRow(3) = intSelected

					drwRow(4) = intSelected

					drwRow(5) = blnCampus

					dtbList.Rows.Add(drwRow)
				End If
			End If
		Next

		' Resource categories other than type ROM are added as rows under the Resources heading.
		' Their category ID is looked up in the same granted list read from ProcessID, so a
		' category grant is stored as a process ID.
		For Each drvItem In List.Categories(Constants.CategoryParentType.Resource, intID)
			If Not drvItem("ResourceCategoryTypeCode") = "ROM" Then
				drwRow = dtbList.NewRow()

				drwRow(0) = Globals.Functions.GetSecurityProcessType(Constants.SecurityProcessType.Resources)
				drwRow(1) = drvItem("Description")

				drwRow(2) = drvItem("ID")

				' The category ID is cast to SecurityProcess only so Contains can compare it with
				' the granted list. An ID that is not a defined member still compares by its
				' number.
				If aintCurrentlySelected.Contains(DirectCast(CInt(drvItem("ID")), Constants.SecurityProcess)) Then
					intSelected = 1
				Else
					intSelected = 0
				End If

				drwRow(3) = intSelected

				drwRow(4) = intSelected

				' Resource category rows never carry the Campus flag.
				drwRow(5) = False

				dtbList.Rows.Add(drwRow)
			End If
		Next

		' AllowNew and AllowDelete are not set, so unlike the pick lists this view keeps the
		' DataView defaults, which allow adding and deleting rows.
		dvwData.Table = dtbList
		' Sorted by heading, then by description within each heading.
		dvwData.Sort = "Process Type, Description"

		Return dvwData
	End Function

	''' <summary>
	''' The IDs are literal source numbers, not constants, and they do not follow the order of the
	''' calls: 0 for the web client, 1 for the client, and 3 to 9 for the other sources. A new
	''' source needs a number not used here, and the alphabetical view hides the ID order.
	''' </summary>
	Public Shared Function TELLERAReservationSources() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "TELLERA Client", 1)

		' TELLERA Client, Reservation Import Utility and TELLERA Web Client are always listed; every
		' other source depends on its license.
		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.AIU) Then
			AddLocalRow(dtbTable, "Academic Import Utility", 8)
		End If

		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Campus) Then
			AddLocalRow(dtbTable, "TELLERA Campus", 5)
		End If

		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then
			AddLocalRow(dtbTable, "TELLERA Kiosk", 6)
		End If

		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.OutlookPlugin) Then
			AddLocalRow(dtbTable, "TELLERA for Outlook", 4)
		End If

		AddLocalRow(dtbTable, "Reservation Import Utility", 7)

		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebSuite) Then
			AddLocalRow(dtbTable, "Virtual TELLERA", 3)
		End If

		AddLocalRow(dtbTable, "TELLERA Web Client", 0)

		If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ZebraExtension) Then
			AddLocalRow(dtbTable, "TELLERA Room Sign", 9)
		End If

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

	''' <summary>
	''' The broader choice uses CampusNotificationMode.All, a member of this mode enum, not the
	''' shared Constants.All that the "(all)" rows elsewhere use.
	''' </summary>
	Public Shared Function CampusNotificationModes() As DataView
		Dim dtbTable As New DataTable("Data")
		Dim dvwData As New DataView

		dtbTable.Columns.Add("Description", Type.GetType("System.String"))
		dtbTable.Columns.Add("ID", Type.GetType("System.Int32"))

		AddLocalRow(dtbTable, "Bumped Bookings Only", Constants.CampusNotificationMode.BumpedOnly)

		AddLocalRow(dtbTable, "New Bookings And Bumped Bookings", Constants.CampusNotificationMode.All)

		dvwData.Table = dtbTable
		dvwData.Sort = "Description"
		dvwData.AllowNew = False
		dvwData.AllowDelete = False

		Return dvwData
	End Function

#End Region
End Class
