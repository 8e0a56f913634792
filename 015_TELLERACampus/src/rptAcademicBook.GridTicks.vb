' Lays out the time scale of the booking grid on this report's detail section. SetTicks turns the
' shared fields sngMin and intHours into a vertical step per quarter hour and places 97
' quarter-hour tick labels. It then aligns hour and half-hour lines on those labels, puts hour
' captions just above them, and hides every detail control that ends up below a fixed cutoff. The
' step is also stored in BookFifteenMinuteTicks, so other code can place bookings on the same
' scale. sngMin and intHours must be set before the call, because every position is derived from
' them.
Imports System.Drawing

Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Partial Public Class rptAcademicBook
	Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Super Ugly Code to Create the Grid"

	''' <summary>
	''' Every position is set outright, so calling this again rebuilds the whole scale from the
	''' current fields. The final loop only hides controls and never makes any visible again, so a
	''' control hidden by an earlier call stays hidden.
	''' </summary>
	Private Sub SetTicks()
		Try
			' The quarter-hour step is sngMin scaled by 24 over intHours. With intHours of 24 the
			' step equals sngMin, and with 12 it doubles, so fewer hours spread the same 96 steps
			' over a taller grid. An intHours of zero does not throw here, because Single division
			' yields infinity.
			Dim flt15Min As Single = sngMin * (24.0F / CType(intHours, Single))
			' Stored so that booking blocks can be drawn with the same step and stay aligned to
			' the tick labels.
			BookFifteenMinuteTicks = flt15Min
			' sngMin acts as a top margin, so tick k lands at sngMin plus k steps. For example,
			' sngMin 0.05 and intHours 12 give a step of 0.1, which puts lblTick1 at 0.45 and
			' lblTick24 at 9.65.
			lblTick0.Top = sngMin
			lblTick015.Top = sngMin + flt15Min
			lblTick030.Top = sngMin + (flt15Min * 2)
			lblTick045.Top = sngMin + (flt15Min * 3)
			lblTick1.Top = sngMin + (flt15Min * 4)
			lblTick115.Top = sngMin + (flt15Min * 5)
			lblTick130.Top = sngMin + (flt15Min * 6)
			lblTick145.Top = sngMin + (flt15Min * 7)
			lblTick2.Top = sngMin + (flt15Min * 8)
			lblTick215.Top = sngMin + (flt15Min * 9)
			lblTick230.Top = sngMin + (flt15Min * 10)
			lblTick245.Top = sngMin + (flt15Min * 11)
			lblTick3.Top = sngMin + (flt15Min * 12)
			lblTick315.Top = sngMin + (flt15Min * 13)
			lblTick330.Top = sngMin + (flt15Min * 14)
			lblTick345.Top = sngMin + (flt15Min * 15)
			lblTick4.Top = sngMin + (flt15Min * 16)
			lblTick415.Top = sngMin + (flt15Min * 17)
			lblTick430.Top = sngMin + (flt15Min * 18)
			lblTick445.Top = sngMin + (flt15Min * 19)
			lblTick5.Top = sngMin + (flt15Min * 20)
			lblTick515.Top = sngMin + (flt15Min * 21)
			lblTick530.Top = sngMin + (flt15Min * 22)
			lblTick545.Top = sngMin + (flt15Min * 23)
			lblTick6.Top = sngMin + (flt15Min * 24)
			lblTick615.Top = sngMin + (flt15Min * 25)
			lblTick630.Top = sngMin + (flt15Min * 26)
			lblTick645.Top = sngMin + (flt15Min * 27)
			lblTick7.Top = sngMin + (flt15Min * 28)
			lblTick715.Top = sngMin + (flt15Min * 29)
			lblTick730.Top = sngMin + (flt15Min * 30)
			lblTick745.Top = sngMin + (flt15Min * 31)
			lblTick8.Top = sngMin + (flt15Min * 32)
			lblTick815.Top = sngMin + (flt15Min * 33)
			lblTick830.Top = sngMin + (flt15Min * 34)
			lblTick845.Top = sngMin + (flt15Min * 35)
			lblTick9.Top = sngMin + (flt15Min * 36)
			lblTick915.Top = sngMin + (flt15Min * 37)
			lblTick930.Top = sngMin + (flt15Min * 38)
			lblTick945.Top = sngMin + (flt15Min * 39)
			lblTick10.Top = sngMin + (flt15Min * 40)
			lblTick1015.Top = sngMin + (flt15Min * 41)
			lblTick1030.Top = sngMin + (flt15Min * 42)
			lblTick1045.Top = sngMin + (flt15Min * 43)
			lblTick11.Top = sngMin + (flt15Min * 44)
			lblTick1115.Top = sngMin + (flt15Min * 45)
			lblTick1130.Top = sngMin + (flt15Min * 46)
			lblTick1145.Top = sngMin + (flt15Min * 47)
			lblTick12.Top = sngMin + (flt15Min * 48)
			lblTick1215.Top = sngMin + (flt15Min * 49)
			lblTick1230.Top = sngMin + (flt15Min * 50)
			lblTick1245.Top = sngMin + (flt15Min * 51)
			lblTick13.Top = sngMin + (flt15Min * 52)
			lblTick1315.Top = sngMin + (flt15Min * 53)
			lblTick1330.Top = sngMin + (flt15Min * 54)
			lblTick1345.Top = sngMin + (flt15Min * 55)
			lblTick14.Top = sngMin + (flt15Min * 56)
			lblTick1415.Top = sngMin + (flt15Min * 57)
			lblTick1430.Top = sngMin + (flt15Min * 58)
			lblTick1445.Top = sngMin + (flt15Min * 59)
			lblTick15.Top = sngMin + (flt15Min * 60)
			lblTick1515.Top = sngMin + (flt15Min * 61)
			lblTick1530.Top = sngMin + (flt15Min * 62)
			lblTick1545.Top = sngMin + (flt15Min * 63)
			lblTick16.Top = sngMin + (flt15Min * 64)
			lblTick1615.Top = sngMin + (flt15Min * 65)
			lblTick1630.Top = sngMin + (flt15Min * 66)
			lblTick1645.Top = sngMin + (flt15Min * 67)
			lblTick17.Top = sngMin + (flt15Min * 68)
			lblTick1715.Top = sngMin + (flt15Min * 69)
			lblTick1730.Top = sngMin + (flt15Min * 70)
			lblTick1745.Top = sngMin + (flt15Min * 71)
			lblTick18.Top = sngMin + (flt15Min * 72)
			lblTick1815.Top = sngMin + (flt15Min * 73)
			lblTick1830.Top = sngMin + (flt15Min * 74)
			lblTick1845.Top = sngMin + (flt15Min * 75)
			lblTick19.Top = sngMin + (flt15Min * 76)
			lblTick1915.Top = sngMin + (flt15Min * 77)
			lblTick1930.Top = sngMin + (flt15Min * 78)
			lblTick1945.Top = sngMin + (flt15Min * 79)
			lblTick20.Top = sngMin + (flt15Min * 80)
			lblTick2015.Top = sngMin + (flt15Min * 81)
			lblTick2030.Top = sngMin + (flt15Min * 82)
			lblTick2045.Top = sngMin + (flt15Min * 83)
			lblTick21.Top = sngMin + (flt15Min * 84)
			lblTick2115.Top = sngMin + (flt15Min * 85)
			lblTick2130.Top = sngMin + (flt15Min * 86)
			lblTick2145.Top = sngMin + (flt15Min * 87)
			lblTick22.Top = sngMin + (flt15Min * 88)
			lblTick2215.Top = sngMin + (flt15Min * 89)
			lblTick2230.Top = sngMin + (flt15Min * 90)
			lblTick2245.Top = sngMin + (flt15Min * 91)
			lblTick23.Top = sngMin + (flt15Min * 92)
			lblTick2315.Top = sngMin + (flt15Min * 93)
			lblTick2330.Top = sngMin + (flt15Min * 94)
			lblTick2345.Top = sngMin + (flt15Min * 95)
			' Tick 96 marks the end of the 24th hour, so 97 labels bound 96 quarter-hour slots.
			lblTick24.Top = sngMin + (flt15Min * 96)

			' Only the hour and half-hour marks get a line, 49 in all. Each line copies its tick
			' label's Top, so these assignments must run after the labels are placed.
			lblTick0Line.Top = lblTick0.Top
			lblTick030Line.Top = lblTick030.Top
			lblTick1Line.Top = lblTick1.Top
			lblTick130Line.Top = lblTick130.Top
			lblTick2Line.Top = lblTick2.Top
			lblTick230Line.Top = lblTick230.Top
			lblTick3Line.Top = lblTick3.Top
			lblTick330Line.Top = lblTick330.Top
			lblTick4Line.Top = lblTick4.Top
			lblTick430Line.Top = lblTick430.Top
			lblTick5Line.Top = lblTick5.Top
			lblTick530Line.Top = lblTick530.Top
			lblTick6Line.Top = lblTick6.Top
			lblTick630Line.Top = lblTick630.Top
			lblTick7Line.Top = lblTick7.Top
			lblTick730Line.Top = lblTick730.Top
			lblTick8Line.Top = lblTick8.Top
			lblTick830Line.Top = lblTick830.Top
			lblTick9Line.Top = lblTick9.Top
			lblTick930Line.Top = lblTick930.Top
			lblTick10Line.Top = lblTick10.Top
			lblTick1030Line.Top = lblTick1030.Top
			lblTick11Line.Top = lblTick11.Top
			lblTick1130Line.Top = lblTick1130.Top
			lblTick12Line.Top = lblTick12.Top
			lblTick1230Line.Top = lblTick1230.Top
			lblTick13Line.Top = lblTick13.Top
			lblTick1330Line.Top = lblTick1330.Top
			lblTick14Line.Top = lblTick14.Top
			lblTick1430Line.Top = lblTick1430.Top
			lblTick15Line.Top = lblTick15.Top
			lblTick1530Line.Top = lblTick1530.Top
			lblTick16Line.Top = lblTick16.Top
			lblTick1630Line.Top = lblTick1630.Top
			lblTick17Line.Top = lblTick17.Top
			lblTick1730Line.Top = lblTick1730.Top
			lblTick18Line.Top = lblTick18.Top
			lblTick1830Line.Top = lblTick1830.Top
			lblTick19Line.Top = lblTick19.Top
			lblTick1930Line.Top = lblTick1930.Top
			lblTick20Line.Top = lblTick20.Top
			lblTick2030Line.Top = lblTick2030.Top
			lblTick21Line.Top = lblTick21.Top
			lblTick2130Line.Top = lblTick2130.Top
			lblTick22Line.Top = lblTick22.Top
			lblTick2230Line.Top = lblTick2230.Top
			lblTick23Line.Top = lblTick23.Top
			lblTick2330Line.Top = lblTick2330.Top
			lblTick24Line.Top = lblTick24.Top

			' Subtracting sngMin puts each hour caption one margin above its tick. In the example
			' above, lblHour1 sits at 0.4 while lblTick1 sits at 0.45, and lblHour0 always sits at
			' 0.
			lblHour0.Top = lblTick0.Top - sngMin
			lblHour1.Top = lblTick1.Top - sngMin
			lblHour2.Top = lblTick2.Top - sngMin
			lblHour3.Top = lblTick3.Top - sngMin
			lblHour4.Top = lblTick4.Top - sngMin
			lblHour5.Top = lblTick5.Top - sngMin
			lblHour6.Top = lblTick6.Top - sngMin
			lblHour7.Top = lblTick7.Top - sngMin
			lblHour8.Top = lblTick8.Top - sngMin
			lblHour9.Top = lblTick9.Top - sngMin
			lblHour10.Top = lblTick10.Top - sngMin
			lblHour11.Top = lblTick11.Top - sngMin
			lblHour12.Top = lblTick12.Top - sngMin
			lblHour13.Top = lblTick13.Top - sngMin
			lblHour14.Top = lblTick14.Top - sngMin
			lblHour15.Top = lblTick15.Top - sngMin
			lblHour16.Top = lblTick16.Top - sngMin
			lblHour17.Top = lblTick17.Top - sngMin
			lblHour18.Top = lblTick18.Top - sngMin
			lblHour19.Top = lblTick19.Top - sngMin
			lblHour20.Top = lblTick20.Top - sngMin
			lblHour21.Top = lblTick21.Top - sngMin
			lblHour22.Top = lblTick22.Top - sngMin
			lblHour23.Top = lblTick23.Top - sngMin
			lblHour24.Top = lblTick24.Top - sngMin
			' Walks every control in Detail, not just the grid controls, so any control placed
			' below the cutoff is hidden as well.
			For Each ctlControl As DataDynamics.ActiveReports.ARControl In Detail.Controls
				' Hides controls whose Top exceeds 6.656, which cuts the scale off at that height.
				' With the example step of 0.1, tick 66 at 6.65 stays visible, while ticks from 67
				' onward (Top 6.75 and above) are hidden. Only Top is checked, so a control that
				' starts just above the cutoff can still extend past it.
				If ctlControl.Top > 6.656 Then
					ctlControl.Visible = False
				End If
			Next

		Catch ex As Exception
			' Any exception, for example from setting a position, stops the layout at that step.
			' Controls handled earlier keep their new positions and later ones are left untouched.
			' The exception is passed to Functions.ErrorHandler and is not rethrown here.
			Functions.ErrorHandler(ex)
		End Try
	End Sub

#End Region

End Class
