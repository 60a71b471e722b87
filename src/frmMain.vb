''' <summary>
''' Main MDI window: on load it enables the calculation menu and fills the status bar from the saved
''' settings d and z, and its menu handlers open child forms inside it. Each opener builds a new
''' form only to read its Name, asks clsGlobal.FormularOffen with it, and either shows and registers
''' the form with clsGlobal.FormularOeffnen or disposes it.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Calculation needs both values positive; if either is zero or negative, the menu stays
        ' disabled and the status bar asks for the format first. d is shown with 2 decimals and z
        ' with 5.
        If My.Settings.z > 0 And My.Settings.d > 0 Then
            Me.FormularBerechnungToolStripMenuItem.Enabled = True
            Me.TSSLabel1.Text = "Aufnahmeformatdiagonale (d): " & FormatNumber(CStr(My.Settings.d), 2) & " mm; Zerstreuungskreisdurchmesser (z): " & FormatNumber(CStr(My.Settings.z), 5) & " mm"
        Else
            Me.FormularBerechnungToolStripMenuItem.Enabled = False
            Me.TSSLabel1.Text = "Für eine Berechnung ist zuerst das Aufnahmeformat zu definieren!"
        End If

    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Every open child window is closed, one after another.
        For Each child As Form In Me.MdiChildren
            child.Close()
        Next

    End Sub


    Private Sub StatusleisteAnzeigenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusleisteAnzeigenToolStripMenuItem.Click
        ' The status strip's visibility simply mirrors the menu item's Checked state.
        If StatusleisteAnzeigenToolStripMenuItem.Checked = True Then
            StatusStrip1.Visible = True
        Else
            StatusStrip1.Visible = False
        End If
    End Sub

    Private Sub FormularAnzeigenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormularAnzeigenToolStripMenuItem.Click
        Dim frm As New frmZKreis
        ' When the form is already open, the unused new instance is disposed instead of being
        ' shown a second time.
        If clsGlobal.FormularOffen(frm.Name) = False Then
            frm.MdiParent = Me
            frm.Show()
            clsGlobal.FormularOeffnen(frm.Name)
        Else
            frm.Dispose()
        End If
    End Sub

    Private Sub FormularBerechnungToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FormularBerechnungToolStripMenuItem.Click
        Dim frm As New frmBerechnung
        If clsGlobal.FormularOffen(frm.Name) = False Then
            frm.MdiParent = Me
            frm.Show()
            ' Registration follows Show, so the name is recorded only for a form that is actually
            ' displayed.
            clsGlobal.FormularOeffnen(frm.Name)
        Else
            frm.Dispose()
        End If
    End Sub

    Private Sub InfoÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoÜberToolStripMenuItem.Click
        Dim frm As New frmAbout
        If clsGlobal.FormularOffen(frm.Name) = False Then
            frm.MdiParent = Me
            frm.Show()
            clsGlobal.FormularOeffnen(frm.Name)
        Else
            frm.Dispose()
        End If
    End Sub


End Class
