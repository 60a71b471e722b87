' Computes the circle of confusion for a recording format as one fifteen-hundredth of its diagonal
' and passes the result to the main form. Width and height come either from two numeric inputs or
' from a row picked in one of two list views, which are filled from XML files in the application
' folder. Every path ends in ZKreisBerechnung, which sets the fields z and d and enables the save
' button. ObjekteDeaktivieren is the common reset whenever input becomes invalid or the list
' source changes. Saving copies z and d into the application settings, and the main form's menu
' and status bar are updated from them.
Option Compare Text
Imports System.IO
Imports System.Xml
Imports NumValueInputLib

Public Class frmZKreis

    ''' <summary>
    ''' Last computed value in mm, set only by ZKreisBerechnung and read by btnSpeichern_Click; a
    ''' reset does not clear it, it disables the save button instead.
    ''' </summary>
    Dim z As Double 'Zerstreuungskreisdurchmesser
    ''' <summary>
    ''' Diagonal in mm from which z is derived, kept in step with z by ZKreisBerechnung.
    ''' </summary>
    Dim d As Double 'Aufnahmeformatdiagonale

    ''' <summary>
    ''' Saving stays impossible until a calculation with positive width and height has run.
    ''' </summary>
    Private Sub frmZKreis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Speichern- Schalter deaktivieren
        btnSpeichern.Enabled = False

    End Sub

    Private Sub frmZKreis_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        clsGlobal.FormSchliessen(Me.Name)

    End Sub

    ''' <summary>
    ''' Fills lvFormat from an XML file in the application folder: each child of the root element
    ''' becomes one row, its first three child elements giving name, width and height as text. Each
    ''' of those must exist and hold a text node, because FirstChild.Value is read without a check.
    ''' A missing file only shows a message and leaves the list untouched.
    ''' </summary>
    Private Sub LoadXML_1(ByVal sFile As String)

        Dim s As String = clsGlobal.AppPath() & sFile
        Dim sr As StreamReader
        Dim xmlDoc As New Xml.XmlDocument()

        If My.Computer.FileSystem.FileExists(s) Then

            sr = New StreamReader(s)
            xmlDoc.Load(sr)
            ' The whole document is in memory after Load, so the file is released before the rows
            ' are read.
            sr.Close()

            'einlesen aller XML Elemente
            Dim ArrayData(2) As String
            Dim xmlNode As XmlNode
            xmlNode = xmlDoc.DocumentElement
            xmlNode = xmlNode.FirstChild
            Me.lvFormat.Items.Clear()
            Do Until xmlNode Is Nothing

                'Werte aus der XML- Datei in die Variabeln einlesen
                ArrayData(0) = xmlNode.ChildNodes(0).FirstChild.Value
                ArrayData(1) = xmlNode.ChildNodes(1).FirstChild.Value
                ArrayData(2) = xmlNode.ChildNodes(2).FirstChild.Value

                xmlNode = xmlNode.NextSibling

                Me.lvFormat.Items.Add(New ListViewItem(ArrayData))

            Loop

        Else

            MessageBox.Show(s, "Die Datei wurde nicht gefunden.", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)

        End If

    End Sub

    ''' <summary>
    ''' Same reading scheme as LoadXML_1, but fills lvKameratyp.
    ''' </summary>
    Private Sub LoadXML_2(ByVal sFile As String)

        Dim s As String = clsGlobal.AppPath() & sFile
        Dim sr As StreamReader
        Dim xmlDoc As New Xml.XmlDocument()

        If My.Computer.FileSystem.FileExists(s) Then

            sr = New StreamReader(s)
            xmlDoc.Load(sr)
            sr.Close()

            'einlesen aller XML Elemente
            Dim ArrayData(2) As String
            Dim xmlNode As XmlNode
            xmlNode = xmlDoc.DocumentElement
            xmlNode = xmlNode.FirstChild
            Me.lvKameratyp.Items.Clear()
            Do Until xmlNode Is Nothing

                'Werte aus der XML- Datei in die Variabeln einlesen
                ArrayData(0) = xmlNode.ChildNodes(0).FirstChild.Value
                ArrayData(1) = xmlNode.ChildNodes(1).FirstChild.Value
                ArrayData(2) = xmlNode.ChildNodes(2).FirstChild.Value

                xmlNode = xmlNode.NextSibling

                Me.lvKameratyp.Items.Add(New ListViewItem(ArrayData))

            Loop

        Else

            MessageBox.Show(s, "Die Datei wurde nicht gefunden.", _
            MessageBoxButtons.OK, MessageBoxIcon.Exclamation, _
            MessageBoxDefaultButton.Button1)

        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires for the radio button that loses its check; testing Checked means
    ''' only the newly selected one reloads the list and resets the result.
    ''' </summary>
    Private Sub rbDigital_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDigital.CheckedChanged

        If rbDigital.Checked Then

            lvFormat.Items.Clear()
            lblAuswahl1.Text = Nothing
            lblDiagonale.Text = Nothing
            lblZKreis.Text = Nothing

            LoadXML_1("FormateDigital.xml")

            ObjekteDeaktivieren()

        End If

    End Sub

    Private Sub rbAnalog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAnalog.CheckedChanged

        If rbAnalog.Checked Then

            lvFormat.Items.Clear()
            lblAuswahl1.Text = Nothing
            lblDiagonale.Text = Nothing
            lblZKreis.Text = Nothing

            LoadXML_1("FormateAnalog.xml")

            ObjekteDeaktivieren()

        End If

    End Sub

    ''' <summary>
    ''' With several rows selected, each is processed in turn, so the label and result end up
    ''' showing the last one. After a deselection the collection is empty and the previous result
    ''' stays visible.
    ''' </summary>
    Private Sub ListViewSelected1()

        Dim indicies1 As ListView.SelectedIndexCollection = lvFormat.SelectedIndices
        Dim i As Integer
        For Each i In indicies1
            Dim sHoehe As String
            Dim sBezeichnung As String
            Dim sBreite As String
            sBezeichnung = lvFormat.Items(i).SubItems(0).Text
            sBreite = lvFormat.Items(i).SubItems(1).Text
            sHoehe = lvFormat.Items(i).SubItems(2).Text
            lblAuswahl1.Text = sBezeichnung & " (B x H): " & sBreite & " x " & sHoehe & " mm"
            ' The text cells are converted to Double for the parameters of ZKreisBerechnung, so
            ' the width and height columns must hold numbers.
            ZKreisBerechnung(sBreite, sHoehe)
        Next

    End Sub

    ''' <summary>
    ''' Counterpart of ListViewSelected1 for the camera type list, writing its selection to
    ''' lblAuswahl2.
    ''' </summary>
    Private Sub ListViewSelected2()

        Dim indicies2 As ListView.SelectedIndexCollection = lvKameratyp.SelectedIndices
        Dim i As Integer
        For Each i In indicies2
            Dim sHoehe As String
            Dim sBezeichnung As String
            Dim sBreite As String
            sBezeichnung = lvKameratyp.Items(i).SubItems(0).Text
            sBreite = lvKameratyp.Items(i).SubItems(1).Text
            sHoehe = lvKameratyp.Items(i).SubItems(2).Text
            lblAuswahl2.Text = sBezeichnung & " (B x H): " & sBreite & " x " & sHoehe & " mm"
            ZKreisBerechnung(sBreite, sHoehe)
        Next

    End Sub

    Private Sub lvFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvFormat.SelectedIndexChanged

        ListViewSelected1()

    End Sub

    Private Sub lvKameratyp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvKameratyp.SelectedIndexChanged

        ListViewSelected2()

    End Sub

    ''' <summary>
    ''' Every tab change resets the result, so the save button never carries over a value computed
    ''' on another tab. Tabs 1 and 2 rebuild their columns and reload their data on each visit.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        Select Case TabControl1.SelectedIndex

            Case 0

                ObjekteDeaktivieren()

            Case 1

                ObjekteDeaktivieren()

                'Listviewdefinition, Titelzeile und Spaltenbreite anpassen.
                With lvFormat

                    .Items.Clear()
                    .Columns.Clear()
                    .View = View.Details
                    .Columns.Add("Bezeichnung", 160, HorizontalAlignment.Left)
                    .Columns.Add("Breite [mm]", 70, HorizontalAlignment.Left)
                    .Columns.Add("Höhe [mm]", 70, HorizontalAlignment.Left)

                End With

                ' Digital formats are loaded unless the analog option is checked.
                LoadXML_1(If(rbAnalog.Checked, "FormateAnalog.xml", "FormateDigital.xml"))

            Case 2

                ObjekteDeaktivieren()

                'Listviewdefinition, Titelzeile und Spaltenbreite anpassen.
                With lvKameratyp

                    .Items.Clear()
                    .Columns.Clear()
                    .View = View.Details
                    .Columns.Add("Bezeichnung", 160, HorizontalAlignment.Left)
                    .Columns.Add("Breite [mm]", 70, HorizontalAlignment.Left)
                    .Columns.Add("Höhe [mm]", 70, HorizontalAlignment.Left)

                End With

                LoadXML_2("FormateDigitalTyp.xml")

        End Select

    End Sub

    ''' <summary>
    ''' Example: 36 x 24 mm gives d = Sqrt(1296 + 576) ≈ 43.27 mm and z = 43.27 / 1500 ≈ 0.02884 mm.
    ''' A zero or negative side resets the form instead and leaves z and d at their previous values.
    ''' </summary>
    Private Sub ZKreisBerechnung(ByVal Breite As Double, ByVal Hoehe As Double)

        If Breite > 0 And Hoehe > 0 Then

            'Berechnung
            d = Math.Sqrt(Breite ^ 2 + Hoehe ^ 2)
            z = d / 1500
            ' The diagonal is shown with 2 decimals and z with 5, because z is usually a few
            ' hundredths of a millimetre.
            lblDiagonale.Text = "Die Diagonale dieses Formats beträgt: " & FormatNumber(CStr(d), 2) & " mm und der"
            lblZKreis.Text = "Zerstreuungskreisdurchmesser (z) beträgt: " & FormatNumber(CStr(z), 5) & " mm"

            btnSpeichern.Enabled = True

        Else
            ObjekteDeaktivieren()
        End If

    End Sub

    ''' <summary>
    ''' Runs on each text change of either input. A side of zero or less disables saving and clears
    ''' the displayed result.
    ''' </summary>
    Private Sub ButtonSpeichernAktivieren()

        'Berechnung
        Dim Hoehe As Double = nviH.NumValue
        Dim Breite As Double = nviB.NumValue

        'Aktivieren des "Speichern"- Schalters
        If Hoehe > 0 And Breite > 0 Then

            'Speichern- Schalter aktivieren
            btnSpeichern.Enabled = True

            ZKreisBerechnung(Breite, Hoehe)

        Else

            ObjekteDeaktivieren()

        End If

    End Sub

    ''' <summary>
    ''' Shared reset: with the save button disabled, stale values in z and d cannot reach the
    ''' settings.
    ''' </summary>
    Private Sub ObjekteDeaktivieren()

        'Speichern- Schalter deaktivieren
        btnSpeichern.Enabled = False

        'Text und Listenauswahl entfernen
        lblAuswahl1.Text = Nothing
        lblAuswahl2.Text = Nothing

        lblDiagonale.Text = "-"
        lblZKreis.Text = "-"

    End Sub

    ''' <summary>
    ''' Both inputs feed the same check, so editing either one recalculates from the current pair.
    ''' </summary>
    Private Sub nviH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nviH.TextChanged

        ButtonSpeichernAktivieren()

    End Sub

    Private Sub nviB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nviB.TextChanged

        ButtonSpeichernAktivieren()

    End Sub

    ''' <summary>
    ''' Stores z and d in the application settings and shows them on the main form. With z above
    ''' zero, the calculation menu is enabled and the status bar shows both values; otherwise the
    ''' menu is disabled and the status text is cleared.
    ''' </summary>
    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click

        'die ermittelten Werte in der Anwendungseinstellung speichern.
        My.Settings.z = z
        My.Settings.d = d

        'berechnete Werte zuweisen
        If My.Settings.z > 0 Then

            'Berechnungs- Menu aktivieren
            frmMain.FormularBerechnungToolStripMenuItem.Enabled = True

            'Selektiertes Aufnahmeformat anzeigen im "MainForm" Statusbalken
            frmMain.TSSLabel1.Text = "Aufnahmeformatdiagonale (d): " & _
            FormatNumber(CStr(My.Settings.d), 2) & " mm; Zerstreuungskreisdurchmesser (z): " & _
            FormatNumber(CStr(My.Settings.z), 5) & " mm"

        Else

            'Berechnungs- Menu deaktivieren
            frmMain.FormularBerechnungToolStripMenuItem.Enabled = False
            frmMain.TSSLabel1.Text = Nothing

        End If

    End Sub

End Class
