Option Compare Text

Public Class frmBerechnung

	''' <summary>
	''' 23 f-numbers; the loops over 0 To 22 depend on this length.
	''' </summary>
	Dim k() As Double = {1, 1.2, 1.4, 1.7, 2, 2.5, 2.8, 3.5, 4, 4.5, 5.6, 6.7, 8, 9.5, 11, 13, 16, 19, 22, 26, 32, 38, 45}
	Dim TiefePunkte As New ZedGraph.PointPairList


	Private Sub frmBerechnung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'"F-Zahl" in Comboboxen einlesen
		For i = 0 To 22
			cboBlende.Items.Add(CStr(k(i)))
		Next
		' Index 18 is f/22.
		cboBlende.SelectedIndex = 18

		initListView()
	End Sub
	Private Sub frmBerechnung_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		clsGlobal.FormSchliessen(Me.Name)
	End Sub

	'Listview-Init.
	Private Sub initListView()

		With Me.ListView1
			.Items.Clear()
			.View = View.Details
			' The trailing numbers are the column indices that Zeile(0..5) fills in Berechnung.
			.Columns.Add(New ColHeader("Blende", 45, HorizontalAlignment.Right, True))	'0
			.Columns.Add(New ColHeader("Npkt.[mm]", 60, HorizontalAlignment.Right, True))  '1
			.Columns.Add(New ColHeader("Fpkt.[mm]", 60, HorizontalAlignment.Right, True))  '2
			.Columns.Add(New ColHeader("Bereich [mm]", 80, HorizontalAlignment.Right, True))  '3
			.Columns.Add(New ColHeader("Hyperf.Dist. [m]", 90, HorizontalAlignment.Right, True))	'4
			.Columns.Add(New ColHeader("[m] bis ∞ scharf", 90, HorizontalAlignment.Right, True))  '5
		End With
	End Sub
	' ListView mit Sortiermlogik
	Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListView1.ColumnClick

		Dim i As Integer
		Dim header As ColHeader = CType(ListView1.Columns(e.Column), ColHeader)

		' Each click reverses the direction, so repeated clicks on one column alternate the sort
		' order.
		header.ascending = Not header.ascending

		Dim count As Integer = ListView1.Items.Count
		' Suppresses redraw while the items are cleared and added back in sorted order.
		ListView1.BeginUpdate()

		Dim wrappers As New ArrayList()

		For i = 0 To count - 1
			wrappers.Add(New SortWrapper(ListView1.Items(i), e.Column))
		Next

		wrappers.Sort(0, wrappers.Count, New SortWrapper.SortComparer(header.ascending))

		ListView1.Items.Clear()

		For i = 0 To count - 1
			ListView1.Items.Add(CType(wrappers(i), SortWrapper).sortItem)
		Next

		ListView1.EndUpdate()
	End Sub

	'Neuberchnumg bei Tab-Wechsel
	Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
		Select Case TabControl1.SelectedIndex
			Case 1
				If nviGegenstandsweite.NumValue > 0 And nviBrennweite.NumValue > 0 Then
					Berechnung()
				End If
			Case 2
				If nviGegenstandsweite.NumValue > 0 And nviBrennweite.NumValue > 0 Then
					' The table and with it TiefePunkte are computed afresh from the inputs before the chart is drawn.
					Berechnung()
					CreateGraph(Me.ZG1)
				End If
		End Select
	End Sub
	
	'Einzeilige Berechnung (TabPage 1)
	Private Sub btnBerechnung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBerechnung.Click

		Dim fb As Double

		'Werte aus Eingabefeldern lesen
		Dim b As Double = nviBrennweite.NumValue
		Dim g As Double = nviGegenstandsweite.NumValue
		Dim h As Double
		Dim Nah As Double
		Dim Fern As Double
		Dim Tiefe As Double
		Dim F As Double = CDbl(cboBlende.Text)
		Dim Auszug As Double
		Dim Vergroesserung As Double
		Dim BlitzDist As Double
		Dim Verlaengerungsfaktor As Double
		Dim Leitzahl As Double = nviLZ.NumValue
		Dim OptBlende As Double
		Dim z As Double = My.Settings.z

		' Entfernungseinstellung, Fernpunkt, Auszug usw. berechnen
		If b > 0 And g > 0 And F > 0 And z > 0 Then
			' Near limit by the thin-lens depth-of-field formula, with b, g and z in mm. Example:
			' b=50, g=5000, F=8, z=0.03 gives F*z*(g-b)=1188, so Nah=12500000/3688≈3389 mm and
			' Fern=12500000/1312≈9527 mm.
			Nah = (b ^ 2 * g) / (b ^ 2 + F * z * (g - b))
			Fern = (b ^ 2 * g) / (b ^ 2 - F * z * (g - b))
			' A negative denominator means g lies beyond the hyperfocal distance, so the far limit
			' is at infinity.
			If Fern < 0 Then
				' Sentinel value that the check before the output must match exactly.
				Tiefe = 10000000000.0
			Else
				Tiefe = Fern - Nah
			End If
			' Hyperfocal distance converted to metres. Example: b=50, F=8, z=0.03 gives
			' 2500/0.24+50≈10467 mm, shown as 10.47 m. Half of it is shown as the start of the range
			' that is sharp to infinity.
			h = (b ^ 2 / (F * z) + b) / 1000
			' Image distance from the lens equation; only valid for g greater than b.
			fb = (b * g) / (g - b)
			Auszug = fb - b
			' Example: b=50, g=5000 gives 50/4950≈0.0101.
			Vergroesserung = b / (g - b)
			' Example: z=0.03 and a magnification of 0.0101 give 30/1.0101≈29.7.
			OptBlende = 1000 * z / (Vergroesserung + 1)
			Verlaengerungsfaktor = (1 + Vergroesserung) ^ 2

			' Ausgabe in Formular
			Me.lblNpkt.Text = FormatNumber(CStr(Nah), 0) + " mm"
			If Tiefe = 10000000000.0 Then
				Me.lblFpkt.Text = "unendlich"
				Me.lblTiefenschaerfe.Text = "unendlich"
			Else
				Me.lblFpkt.Text = FormatNumber(CStr(Fern), 0) + " mm"
				Me.lblTiefenschaerfe.Text = FormatNumber(CStr(Tiefe), 1) + " mm"
			End If
			Me.lblAuszug.Text = FormatNumber(CStr(Auszug), 1) + " mm"
			Me.lblBildweite.Text = FormatNumber(CStr(fb), 1) + " mm"
			Me.lblEntfernungseinstellung.Text = FormatNumber(CStr(fb + g), 0) + " mm"
			Me.lblHyperfokaledistanz.Text = "● Die Hyperfokale-Distanz beträgt " + _
											 FormatNumber(CStr(h), 2) + " m, von " + _
											 FormatNumber(CStr(h / 2), 2) + " m bis unentlich ist alles scharf."
			Me.lblMaßstabsfaktor.Text = "● Abbildungsmaßstabsfaktor: " + _
										FormatNumber(CStr(Vergroesserung), 3) + " " + _
										"(Verhätnis von der Bildgöße zur Gegenstandsgröße)"
			Me.lblOptBlende.Text = "● Optimale Blende " + FormatNumber(CStr(OptBlende), 1) + " (nicht größer)"
			Me.lblVerlaengerungsfaktor.Text = "● Der Verlängerungsfaktor für die Belichtungskorrektur beträgt " + _
											   FormatNumber(CStr(Verlaengerungsfaktor), 2)
			' Mono maps a label that first gets its text here below PicBox, although it comes
			' before it in the z-order; BringToFront puts it on top of the picture on the screen.
			For Each lbl As Label In New Label() {lblNpkt, lblFpkt, lblTiefenschaerfe, lblAuszug, lblBildweite, lblEntfernungseinstellung}
				lbl.BringToFront()
			Next
		End If

		'Blitz-Leitzahl
		If Leitzahl > 0 Then
			' This runs outside the block above, so Vergroesserung is still 0 when that block was
			' skipped. Example: guide number 20, F=8, magnification 0.0101 gives 20000/8.08≈2475
			' mm.
			BlitzDist = (Leitzahl * 1000) / (F * (Vergroesserung / 1 + 1))
			lblBlitzEntfernung.Text = "● Die Entfernung der Blitzleuchte beträgt " + _
									FormatNumber(CStr(BlitzDist), 0) + " mm"
		Else
			Me.lblBlitzEntfernung.Text = Nothing
		End If
	End Sub

	' Listview füllen
	Private Sub Berechnung()
		Dim b As Double = nviBrennweite.NumValue
		Dim g As Double = nviGegenstandsweite.NumValue
		Dim h As Double
		Dim Nah As Double
		Dim Fern As Double
		Dim Tiefe As Double
		Dim z As Double = My.Settings.z

		Me.ListView1.Items.Clear()
		' Cleared together with the list so the table and the chart always show the same run.
		TiefePunkte.Clear()

		For i As Integer = 0 To 22
			'Berechnung
			Nah = (b ^ 2 * g) / (b ^ 2 + k(i) * z * (g - b))
			' As in the single calculation, a negative far limit beyond the hyperfocal distance
			' means infinity; the chart leaves such a point out.
			Fern = (b ^ 2 * g) / (b ^ 2 - k(i) * z * (g - b))
			Tiefe = If(Fern < 0, Double.PositiveInfinity, Fern - Nah)
			h = (b ^ 2 / (k(i) * z) + b) / 1000

			'ListView einfüllen
			Dim Zeile(5) As String
			Zeile(0) = CStr(k(i))
			Zeile(1) = FormatNumber(CStr(Nah), 2)
			Zeile(2) = If(Fern < 0, "unendlich", FormatNumber(CStr(Fern), 2))
			Zeile(3) = If(Fern < 0, "unendlich", FormatNumber(CStr(Tiefe), 2))
			Zeile(4) = FormatNumber(CStr(h), 2)
			Zeile(5) = FormatNumber(CStr(h / 2), 2)

			Dim LvI As New ListViewItem(Zeile)
			Me.ListView1.Items.Add(LvI)
			
			'PointPair Füllen
			TiefePunkte.Add(k(i), Tiefe)

		Next
		' Each column as wide as its widest header or cell text, the last one to the rest of the view.
		Me.ListView1.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
	End Sub
	'Tabelle speichern
	Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
		SaveListView()
	End Sub
	
	'Druck-Start
	Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
		' Druck
		Dim LvPrint As clsListviewPrint

		LvPrint = New clsListviewPrint(Me.ListView1, _
							  "Tiefenschäfetabelle, z = " + _
							  FormatNumber(CStr(My.Settings.z), 5))

		'  Druckvorbereitung
		Using PrnStartFrm As frmPrintStart = New frmPrintStart()
			With PrnStartFrm

				.FormularName = "Tabelle drucken"
				.PrinterName = Nothing
				.Copies = 1


				.ShowDialog()
				' A cancelled dialog returns before anything is printed; Using still disposes the
				' form.
				If .Cancel Then
					Exit Sub
				End If
			End With
			System.Windows.Forms.Application.DoEvents()

			With LvPrint
				.Copies = PrnStartFrm.Copies
				.Preview = PrnStartFrm.Preview
				.PrinterName = PrnStartFrm.PrinterName
				.ListviewAlignCenter = True

				.Print(Nothing)
			End With
		End Using

		System.Windows.Forms.Application.DoEvents()
	End Sub

	'Save-List
	Private Sub SaveListView()
		Dim Zeile As String
		Dim Filename As String = clsGlobal.AppPath() + "Liste1.txt"

		Try
			With Me.SaveFileDialog1
				.InitialDirectory = Filename
				.Filter = "Textdateien (*.txt)|*.txt|Alle Dateien (*.*)|*.*"
				.FilterIndex = 1
				If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
					Filename = SaveFileDialog1.FileName

					' FileMode.Create overwrites an existing file of the same name.
					Dim fs As System.IO.FileStream = New System.IO.FileStream( _
							 .FileName, System.IO.FileMode.Create, _
							 System.IO.FileAccess.Write)
						Dim sw As System.IO.StreamWriter = New _
						System.IO.StreamWriter(fs)

						For i As Integer = 0 To Me.ListView1.Items.Count - 1
							For t As Integer = 0 To Me.ListView1.Items(i).SubItems.Count - 1
								Zeile = String.Empty
								' Columns are separated by a backslash, with none before the first
								' column.
								If t > 0 Then Zeile = "\"
								sw.Write(Zeile + Me.ListView1.Items(i).SubItems(t).Text)
							Next
							sw.WriteLine()
						Next

					sw.Flush()
					sw.Close()

					MessageBox.Show("Die Daten wurden gespeichert!", "Hinweis ...")
				End If
			End With

		Catch eX As Exception
			MessageBox.Show(eX.Message)
		End Try
	End Sub
	' Grafik
	Private Sub CreateGraph(ByVal zgc As ZedGraph.ZedGraphControl)
		'Get a reference a to the GraphPane
		Dim myPane As ZedGraph.GraphPane = zgc.GraphPane

		'Clear old data
		myPane.CurveList.Clear()

		'Set the title and axis labels
		myPane.Title.Text = "Tiefenschärfe-Diagramm"
		myPane.XAxis.Title.Text = "Blende"
		myPane.YAxis.Title.Text = "Tiefenschärfe in mm"

		'Make the curve
		Dim myCurve As ZedGraph.LineItem = myPane.AddCurve("Tiefenschärfe", TiefePunkte, _
			Color.Red, ZedGraph.SymbolType.Diamond)
		myCurve.Symbol.Fill = New ZedGraph.Fill(Color.Black)

		'Set the Chart background Fill
		myPane.Chart.Fill = New ZedGraph.Fill(Color.White, _
					Color.LightGoldenrodYellow, 45.0F)

		'Set the PaneBase background Fill
		myPane.Fill = New ZedGraph.Fill(Color.White, _
			Color.FromArgb(220, 220, 255), 45.0F)

		'Show the x axis grid
		myPane.XAxis.MajorGrid.IsVisible = True
		myPane.YAxis.MajorGrid.IsVisible = True


		myPane.XAxis.Type = ZedGraph.AxisType.Linear
		myPane.YAxis.Type = ZedGraph.AxisType.Linear
		ZG1.IsShowPointValues = True

		'Tell ZedGraph to calculate the axis ranges
		Dim g As Graphics = Me.CreateGraphics()
		myPane.AxisChange(g)
		g.Dispose()

		' Set after AxisChange, so the points for f/1, f/1.2 and those above f/22 fall outside the
		' plotted range.
		myPane.XAxis.Scale.Min = 1.4
		myPane.XAxis.Scale.Max = 22

	End Sub

End Class
