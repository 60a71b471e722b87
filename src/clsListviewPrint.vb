Imports System.Drawing.Printing

''' <summary>
''' Prints a ListView as a table: title, column headers and rows, over as many pages as needed.
''' </summary>
Public Class clsListviewPrint

    Dim lv As ListView
    Dim sTitel As String
    Dim druckFont As Font
    Dim zeile As Integer
    Dim faktor As Single
    Dim breiten() As Single

    Public Copies As Integer = 1
    Public Preview As Boolean
    Public PrinterName As String
    Public ListviewAlignCenter As Boolean

    Public Sub New(ByVal listview As ListView, ByVal title As String)
        lv = listview
        sTitel = title
    End Sub

    ''' <summary>
    ''' Nothing prints in the ListView's own font.
    ''' </summary>
    Public Sub Print(ByVal font As Font)
        druckFont = font
        If druckFont Is Nothing Then druckFont = lv.Font

        Using doc As New PrintDocument()
            doc.DocumentName = sTitel
            If PrinterName <> "" Then doc.PrinterSettings.PrinterName = PrinterName
            doc.PrinterSettings.Copies = CShort(Math.Max(1, Copies))
            AddHandler doc.BeginPrint, AddressOf DruckBeginn
            AddHandler doc.PrintPage, AddressOf DruckSeite

            If Preview Then
                Using dlg As New PrintPreviewDialog()
                    dlg.Document = doc
                    dlg.ShowDialog()
                End Using
            Else
                doc.Print()
            End If
        End Using
    End Sub

    Private Sub DruckBeginn(ByVal sender As Object, ByVal e As PrintEventArgs)
        zeile = 0
    End Sub

    Private Sub DruckSeite(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        'Mono setzt Text nur in den Einheiten des Geräts an die Stelle der Linien: beim Drucken
        'in Punkten, in der Vorschau in 1/100 Zoll
        Dim g As Graphics = e.Graphics
        faktor = 1
        If Not CType(sender, PrintDocument).PrintController.IsPreview Then
            g.PageUnit = GraphicsUnit.Point
            faktor = 0.72F
        End If
        Dim m As Rectangle = e.MarginBounds
        Dim r As New RectangleF(m.Left * faktor, m.Top * faktor, m.Width * faktor, m.Height * faktor)
        Dim hoehe As Single = druckFont.GetHeight(g) + 3
        Dim breite As Single = 0
        ReDim breiten(lv.Columns.Count - 1)
        For i As Integer = 0 To lv.Columns.Count - 1
            breiten(i) = Spaltenbreite(g, i)
            breite += breiten(i)
        Next

        Dim x As Single = r.Left
        If ListviewAlignCenter Then x = r.Left + Math.Max(0, (r.Width - breite) / 2)
        Dim y As Single = r.Top

        'Titel und Spaltenköpfe auf jeder Seite
        Using titelFont As New Font(druckFont.FontFamily, druckFont.Size * 1.5F, FontStyle.Bold)
            g.DrawString(sTitel, titelFont, Brushes.Black, x, y)
            y += titelFont.GetHeight(g) * 2
        End Using
        Dim texte(lv.Columns.Count - 1) As String
        For i As Integer = 0 To lv.Columns.Count - 1
            texte(i) = lv.Columns(i).Text
        Next
        Using kopfFont As New Font(druckFont, FontStyle.Bold)
            DruckZeile(g, texte, kopfFont, x, y, hoehe)
        End Using
        y += hoehe
        g.DrawLine(Pens.Black, x, y, x + breite, y)

        'Zeilen, solange sie auf die Seite passen
        Do While zeile < lv.Items.Count AndAlso y + hoehe <= r.Bottom
            For i As Integer = 0 To texte.Length - 1
                texte(i) = ""
                If i < lv.Items(zeile).SubItems.Count Then texte(i) = lv.Items(zeile).SubItems(i).Text
            Next
            DruckZeile(g, texte, druckFont, x, y, hoehe)
            y += hoehe
            zeile += 1
        Loop

        e.HasMorePages = zeile < lv.Items.Count
    End Sub

    Private Sub DruckZeile(ByVal g As Graphics, ByVal texte() As String, ByVal f As Font, ByVal x As Single, ByVal y As Single, ByVal hoehe As Single)
        For i As Integer = 0 To texte.Length - 1
            Using sf As New StringFormat()
                Select Case lv.Columns(i).TextAlign
                    Case HorizontalAlignment.Right
                        sf.Alignment = StringAlignment.Far
                    Case HorizontalAlignment.Center
                        sf.Alignment = StringAlignment.Center
                    Case Else
                        sf.Alignment = StringAlignment.Near
                End Select
                g.DrawString(texte(i), f, Brushes.Black, New RectangleF(x, y, breiten(i), hoehe), sf)
            End Using
            x += breiten(i)
        Next
    End Sub

    ''' <summary>
    ''' Column width of the ListView (its pixels at 96 dpi) in the page's units, or the widest text
    ''' of the column in the print font and a digit's space where that is wider, so that no text is
    ''' cut. The last column fills the rest of the ListView on the screen, so only its texts count.
    ''' </summary>
    Private Function Spaltenbreite(ByVal g As Graphics, ByVal i As Integer) As Single
        Dim w As Single = 0
        If i < lv.Columns.Count - 1 Then w = lv.Columns(i).Width * 100 / 96 * faktor
        Dim abstand As Single = g.MeasureString("0", druckFont).Width
        Using kopfFont As New Font(druckFont, FontStyle.Bold)
            w = Math.Max(w, g.MeasureString(lv.Columns(i).Text, kopfFont).Width + abstand)
        End Using
        For Each it As ListViewItem In lv.Items
            If i < it.SubItems.Count Then w = Math.Max(w, g.MeasureString(it.SubItems(i).Text, druckFont).Width + abstand)
        Next
        Return w
    End Function

End Class
