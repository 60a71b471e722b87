''' <summary>
''' Tests the calculation window through its controls: each test starts the main window with z =
''' 0,03 and d = 43,27 stored, opens the calculation form as an MDI child and types b, g and the
''' f-number. Results are read back as label texts with a dot for thousands and a comma for
''' decimals, as ListView rows, a saved file, a print job and chart points. The table tests switch
''' to tab 1 first and the chart test to tab 2; modal windows are answered by Answer in the order
''' they appear.
''' </summary>
Public Class BerechnungTests
    Inherits WindowTest

    ''' <summary>
    ''' The test watches this file's length: a print job that reaches the printer is taken to make
    ''' it grow, and the bytes added are read as that job.
    ''' </summary>
    Private Const Drucker As String = "/tmp/photocalc-druck.ps"
    Private frm As frmBerechnung

    ''' <summary>
    ''' Opens the window with z = 0,03 stored and enters b = 50, g = 5000 and f/8.
    ''' </summary>
    <SetUp> Public Sub OpenWindow()
        Dim main As frmMain = StartMain(0.03, 43.27)
        main.FormularBerechnungToolStripMenuItem.PerformClick()
        Pump()
        ' Child uses Single, so this also fails if the menu opened more than one calculation
        ' window.
        frm = Child(Of frmBerechnung)(main)
        frm.nviGegenstandsweite.Text = "5000"
        frm.nviBrennweite.Text = "50"
        frm.cboBlende.Text = "8"
    End Sub

    <Test> Public Sub SingleCalculationGivesNearAndFarLimit()
        frm.btnBerechnung.PerformClick()
        ' Near and far limit are shown as whole millimetres and the depth to one decimal: 9.527,44
        ' − 3.389,37 = 6.138,07, shown as 6.138,1.
        Assert.AreEqual("3.389 mm", frm.lblNpkt.Text)
        Assert.AreEqual("9.527 mm", frm.lblFpkt.Text)
        Assert.AreEqual("6.138,1 mm", frm.lblTiefenschaerfe.Text)
        ' The hyperfocal distance appears in metres together with its half, 5,23 m; with no guide
        ' number the flash label stays empty.
        StringAssert.Contains("beträgt 10,47 m, von 5,23 m", frm.lblHyperfokaledistanz.Text)
        Assert.AreEqual("", frm.lblBlitzEntfernung.Text)
    End Sub

    <Test> Public Sub FarLimitBeyondHyperfocalDistanceIsInfinite()
        ' 20000 mm lies beyond the hyperfocal distance of 10,47 m asserted above, so far limit and
        ' depth show the word unendlich.
        frm.nviGegenstandsweite.Text = "20000"
        frm.btnBerechnung.PerformClick()
        Assert.AreEqual("unendlich", frm.lblFpkt.Text)
        Assert.AreEqual("unendlich", frm.lblTiefenschaerfe.Text)
    End Sub

    <Test> Public Sub GuideNumberGivesFlashDistance()
        frm.nviLZ.Text = "20"
        frm.btnBerechnung.PerformClick()
        ' Only the end of the label is checked: the distance for guide number 20 at f/8.
        StringAssert.EndsWith(" 2.475 mm", frm.lblBlitzEntfernung.Text)
    End Sub

    <Test> Public Sub TableHasOneRowPerFNumber()
        frm.TabControl1.SelectedIndex = 1
        ' One row per f-number; row 12 is f/8 and repeats the single calculation to two decimals.
        Assert.AreEqual(23, frm.ListView1.Items.Count)
        Assert.AreEqual(New String() {"8", "3.389,37", "9.527,44", "6.138,07", "10,47", "5,23"}, Row(12))
        ' At f/45 the far limit already lies beyond the hyperfocal distance, so the last row's far
        ' limit and depth read unendlich.
        Assert.AreEqual(New String() {"45", "1.361,29", "unendlich", "unendlich"}, Row(22).Take(4).ToArray(), "beyond the hyperfocal distance")
    End Sub

    <Test> Public Sub HeaderClickSortsByTextAndNextClickReverses()
        frm.TabControl1.SelectedIndex = 1
        Dim texts As List(Of String) = Column(0)
        ' Compare(b, a) sorts the texts in descending order, which is what the first header click
        ' must give; the comparison is by text, not by numeric value.
        texts.Sort(Function(a, b) String.Compare(b, a))
        ClickHeader(0)
        Assert.AreEqual(texts, Column(0))
        texts.Reverse()
        ClickHeader(0)
        Assert.AreEqual(texts, Column(0))
    End Sub

    <Test> Public Sub SavedTableHoldsOneRowALine()
        frm.TabControl1.SelectedIndex = 1
        Dim file As String = Path.Combine(Path.GetTempPath(), "photocalc-tabelle.txt")
        IO.File.Delete(file)
        ' The save dialog is answered by typing the path and pressing Save, and the next modal
        ' window that opens is closed with OK.
        Answer(Sub() frm.btnSave.PerformClick(), SaveAs(file), Press(DialogResult.OK))
        Dim lines() As String = IO.File.ReadAllLines(file)
        Assert.AreEqual(23, lines.Length)
        ' Each line joins one row's subitem texts with a backslash, in the ListView's order.
        Assert.AreEqual(String.Join("\", Row(12)), lines(12))
    End Sub

    <Test> Public Sub PrintIsCancelledOrReachesThePrinterOrPreview()
        frm.TabControl1.SelectedIndex = 1
        Dim size As Long = New FileInfo(Drucker).Length
        Answer(Sub() frm.btnPrint.PerformClick(), Sub(f) CType(f, frmPrintStart).btnAbbrechen.PerformClick())
        ' The wait lets any job arrive before the length is checked; cancelling must leave the
        ' file as it was.
        Threading.Thread.Sleep(2000)
        Assert.AreEqual(size, New FileInfo(Drucker).Length, "printed although cancelled")
        Answer(Sub() frm.btnPrint.PerformClick(), Sub(f) CType(f, frmPrintStart).btnDrucken.PerformClick())
        Dim t As Date = Now.AddSeconds(20)
        ' Polls every 200 ms for up to 20 seconds until the job makes the file grow.
        Do While New FileInfo(Drucker).Length = size And Now < t
            Threading.Thread.Sleep(200)
        Loop
        Using s As New FileStream(Drucker, FileMode.Open, FileAccess.Read)
            s.Position = size
            Dim job As String = New StreamReader(s).ReadToEnd()
            StringAssert.StartsWith("%!PS", job)
            StringAssert.Contains("%%Pages: 1", job)
            ' The text after the first "%%BoundingBox: " is split into at most five parts, so
            ' box(0) to box(3) are its four numbers and box(3) − box(1) is its height in points;
            ' 23 rows must take more than 230.
            Dim box() As String = job.Split({"%%BoundingBox: "}, StringSplitOptions.None)(1).Split({" "c, ControlChars.Lf}, 5)
            Assert.Greater(CInt(box(3)) - CInt(box(1)), 23 * 10, "height of the printed table in points")
            'the job's text as ghostscript reads it: the headers and each row whole, one line each
            Dim ps As String = Path.Combine(Path.GetTempPath(), "photocalc-job.ps")
            IO.File.WriteAllText(ps, job)
            Dim gs As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("gs", "-q -dBATCH -dNOPAUSE -sDEVICE=txtwrite -sOutputFile=- " & ps) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
            ' Each line of ghostscript's text output is trimmed and its runs of whitespace
            ' collapsed to one space, so the width of column gaps does not matter when lines are
            ' compared.
            Dim lines As List(Of String) = gs.StandardOutput.ReadToEnd().Split(ControlChars.Lf).Select(Function(l) Text.RegularExpressions.Regex.Replace(l.Trim(), "\s+", " ")).ToList()
            ' The headers, and below each of the 23 rows, must each come out whole on one line,
            ' joined by single spaces.
            CollectionAssert.Contains(lines, String.Join(" ", frm.ListView1.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text)))
            For i As Integer = 0 To 22
                CollectionAssert.Contains(lines, String.Join(" ", Row(i)))
            Next
        End Using
        Dim title As String = Nothing
        Answer(Sub() frm.btnPrint.PerformClick(),
               Sub(f)
                   Dim dlg As frmPrintStart = CType(f, frmPrintStart)
                   ' With Vorschau checked the job goes to a PrintPreviewDialog, the third modal
                   ' window, whose document carries the print title as its name.
                   dlg.chkVorschau.Checked = True
                   dlg.btnDrucken.PerformClick()
               End Sub,
               Sub(f)
                   title = CType(f, PrintPreviewDialog).Document.DocumentName
                   f.Close()
               End Sub)
        ' The document name shows z to five decimals, as stored in the setup.
        Assert.AreEqual("Tiefenschäfetabelle, z = 0,03000", title)
    End Sub

    <Test> Public Sub ChartShowsTheCurrentInputs()
        frm.TabControl1.SelectedIndex = 2
        ' One curve of 23 points, one per table row: point 12's Y is the depth at f/8, 6.138,07 as
        ' in the table, and point 22, whose depth is infinite, is marked invalid instead of being
        ' drawn.
        Assert.AreEqual(1, frm.ZG1.GraphPane.CurveList.Count)
        Assert.AreEqual(23, frm.ZG1.GraphPane.CurveList(0).Points.Count)
        Assert.AreEqual(6138.07, frm.ZG1.GraphPane.CurveList(0).Points(12).Y, 0.01)
        Assert.IsTrue(frm.ZG1.GraphPane.CurveList(0).Points(22).IsInvalid, "infinity is left out")
        frm.TabControl1.SelectedIndex = 0
        ' The chart follows the inputs once its tab is selected again: with g = 3000 the depth at
        ' f/8 becomes 1847,36.
        frm.nviGegenstandsweite.Text = "3000"
        frm.TabControl1.SelectedIndex = 2
        Assert.AreEqual(1847.36, frm.ZG1.GraphPane.CurveList(0).Points(12).Y, 0.01, "the new inputs")
    End Sub

    Private Function Row(ByVal i As Integer) As String()
        ' Texts of all subitems of row i, the f-number first.
        Return frm.ListView1.Items(i).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    Private Function Column(ByVal c As Integer) As List(Of String)
        ' Text of column c in every row, in the order shown.
        Return frm.ListView1.Items.Cast(Of ListViewItem)().Select(Function(it) it.SubItems(c).Text).ToList()
    End Function

    ''' <summary>
    ''' A click on a column header reaches the window as the ListView's ColumnClick event.
    ''' </summary>
    Private Sub ClickHeader(ByVal c As Integer)
        ' OnColumnClick is protected, so reflection calls it to raise ColumnClick as a real header
        ' click would.
        GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.ListView1, New Object() {New ColumnClickEventArgs(c)})
    End Sub

    ''' <summary>
    ''' Answers Mono's save dialog: types the file name and presses Save.
    ''' </summary>
    Private Function SaveAs(ByVal file As String) As Action(Of Form)
        Return Sub(f As Form)
                   ' The file name goes into the first combo box that can be typed in (DropDown
                   ' style).
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
               End Sub
    End Function

End Class
