' Computes radioactive decay for the form: CalcDecay solves for the missing activity or the
' missing time from the entered values, CalcMotherDaughter evaluates the Bateman chain formula for
' a mother nuclide and its daughters, and PaintChart plots the lstDecay table on an activity chart
' and an atom chart. GetValues copies the form inputs (direction, activities, interval count,
' duration in days, percentage) into shared fields that the other routines read, so it runs before
' each calculation and inside InitChart. GetNuc loads a nuclide into oNuc after resetting the form
' through ClearData, and CalcDecay only beeps until oNuc is set. InitChart rebuilds both charts
' with one empty placeholder series and new data tables, and PaintChart calls it before adding one
' series per nuclide column. FormatAkt and FormatAkt2 turn numbers into display strings chosen by
' magnitude.
Imports IBGBFSODL
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports JALSANIXUtil
Partial Public Class frmZerfall
	Inherits System.Windows.Forms.Form

#Region "Zerfallsmethoden"

#Region "Rechenroutinen"
	''' <summary>
	''' Works in two modes chosen by optCalcMode: index 0 takes both times and one activity and gets
	''' the other activity from CalcActivity, while the other mode takes both activities and one
	''' time and solves for the missing time. Both modes then rebuild the interval from the date and
	''' time fields, show it, pick a duration unit and repaint.
	''' </summary>
	Private Sub CalcDecay()

		Dim rAct As Double = 0
		Dim rHWZ As Double = 0
		Dim rDuration As Double = 0
		Dim rTimeDiff As Double = 0
		Dim lError As Integer = 0
		Dim sError As String = ""
		Dim sValue As String = ""
		Dim dteStart As DateTime = Now
		Dim dteActTime As DateTime
		Dim dteEndTime As DateTime

		dteActTime = dteStart 'dummy
		dteEndTime = dteStart

		' Without a nuclide loaded by GetNuc there is no half-life to work with.
		If IsNothing(oNuc) Then Beep() : Exit Sub

		' Refreshes bForward, rActStart and rActEnd from the controls before they are checked
		' below.
		GetValues()

		sNuc = oNuc.Item("Name").ToString
		' HWZDays is the half-life in days, so every duration and AddDays call below is in days.
		rHWZ = CType(oNuc.Item("HWZDays"), Double)
		sError = ""
		If optCalcMode.CheckedIndex = 0 Then
			' Each failing check overwrites sError, so only the last one is shown; with an invalid
			' end and a zero activity only the activity message appears.
			If Not IsDate(dteBeginn.Text) Or Not IsDate(timBeginn.Text) Then sError = "Ungültiger Beginn"
			If Not IsDate(dteEnde.Text) Or Not IsDate(timEnde.Text) Then sError = "Ungültiges Ende"
			' Only the activity on the known side must be nonzero; the other side is the result.
			If bForward AndAlso rActStart = 0 Then sError = "Ungültige Beginn-Aktivität"
			If Not bForward AndAlso rActEnd = 0 Then sError = "Ungültige Ende-Aktivität"
			If Len(sError) > 0 Then
				MessageBoxEx.Show(sError, "Fehleingabe")
				Exit Sub
			End If
			'Zeitpunkt errechnen
			dteStart = CType(dteBeginn.Text & " " & timBeginn.Text, DateTime)
			dteEndTime = CType(dteEnde.Text & " " & timEnde.Text, DateTime)

			' A zero-length span passes; only an end before the start is rejected.
			If DateTime.Compare(dteEndTime, dteStart) < 0 Then
				'Endezeitpunkt liegt vor dem Beginnzeitpunkt
				sError = "Endezeitpunkt liegt vor Beginnzeitpunkt"
				MessageBoxEx.Show(sError, "Fehleingabe")
				Exit Sub
			End If
			If bForward Then
				rAct = rActStart
			Else
				rAct = rActEnd
			End If
			' A nonzero lError blanks the result box instead of showing a number.
			rAct = CalcActivity(dteStart, dteEndTime, rHWZ, rAct, bForward, lError)
			If lError = 0 Then
				sValue = Format(rAct, sFmt)
			Else
				sValue = ""
			End If
			If bForward Then
				txtAktEnde.Text = sValue
			Else
				txtAktBeginn.Text = sValue
			End If
		Else
			If bForward Then
				If Not IsDate(dteBeginn.Text) Or Not IsDate(timBeginn.Text) Then sError = "Ungültiger Beginn"
				' Activity only falls over time, so the start value must be at least the end
				' value; this keeps the log ratio below at or under zero and the duration
				' non-negative.
				If rActStart < rActEnd Then sError = "Beginn-Aktivität < Ende-Aktivität"
			Else
				If Not IsDate(dteEnde.Text) Or Not IsDate(timEnde.Text) Then sError = "Ungültiges Ende"
				If rActStart < rActEnd Then sError = "Beginn-Aktivität < Ende-Aktivität"
			End If
			' These zero checks run after the order checks so their messages win, and they keep
			' the ratio below finite.
			If rActStart = 0 Then sError = "Ungültige Beginn-Aktivität"
			If rActEnd = 0 Then sError = "Ungültige Ende-Aktivität"
			If Len(sError) > 0 Then
				MessageBoxEx.Show(sError, "Fehleingabe")
				Exit Sub
			End If
			' Solves A_end = A_start * 2^(-t/T) for t. Example: 100 to 25 with T = 10 days gives
			' -ln(0.25) * 10 / ln 2 = 20 days.
			rDuration = (-Math.Log(rActEnd / rActStart) * rHWZ) / (Math.Log(2))
			If bForward Then
				' Zerfallzeit
				dteStart = CType(dteBeginn.Text & " " & timBeginn.Text, DateTime)
				dteEndTime = dteStart.AddDays(rDuration)
				dteEnde.Text = dteEndTime.ToLongDateString
				timEnde.Text = dteEndTime.ToString("T")
			Else
				'Startzeitpunkt ermitteln
				rDuration = rDuration * -1
				dteEndTime = CType(dteEnde.Text & " " & timEnde.Text, DateTime)
				dteActTime = dteEndTime.AddDays(rDuration)
				dteBeginn.Text = dteActTime.ToLongDateString
				timBeginn.Text = dteActTime.ToString("T")
			End If
		End If
		'=================================== Ausgabe aufbereiten ===========================================================
		dteStart = CType(dteBeginn.Text & " " & timBeginn.Text, DateTime)
		dteEndTime = CType(dteEnde.Text & " " & timEnde.Text, DateTime)
		' CalcTimeDiff fills the shared uDTDiff whose parts drive the display and the unit choice
		' below.
		CalcTimeDiff(dteStart, dteEndTime, uDTDiff)
		rTimeDiff = (dteEndTime - dteStart).TotalDays
		lblYear.Text = Format(uDTDiff.Years, "0")
		lblDay.Text = Format(uDTDiff.Days, "0")
		' A fixed date lets the "T" pattern format the hour, minute and second parts as a time of
		' day.
		Dim sDTime As String = "01/01/1900 " & Format(uDTDiff.Hours, "00") & ":" & Format(uDTDiff.Minutes, "00") & ":" & Format(uDTDiff.Seconds, "00")
		lblTime.Text = Format(CType(sDTime, DateTime), "T")
		' The largest nonzero part picks the unit: years, else days, else hours when there are any
		' hours or minutes, else seconds. Example: 0 y, 0 d, 2 h 30 min gives 2.5 with "h"
		' selected.
		If uDTDiff.Years > 0 Then
			rTimeDiff = uDTDiff.Years + (uDTDiff.Days / 365) + (uDTDiff.Minutes / 525600)
			rTimeDiff = uDTDiff.TotalYears
			cmbZIntervall.SelectedIndex = cmbZIntervall.FindString("y")
		Else
			If uDTDiff.Days > 0 Then
				rTimeDiff = uDTDiff.TotalDays
				cmbZIntervall.SelectedIndex = cmbZIntervall.FindString("d")
			Else
				' This seconds value survives only when hours and minutes are both zero.
				rTimeDiff = (uDTDiff.Minutes * 60) + uDTDiff.Seconds
				cmbZIntervall.SelectedIndex = cmbZIntervall.FindString("s")
				If uDTDiff.Minutes > 0 Or uDTDiff.Hours > 0 Then
					rTimeDiff = uDTDiff.Hours + uDTDiff.Minutes / 60 + uDTDiff.Seconds / 3600
					cmbZIntervall.SelectedIndex = cmbZIntervall.FindString("h")
				End If
			End If
		End If
		txtZIDauer.Text = FormatAkt(rTimeDiff.ToString)
		' The box ends up holding rTimeDiff in the unit selected above; GetValues reads this pair
		' back and converts it to days with CUnitTime2Day.
		txtZIDauer.Text = rTimeDiff.ToString

		'_______ Grafik malen _________
		Call PaintDecay()

	End Sub

	'Berechnung zum Mutternuklid
	Private Sub CalcMotherDaughter(ByRef lstNucs As List(Of clsNuclide), rAct As Double, rDays As Double, lNucs As Integer)

		'lstNucs enthält alle möglichen Informationen über das Mutternuklid und alle Tochternuklide bis zum stabilen Nuklid.
		'Bestimmt werden sollen Atoanzahl und Aktivität vom Anfang bis zum Ende sowie das Zeitinterval zwischen Start und Ende
		'Dazu wird als interne Variable der Summationsweg berechnet

		If rAct = 0 Or lNucs = 0 Or lstNucs.Count < 1 Then Exit Sub
		' Arrays are sized lNucs + 1 and used from index 1, so index i is the i-th chain member;
		' index 0 only carries rEn(0) = 1. lNucs must not exceed lstNucs.Count, or Item(i - 1)
		' throws.
		Dim rLambdaA(lNucs) As Double
		Dim rLambdaA_Product(lNucs) As Double
		Dim rLambdaAi_Lambdaj(lNucs, lNucs) As Double
		Dim rEn(lNucs) As Double
		Dim i As Integer
		Dim j As Integer = 0
		Dim k As Integer = 0
		'Schritt 1
		For i = 1 To lNucs
			' Decay constant of each member from its half-life; rDays must be in the same time
			' unit as HWZ.
			rLambdaA(i) = Math.Log(2) / lstNucs.Item(i - 1).HWZ
		Next
		rEn(0) = 1
		'Schritt 2
		For i = 1 To lNucs
			' rLambdaA_Product(i) is the product of lambda 1 .. i-1; for the mother the
			' empty product stays 1.
			rLambdaA_Product(i) = 1
			' Multiplies the decay constants of all members before member i.
			For j = 1 To i - 1
				rLambdaA_Product(i) = rLambdaA_Product(i) * rLambdaA(j)
			Next
			' Denominator for term j: product over k <= i, k <> j, of (lambda k - lambda j), which
			' is 1 for the mother. Two members with the same half-life make a factor zero, so
			' half-lives within the chain must differ.
			For j = 1 To i
				rLambdaAi_Lambdaj(i, j) = 1
				For k = 1 To i
					If Not (k = j) Then
						rLambdaAi_Lambdaj(i, j) = rLambdaAi_Lambdaj(i, j) * (rLambdaA(k) - rLambdaA(j))
					End If
				Next
			Next
		Next
		'Schritt 3
		For i = 1 To lNucs
			rEn(i) = 0
			For j = 1 To i
				' Adds e^(-lambda j * t) divided by its denominator for every member up to i.
				rEn(i) = rEn(i) + Math.Exp(-rLambdaA(j) * rDays) / rLambdaAi_Lambdaj(i, j)
			Next
			' Atoms is the count for one initial mother atom and no initial daughters. Example for
			' the mother: product 1 and denominator 1, so Atoms = e^(-lambda1 * t).
			lstNucs.Item(i - 1).Atoms = rLambdaA_Product(i) * rEn(0) * rEn(i)
			' rAct / lambda1 turns the starting mother activity into a starting atom count, so
			' Activity = lambda i * N i at the real scale while Atoms stays per mother atom; for
			' the mother this gives rAct * e^(-lambda1 * t).
			lstNucs.Item(i - 1).Activity = lstNucs.Item(i - 1).Atoms * rLambdaA(i) * (rAct / rLambdaA(1))

		Next


	End Sub


	''' <summary>
	''' Removes series from the end of each chart until none are left; InitChart calls this after
	''' setting the axes and before adding its placeholder series.
	''' </summary>
	Private Sub ClearCharts()

		Dim chtTemp As UltraChart = chtAktivitaet
		While chtTemp.Series.Count > 0
			chtTemp.Series.Remove(chtTemp.Series.Item(chtTemp.Series.Count - 1))
		End While
		chtTemp = Nothing
		chtTemp = chtAtome
		While chtTemp.Series.Count > 0
			chtTemp.Series.Remove(chtTemp.Series.Item(chtTemp.Series.Count - 1))
		End While
		chtTemp = Nothing
	End Sub

	''' <summary>
	''' Empties the results before a new nuclide is loaded; InitChart here also reruns GetValues and
	''' rebuilds both charts.
	''' </summary>
	Private Sub ClearData()

		lblHWZ.Text = ""
		lsvNuklide.Items.Clear()
		lblTimeAxis.Text = ""
		InitChart()
		dtDecay.Clear()
	End Sub

	'formatiert Aktivität bzw. Atomanzahl in String
	Private Function FormatAkt(ByVal sValue As String) As String

		' Takes text so the exponent can be checked before parsing, so magnitudes beyond E+99 or
		' E-99 return fixed text; non-numeric input is formatted as "0".
		Dim rValue As Double = 0
		Dim sFormat As String = ""
		Dim lPos As Integer = 0
		Dim sExp As String = ""
		Dim iExp As Integer = 0

		If Not IsNumeric(sValue) Then
			sValue = "0"
		End If

		' Upper-casing lets a lowercase "e" match the search below.
		sValue = sValue.ToUpper
		lPos = InStr(sValue, "E", CompareMethod.Binary)  'Position des E bestimmen
		If lPos > 0 Then
			sExp = Mid(sValue, lPos + 1).Trim
			If sExp = "" Then
				sExp = "0"
			End If
			' Example: "1.5E-120" gives iExp = -120 and returns "< 1E-99".
			iExp = Convert.ToInt32(sExp)
			If iExp < -99 Then
				Return "< 1E-99"
			End If
			If iExp > 99 Then
				Return "> 1E99"
			End If
		End If
		rValue = Convert.ToDouble(sValue)
		' Values below 1, negatives included, get scientific notation, [1, 1000) three decimals,
		' [1000, 1E7) a whole number, and 1E7 and above scientific; 12345.6 gives "12346". The
		' zero rule comes last so it overrides the first one.
		If rValue < 1 Then sFormat = "0.000E-00"
		If rValue >= 1 And rValue < 1000 Then sFormat = "0.000"
		If rValue >= 1000 And rValue < 10000000 Then sFormat = "0"
		If rValue >= 10000000 Then sFormat = "0.000E+00"
		If rValue = 0 Then sFormat = "0"
		Return Format(rValue, sFormat)

	End Function

	''' <summary>
	''' Anything under 1E-09, zero and negatives included, becomes fixed text; [1E-09, 1E-03) and
	''' values above 1E+09 go through FormatSci; values above 1000 up to 1E+09 become whole numbers;
	''' the rest get three decimals, so 1000 itself shows "1000.000".
	''' </summary>
	Private Function FormatAkt2(ByVal rValue As Double) As String

		'formatiert Aktivität für Ausgabetabelle
		If rValue < 1.0E-09 Then
			Return "< 1E-09"
		Else
			If rValue < 1.0E-03 Or rValue > 1.0E+09 Then
				Return FormatSci(rValue, "0.000E-00")
			Else
				If rValue > 1000.0 Then
					Return Format(rValue, "0")
				Else
					Return Format(rValue, "0.000")
				End If
			End If
		End If

	End Function

	''' <summary>
	''' ClearData runs first, so a failed lookup leaves the form empty and oNuc Nothing, which makes
	''' CalcDecay beep.
	''' </summary>
	Private Sub GetNuc()

		Dim rHWZ As Double
		Dim lIndex As Integer

		Call ClearData()

		'Abfrage der Datenbank
		sNuc = Trim(txtNuklid.Text)
		oNuc = ReadNuclide(sNuc)
		If IsNothing(oNuc) Then
			Beep()
			Exit Sub
		End If

		'=====================  Messreihe belegen =====================================
		txtNuklid.Text = oNuc.Item("Name").ToString
		lblHWZ.Text = oNuc.Item("HWZWert").ToString & " " & oNuc.Item("HWZEinheit").ToString
		' Maps the unit letter to the axis caption; any other letter leaves the caption empty from
		' ClearData.
		Select Case oNuc.Item("HWZEinheit").ToString.ToLower
			Case "y"
				lblTimeAxis.Text = "Jahre"
			Case "d"
				lblTimeAxis.Text = "Tage"
			Case "h"
				lblTimeAxis.Text = "Stunden"
			Case "m"
				lblTimeAxis.Text = "Minuten"
			Case "s"
				lblTimeAxis.Text = "Sekunden"
		End Select
		lngAnzahl.Value = 30  'Aufzeichnung über 30 Intervalle
		txtZIDauer.Text = "0"
		Try
			' The default duration is ten half-lives in the nuclide's own unit, e.g. 5.27 y gives
			' "52.700" with "y" selected below; a non-numeric HWZWert leaves "0" in the box.
			rHWZ = Convert.ToDouble(oNuc.Item("HWZWert")) * 10
			txtZIDauer.Text = FormatAkt(rHWZ.ToString)   '10 * HWZ als Default ansetzen
		Catch ex As Exception

		End Try

		' FindString matches by item prefix; with no match the first item is used.
		lIndex = cmbZIntervall.FindString(oNuc.Item("HWZEinheit").ToString.ToLower)
		If lIndex < 0 Then lIndex = 0
		cmbZIntervall.SelectedIndex = lIndex
		cmbProzent.SelectedIndex = 0


	End Sub

	''' <summary>
	''' Copies the controls into the shared fields read by CalcDecay, InitChart and PaintChart.
	''' </summary>
	Private Sub GetValues()

		Dim sVal As String
		bForward = (optDirection.CheckedIndex = 0)
		rActStart = CTextBoxToDouble(txtAktBeginn)
		rActEnd = CTextBoxToDouble(txtAktEnde)
		' lIntervalle also sets the X axis range in InitChart.
		lIntervalle = CType(lngAnzahl.Value, Integer)
		'Dauer für 1 Intervall in Tagen
		sTimeUnit = ""
		' Reset first, so a missing unit or a non-numeric duration leaves both at 0.
		rDauer = 0
		rDauerIntervall = 0
		Try
			' Exit Sub leaves the whole method, so with no unit selected rProzent below keeps its
			' previous value.
			If IsNothing(cmbZIntervall.SelectedItem) Then Exit Sub
			sTimeUnit = cmbZIntervall.SelectedItem.ToString
			sVal = txtZIDauer.Text
			If IsNumeric(sVal) Then
				rDauer = Convert.ToDouble(sVal)
				' rDauerIntervall stays in the selected unit while rDauer is converted to days; 30
				' in "d" with 30 intervals gives 1 per interval.
				rDauerIntervall = rDauer / lIntervalle
				'Umsetzen in Tage
				rDauer = CUnitTime2Day(rDauer, sTimeUnit)
			End If
		Catch ex As Exception

		End Try
		'Prozent
		rProzent = 1
		Try
			' The percentage entry becomes a fraction, "10" gives 0.1; with no selection or a
			' non-numeric item rProzent stays 1.
			rProzent = Convert.ToDouble(cmbProzent.SelectedItem.ToString) / 100
		Catch ex As Exception

		End Try

	End Sub

	''' <summary>
	''' GetValues runs first because lIntervalle sets the X range of both charts, 0 to lIntervalle
	''' with a tick every 1.
	''' </summary>
	Private Sub InitChart()

		Dim i As Integer = 0
		Dim sFieldY As String = ""
		Dim chartarea1 As Infragistics.UltraChart.Resources.Appearance.ChartArea = New Infragistics.UltraChart.Resources.Appearance.ChartArea()
		Dim chartarea2 As Infragistics.UltraChart.Resources.Appearance.ChartArea = New Infragistics.UltraChart.Resources.Appearance.ChartArea()
		Call GetValues()
		With chtAktivitaet
			.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ScatterChart
			.CompositeChart.ChartAreas.Clear()
			.CompositeChart.ChartAreas.Add(chartarea1)
			.ScatterChart.ConnectWithLines = True
			.ScatterChart.Icon = Infragistics.UltraChart.Shared.Styles.SymbolIcon.BoxEmpty
			.ScatterChart.LineAppearance.Thickness = 2
		End With

		'Achsenformatierung
		With chtAktivitaet.Axis.Y
			' Activity axis starts at 0.1 to 1E6 with a custom range; PaintChart later replaces
			' the limits from the data.
			.LogZero = 0.1
			.RangeMax = 1000000
			.RangeMin = 0.1
			If chkLog.Checked Then
				.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Logarithmic
				.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
			Else
				.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Linear
				.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.DataInterval
			End If
			.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
			.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
			.Labels.ItemFormatString = "<DATA_VALUE:0.##E-00>"
		End With
		With chtAktivitaet.Axis.X
			.Extent = 50
			.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Linear
			.RangeMax = lIntervalle
			.RangeMin = 0
			.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
			.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
			.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
			.Labels.ItemFormatString = "<DATA_VALUE:0.#>"
			.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			.TickmarkInterval = 1
			.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.DataInterval
		End With

		'Beginnt hier:
		With chtAtome
			.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ScatterChart
			.CompositeChart.ChartAreas.Clear()
			.CompositeChart.ChartAreas.Add(chartarea2)
			.ScatterChart.ConnectWithLines = True
			.ScatterChart.Icon = Infragistics.UltraChart.Shared.Styles.SymbolIcon.BoxEmpty
			.ScatterChart.LineAppearance.Thickness = 2
		End With
		With chtAtome.Axis.Y
			.LogZero = 0.1
			' Atom axis tops out at 1, with its bottom at 0.1 on a log scale and 0 on a linear
			' one; PaintChart leaves this axis as set here.
			.RangeMax = 1
			If chkLog.Checked Then
				.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Logarithmic
				.RangeMin = 0.1
				.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
			Else
				.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Linear
				.RangeMin = 0
				.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.DataInterval
			End If
			.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
			.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
			.Labels.ItemFormatString = "<DATA_VALUE:0.#>"
		End With
		With chtAtome.Axis.X
			.Extent = 50
			.NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Linear
			.RangeMax = lIntervalle
			.RangeMin = 0
			.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
			.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
			.Labels.ItemFormat = Infragistics.UltraChart.Shared.Styles.AxisItemLabelFormat.DataValue
			.Labels.ItemFormatString = "<DATA_VALUE:0.#>"
			.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
			.TickmarkInterval = 1
			.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.DataInterval
		End With
		' Series are cleared only after the axes are set and before the placeholder series below
		' are added.
		Call ClearCharts()

		'DataTable für Aktivität erzeugen
		dtActivity = New System.Data.DataTable
		' A new table per call with columns X and Y0; its white series with DBNull Y values is the
		' placeholder, so after this method each chart holds exactly one series.
		With dtActivity
			'Spalten definieren
			.Columns.Add("X", GetType(System.Int32))
			sFieldY = "Y" & 0            'Serien Voreinstellung der Y-Spalten
			.Columns.Add(sFieldY, GetType(System.Double))

			'Serie definieren
			Dim XYSeries As Infragistics.UltraChart.Resources.Appearance.XYSeries = New Infragistics.UltraChart.Resources.Appearance.XYSeries()
			With XYSeries
				.PEs.Add(New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.White))
				.Data.ValueXColumn = "X"
				.Data.ValueYColumn = sFieldY
				.Data.DataSource = dtActivity						   ' Set the data source to the datatable
			End With   ' End with

			'Serie in den Chart einfügen
			chtAktivitaet.Series.Add(XYSeries)

			'Initialisierung für X-Werte
			Dim nMaxX As Integer = CType(chtAktivitaet.Axis.X.RangeMax, Integer)                            'immer so
			' One row per X value including both ends, so 30 intervals give 31 rows.
			For i = 0 To nMaxX
				Dim row As System.Data.DataRow = .NewRow
				row("X") = i     'X -Werte 
				row(sFieldY) = System.DBNull.Value
				.Rows.Add(row)
			Next
			'Bindungsdaten akzeptieren
			XYSeries.DataBind()
		End With

		'DataTable für Atome erzeugen
		dtAtoms = New System.Data.DataTable
		' Same layout for the atom chart with its own table.
		With dtAtoms
			'Spalten definieren
			.Columns.Add("X", GetType(System.Int32))
			sFieldY = "Y" & 0            'Serien Voreinstellung der Y-Spalten
			.Columns.Add(sFieldY, GetType(System.Double))

			'Serie definieren
			Dim XYSeries2 As Infragistics.UltraChart.Resources.Appearance.XYSeries = New Infragistics.UltraChart.Resources.Appearance.XYSeries()
			With XYSeries2
				.PEs.Add(New Infragistics.UltraChart.Resources.Appearance.PaintElement(Color.White))
				.Data.ValueXColumn = "X"
				.Data.ValueYColumn = sFieldY
				.Data.DataSource = dtAtoms						   ' Set the data source to the datatable
			End With   ' End with

			'Serie in den Chart einfügen
			chtAtome.Series.Add(XYSeries2)

			'Initialisierung für X-Werte
			Dim lngMaxX As Integer = CType(chtAtome.Axis.X.RangeMax, Integer)                            'immer so
			For i = 0 To lngMaxX
				Dim row As System.Data.DataRow = .NewRow
				row("X") = i     'X -Werte 
				row(sFieldY) = System.DBNull.Value
				.Rows.Add(row)
			Next
			'Bindungsdaten akzeptieren
			XYSeries2.DataBind()
		End With

	End Sub

	''' <summary>
	''' lstDecay's first index is the X position and its second the nuclide column; each column
	''' becomes one series on both charts, and the activity axis is set from the smallest and
	''' largest activity in the table.
	''' </summary>
	Private Sub PaintChart()

		Dim rAct As Double = 0
		Dim rAct1 As Double = 0
		Dim rAct2 As Double = 0
		Dim lIndex As Integer = 0
		Dim lIntervall As Integer = 0
		Dim sFieldY As String = ""

		' Grafik initialisieren
		Call InitChart()

		'lstDecay enthält: 0: Nuklid, 1 .... n Tochternuklide
		'Errechnung der Maximalen Aktivität als Maximum aller Nuklide
		'Die weitere Aktivität wird nur gezeigt, wenn sie größer als rAct * rProzent ist

		If lstDecay Is Nothing Then Exit Sub

		'Anfang
		For lIndex = 0 To lstDecay.GetUpperBound(0)
			For lIntervall = 0 To lstDecay.GetUpperBound(1)
				' Largest activity over every nuclide and position.
				If lstDecay(lIndex, lIntervall).Activity > rAct Then rAct = lstDecay(lIndex, lIntervall).Activity
			Next
		Next

		rAct1 = rAct

		'Minimum bestimmen
		For lIndex = 0 To lstDecay.GetUpperBound(0)
			For lIntervall = 0 To lstDecay.GetUpperBound(1)
				' Smallest activity, starting from the maximum.
				If lstDecay(lIndex, lIntervall).Activity < rAct1 Then rAct1 = lstDecay(lIndex, lIntervall).Activity
			Next
		Next

		' rProzent scales the top of the axis: a maximum of 1000 with 10 % gives 100.
		rAct = rAct * rProzent

		'Setzen des Y-Bereichs
		With chtAktivitaet.Axis.Y
			Try
				' If this throws, the lower limit falls back to 0 on a linear axis and 0.1 on a
				' log axis.
				.RangeMin = rAct1 - ExponentZehntel(rAct1)      '10 % Maximaler FAktor
			Catch ex As Exception
				If .NumericAxisType = Infragistics.UltraChart.Shared.Styles.NumericAxisType.Linear Then
					.RangeMin = 0
				Else
					.RangeMin = 0.1
				End If
			End Try
			.RangeMax = rAct
		End With

		'Initialisation
		If ((chtAktivitaet.Series.Count - 1) = lstDecay.GetUpperBound(1) + 1) Then Exit Sub

		'Für jede Nuklid eine EIgeschaftsserie
		For lIndex = 0 To lstDecay.GetUpperBound(1)
			' Column lIndex goes into Y(lIndex + 1) because Y0 belongs to the placeholder.
			sFieldY = "Y" & (lIndex + 1).ToString                                                                 'Serien Voreinstellung der Y-Spalten
			'Spalten für Aktivität definieren
			With dtActivity
				.Columns.Add(sFieldY, GetType(System.Double))

				'Serie definieren
				Dim XYSeries As Infragistics.UltraChart.Resources.Appearance.XYSeries = New Infragistics.UltraChart.Resources.Appearance.XYSeries()
				With XYSeries
					' Column 0 takes aColor(16), columns 1 to 16 take aColor(lIndex - 1), and from
					' column 17 on no paint element is added.
					If lIndex = 0 Then .PEs.Add(New Infragistics.UltraChart.Resources.Appearance.PaintElement(aColor(16))) 'Bezug am Nuklid orientiert
					If lIndex > 0 AndAlso lIndex < 17 Then .PEs.Add(New Infragistics.UltraChart.Resources.Appearance.PaintElement(aColor(lIndex - 1))) 'Bezug an der Tochter orientiert
					.Data.ValueXColumn = "X"
					.Data.ValueYColumn = sFieldY
					.Data.DataSource = dtActivity						   ' Set the data source to the datatable
				End With   ' End with

				'Serie in den Chart einfügen
				chtAktivitaet.Series.Add(XYSeries)

				'Initialisierung
				For i As Integer = 0 To lstDecay.GetUpperBound(0)
					' Rows are appended to the shared table with only this series' Y column
					' filled, the others DBNull, so each series sees only its own points and the
					' table grows by one block of rows per column.
					Dim row As System.Data.DataRow = dtActivity.NewRow
					row("X") = i     'X -Wert
					row(sFieldY) = lstDecay(i, lIndex).Activity   'X 2 Y3 darstellung
					dtActivity.Rows.Add(row)
				Next

				'Bindungsdaten akzeptieren
				XYSeries.DataBind()

			End With


			'Und nun das gleiche für die Atome

			'Spalten für Atome definieren
			With dtAtoms
				' Same column name as in dtActivity, so both tables number their Y columns alike.
				.Columns.Add(sFieldY, GetType(System.Double))

				'Serie definieren
				Dim XYSeries1 As Infragistics.UltraChart.Resources.Appearance.XYSeries = New Infragistics.UltraChart.Resources.Appearance.XYSeries()
				With XYSeries1
					If lIndex = 0 Then .PEs.Add(New Infragistics.UltraChart.Resources.Appearance.PaintElement(aColor(16))) 'Bezug am Nuklid orientiert
					If lIndex > 0 AndAlso lIndex < 17 Then .PEs.Add(New Infragistics.UltraChart.Resources.Appearance.PaintElement(aColor(lIndex - 1))) 'Bezug an der Tochter orientiert
					.Data.ValueXColumn = "X"
					.Data.ValueYColumn = sFieldY
					.Data.DataSource = dtAtoms						   ' Set the data source to the datatable
				End With   ' End with

				'Serie in den Chart einfügen
				chtAtome.Series.Add(XYSeries1)

				'Initialisierung
				For i As Integer = 0 To lstDecay.GetUpperBound(0)
					Dim row As System.Data.DataRow = dtAtoms.NewRow
					row("X") = i     'X -Wert
					row(sFieldY) = lstDecay(i, lIndex).Atoms   'X 2 Y3 darstellung
					dtAtoms.Rows.Add(row)
				Next

				'Bindungsdaten akzeptieren
				XYSeries1.DataBind()

			End With

		Next

	End Sub
#End Region

#End Region


End Class
