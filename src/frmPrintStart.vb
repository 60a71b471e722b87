Imports System.Drawing.Printing

Public Class frmPrintStart

    ''' <summary>
    ''' The window's caption doubles as this property, so the caller names the dialog by setting it.
    ''' </summary>
    Public Property FormularName() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing preselects the default printer.
    ''' </summary>
    Public Property PrinterName As String
    Public Property Copies As Integer = 1
    Public Property Preview As Boolean

    ''' <summary>
    ''' True unless the user confirmed with "Drucken"; closing the window counts as cancelling.
    ''' </summary>
    Public ReadOnly Property Cancel() As Boolean
        Get
            Return Me.DialogResult <> DialogResult.OK
        End Get
    End Property

    Private Sub frmPrintStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Installierte Drucker einlesen und den gewünschten bzw. den Standarddrucker vorwählen
        Dim sDrucker As String = PrinterName
        ' A new PrinterSettings names the system's default printer, which is used when the caller
        ' gave none.
        If sDrucker Is Nothing Then sDrucker = New PrinterSettings().PrinterName
        For Each s As String In PrinterSettings.InstalledPrinters
            cboDrucker.Items.Add(s)
        Next
        cboDrucker.SelectedItem = sDrucker
        ' A wanted printer that is not installed leaves no selection, so the first installed
        ' printer is chosen instead; with none installed the list stays empty.
        If cboDrucker.SelectedIndex = -1 And cboDrucker.Items.Count > 0 Then cboDrucker.SelectedIndex = 0

        ' A copy count below 1 shows as 1.
        nudKopien.Value = Math.Max(1, Copies)
        chkVorschau.Checked = Preview

    End Sub

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click

        PrinterName = CStr(cboDrucker.SelectedItem)
        Copies = CInt(nudKopien.Value)
        Preview = chkVorschau.Checked
        ' The choices are copied back before DialogResult is set, because setting it closes the
        ' modal window and makes Cancel False, after which the caller reads them.
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click

        ' Closing a modal window without OK sets its DialogResult to Cancel, so Cancel reads True.
        Me.Close()

    End Sub

End Class
