Imports System.Drawing.Printing

Public Class frmPrintStart

    Dim mPrinterName As String
    Dim mCopies As Integer = 1
    Dim mPreview As Boolean
    Dim mCancel As Boolean = True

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
    Public Property PrinterName() As String
        Get
            Return mPrinterName
        End Get
        Set(ByVal value As String)
            mPrinterName = value
        End Set
    End Property

    Public Property Copies() As Integer
        Get
            Return mCopies
        End Get
        Set(ByVal value As Integer)
            mCopies = value
        End Set
    End Property

    Public Property Preview() As Boolean
        Get
            Return mPreview
        End Get
        Set(ByVal value As Boolean)
            mPreview = value
        End Set
    End Property

    ''' <summary>
    ''' True until the user confirms with "Drucken"; closing the window counts as cancelling.
    ''' </summary>
    Public ReadOnly Property Cancel() As Boolean
        Get
            Return mCancel
        End Get
    End Property

    Private Sub frmPrintStart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Installierte Drucker einlesen und den gewünschten bzw. den Standarddrucker vorwählen
        Dim sDrucker As String = mPrinterName
        If sDrucker Is Nothing Then sDrucker = New PrinterSettings().PrinterName
        For Each s As String In PrinterSettings.InstalledPrinters
            cboDrucker.Items.Add(s)
        Next
        cboDrucker.SelectedItem = sDrucker
        If cboDrucker.SelectedIndex = -1 And cboDrucker.Items.Count > 0 Then cboDrucker.SelectedIndex = 0

        nudKopien.Value = Math.Max(1, mCopies)
        chkVorschau.Checked = mPreview
        mCancel = True

    End Sub

    Private Sub btnDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrucken.Click

        mPrinterName = CStr(cboDrucker.SelectedItem)
        mCopies = CInt(nudKopien.Value)
        mPreview = chkVorschau.Checked
        mCancel = False
        Me.Close()

    End Sub

    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click

        mCancel = True
        Me.Close()

    End Sub

End Class
