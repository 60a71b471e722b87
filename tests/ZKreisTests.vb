''' <summary>
''' Tests the format window opened from the main menu with nothing stored. Typed height and width,
''' the digital and analog format lists and the camera list each set the diagonal and circle of
''' confusion, and Speichern writes these to My.Settings and enables calculation.
''' </summary>
Public Class ZKreisTests
    Inherits WindowTest

    Private main As frmMain
    Private frm As frmZKreis

    <SetUp> Public Sub OpenWindow()
        main = StartMain(0, 0)
        main.FormularAnzeigenToolStripMenuItem.PerformClick()
        Pump()
        frm = Child(Of frmZKreis)(main)
    End Sub

    <Test> Public Sub TypedFormatGivesDiagonalAndCircleOfConfusion()
        frm.nviH.Text = "24"
        frm.nviB.Text = "36"
        ' √(24² + 36²) = √1872 ≈ 43,27 mm; a zero side gives no diagonal and disables saving.
        StringAssert.Contains("43,27 mm", frm.lblDiagonale.Text)
        StringAssert.Contains("0,02884 mm", frm.lblZKreis.Text)
        Assert.IsTrue(frm.btnSpeichern.Enabled)
        frm.nviH.Text = "0"
        Assert.AreEqual("-", frm.lblDiagonale.Text)
        Assert.IsFalse(frm.btnSpeichern.Enabled)
    End Sub

    <Test> Public Sub WrongEntryIsAnsweredByTheErrorBox()
        frm.nviH.Text = "abc"
        ' Validation raises the error box for "abc"; answering Yes leaves 0 as the value.
        Answer(Sub() frm.ValidateChildren(), Press(DialogResult.Yes))
        Assert.AreEqual(0, frm.nviH.NumValue)
        frm.nviB.Text = "301"
        ' 301 fails the box's range check; No cancels validation, so ValidateChildren returns
        ' False and the text is kept.
        Answer(Sub() Assert.IsFalse(frm.ValidateChildren()), Press(DialogResult.No))
        Assert.AreEqual("301", frm.nviB.Text)
        ' A valid width is left in place for the teardown, which closes the window.
        frm.nviB.Text = "36"
    End Sub

    <Test> Public Sub FormatListsShowDigitalAndAnalogFormats()
        frm.TabControl1.SelectedIndex = 1
        Pump()
        Assert.AreEqual(9, frm.lvFormat.Items.Count)
        frm.lvFormat.Items(0).Selected = True
        Pump()
        Assert.AreEqual("Kleinbild (Vollformat) (B x H): 36 x 24 mm", frm.lblAuswahl1.Text)
        StringAssert.Contains("0,02884 mm", frm.lblZKreis.Text)
        frm.rbAnalog.Checked = True
        Pump()
        ' Switching to analog replaces the 9 digital formats with 8, and the list stays analog
        ' after leaving the tab and selecting it again.
        Assert.AreEqual(8, frm.lvFormat.Items.Count)
        frm.TabControl1.SelectedIndex = 0
        frm.TabControl1.SelectedIndex = 1
        Assert.AreEqual("Mittelformat 6 x 6", frm.lvFormat.Items(4).Text)
    End Sub

    <Test> Public Sub CameraListGivesTheSensorFormat()
        frm.TabControl1.SelectedIndex = 2
        Pump()
        Assert.AreEqual(8, frm.lvKameratyp.Items.Count)
        frm.lvKameratyp.Items(1).Selected = True
        Pump()
        Assert.AreEqual("Canon EOS 7D (B x H): 22,3 x 14,9 mm", frm.lblAuswahl2.Text)
        ' 22,3² + 14,9² = 719,3, whose root is about 26,82 mm.
        StringAssert.Contains("26,82 mm", frm.lblDiagonale.Text)
        Assert.IsTrue(frm.btnSpeichern.Enabled)
    End Sub

    <Test> Public Sub SpeichernStoresTheFormatAndEnablesCalculation()
        frm.nviH.Text = "24"
        frm.nviB.Text = "36"
        frm.btnSpeichern.PerformClick()
        ' The tolerances match the rounding of the shown values 43,27 and 0,02884.
        Assert.AreEqual(43.27, App.MySettings.Default.d, 0.005)
        Assert.AreEqual(0.02884, App.MySettings.Default.z, 0.000005)
        Assert.IsTrue(main.FormularBerechnungToolStripMenuItem.Enabled)
        Assert.AreEqual("Aufnahmeformatdiagonale (d): 43,27 mm; Zerstreuungskreisdurchmesser (z): 0,02884 mm", main.TSSLabel1.Text)
    End Sub

End Class
