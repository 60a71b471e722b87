''' <summary>
''' Tests the main window's start state and menus: StartMain stores z and d before the window is
''' shown, so with 0 no format is defined, calculation stays disabled and the status bar asks for a
''' format, while stored values enable it and appear with d to two and z to five decimals.
''' </summary>
Public Class MainTests
    Inherits WindowTest

    <Test> Public Sub StartWithoutFormatDisablesCalculation()
        Dim main As frmMain = StartMain(0, 0)
        Assert.IsFalse(main.FormularBerechnungToolStripMenuItem.Enabled)
        Assert.AreEqual("Für eine Berechnung ist zuerst das Aufnahmeformat zu definieren!", main.TSSLabel1.Text)
    End Sub

    <Test> Public Sub StartWithStoredFormatShowsIt()
        Dim main As frmMain = StartMain(0.03, 43.27)
        Assert.IsTrue(main.FormularBerechnungToolStripMenuItem.Enabled)
        Assert.AreEqual("Aufnahmeformatdiagonale (d): 43,27 mm; Zerstreuungskreisdurchmesser (z): 0,03000 mm", main.TSSLabel1.Text)
    End Sub

    <Test> Public Sub StatusBarHidesAndShows()
        Dim main As frmMain = StartMain(0, 0)
        main.StatusleisteAnzeigenToolStripMenuItem.PerformClick()
        Assert.IsFalse(main.StatusStrip1.Visible)
        main.StatusleisteAnzeigenToolStripMenuItem.PerformClick()
        Assert.IsTrue(main.StatusStrip1.Visible)
    End Sub

    <Test> Public Sub BeendenClosesTheMainWindow()
        Dim main As frmMain = StartMain(0, 0)
        main.BeendenToolStripMenuItem.PerformClick()
        Pump()
        Assert.IsTrue(main.IsDisposed)
    End Sub

    <Test> Public Sub InfoOpensOneAboutWindowAgainAfterClosing()
        Dim main As frmMain = StartMain(0, 0)
        main.InfoÜberToolStripMenuItem.PerformClick()
        ' The second click must not open a second window; Child uses Single and fails on two.
        main.InfoÜberToolStripMenuItem.PerformClick()
        Pump()
        Dim about As frmAbout = Child(Of frmAbout)(main)
        Assert.AreEqual("Schärfentiefe (Tiefenschärfe) berechnen", about.lblTitel.Text)
        about.btnOK.PerformClick()
        Pump()
        ' Closing took the window off the open list, so the menu opens a new one.
        main.InfoÜberToolStripMenuItem.PerformClick()
        Pump()
        Assert.IsFalse(Child(Of frmAbout)(main).IsDisposed)
    End Sub

End Class
