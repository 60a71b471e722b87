<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZKreis
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZKreis))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.nviB = New NumValueInputLib.NumValueInput
        Me.nviH = New NumValueInputLib.NumValueInput
        Me.lblmmB = New System.Windows.Forms.Label
        Me.lblB = New System.Windows.Forms.Label
        Me.lblmmh = New System.Windows.Forms.Label
        Me.lblH = New System.Windows.Forms.Label
        Me.lblAufnahmeformat = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblAuswahl1 = New System.Windows.Forms.Label
        Me.lvFormat = New System.Windows.Forms.ListView
        Me.lblHilfstext = New System.Windows.Forms.Label
        Me.gbVorgabe = New System.Windows.Forms.GroupBox
        Me.rbAnalog = New System.Windows.Forms.RadioButton
        Me.rbDigital = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lblAuswahl2 = New System.Windows.Forms.Label
        Me.lblHilfstext1 = New System.Windows.Forms.Label
        Me.btnSpeichern3 = New System.Windows.Forms.Button
        Me.lvKameratyp = New System.Windows.Forms.ListView
        Me.lblDiagonale = New System.Windows.Forms.Label
        Me.lblZKreis = New System.Windows.Forms.Label
        Me.btnSpeichern = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbVorgabe.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(1, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(343, 268)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.nviB)
        Me.TabPage1.Controls.Add(Me.nviH)
        Me.TabPage1.Controls.Add(Me.lblmmB)
        Me.TabPage1.Controls.Add(Me.lblB)
        Me.TabPage1.Controls.Add(Me.lblmmh)
        Me.TabPage1.Controls.Add(Me.lblH)
        Me.TabPage1.Controls.Add(Me.lblAufnahmeformat)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(335, 242)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Format eingeben"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'nviB
        '
        Me.nviB.CalculateExact = True
        Me.nviB.Decimale = 2
        Me.nviB.ErrorColor = System.Drawing.Color.Red
        Me.nviB.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.nviB.ErrorMsg = "Nur numerische Eingaben!"
        Me.nviB.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.nviB.ErrorMsgTitle = "Eingabefehler"
        Me.nviB.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.nviB.Location = New System.Drawing.Point(195, 80)
        Me.nviB.MaximumValue = 300.0R
        Me.nviB.MinimumValue = 0.0R
        Me.nviB.Name = "nviB"
        Me.nviB.NegativColor = System.Drawing.Color.Red
        Me.nviB.NegativValue = True
        Me.nviB.NumValue = 0.0R
        Me.nviB.Size = New System.Drawing.Size(54, 20)
        Me.nviB.TabIndex = 13
        Me.nviB.Text = "0"
        Me.nviB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nviB.ToolTip = "Nur numerische Eingaben"
        '
        'nviH
        '
        Me.nviH.CalculateExact = True
        Me.nviH.Decimale = 2
        Me.nviH.ErrorColor = System.Drawing.Color.Red
        Me.nviH.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
        Me.nviH.ErrorMsg = "Nur numerische Eingaben!"
        Me.nviH.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
        Me.nviH.ErrorMsgTitle = "Eingabefehler"
        Me.nviH.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
        Me.nviH.Location = New System.Drawing.Point(38, 80)
        Me.nviH.MaximumValue = 300.0R
        Me.nviH.MinimumValue = 0.0R
        Me.nviH.Name = "nviH"
        Me.nviH.NegativColor = System.Drawing.Color.Red
        Me.nviH.NegativValue = True
        Me.nviH.NumValue = 0.0R
        Me.nviH.Size = New System.Drawing.Size(54, 20)
        Me.nviH.TabIndex = 12
        Me.nviH.Text = "0"
        Me.nviH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nviH.ToolTip = "Nur numerische Eingaben"
        '
        'lblmmB
        '
        Me.lblmmB.AutoSize = True
        Me.lblmmB.Location = New System.Drawing.Point(255, 83)
        Me.lblmmB.Name = "lblmmB"
        Me.lblmmB.Size = New System.Drawing.Size(23, 13)
        Me.lblmmB.TabIndex = 11
        Me.lblmmB.Text = "mm"
        '
        'lblB
        '
        Me.lblB.AutoSize = True
        Me.lblB.Location = New System.Drawing.Point(163, 83)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(34, 13)
        Me.lblB.TabIndex = 9
        Me.lblB.Text = "Breite"
        '
        'lblmmh
        '
        Me.lblmmh.AutoSize = True
        Me.lblmmh.Location = New System.Drawing.Point(98, 83)
        Me.lblmmh.Name = "lblmmh"
        Me.lblmmh.Size = New System.Drawing.Size(23, 13)
        Me.lblmmh.TabIndex = 8
        Me.lblmmh.Text = "mm"
        '
        'lblH
        '
        Me.lblH.AutoSize = True
        Me.lblH.Location = New System.Drawing.Point(7, 83)
        Me.lblH.Name = "lblH"
        Me.lblH.Size = New System.Drawing.Size(33, 13)
        Me.lblH.TabIndex = 6
        Me.lblH.Text = "Höhe"
        '
        'lblAufnahmeformat
        '
        Me.lblAufnahmeformat.Location = New System.Drawing.Point(7, 31)
        Me.lblAufnahmeformat.Name = "lblAufnahmeformat"
        Me.lblAufnahmeformat.Size = New System.Drawing.Size(322, 31)
        Me.lblAufnahmeformat.TabIndex = 5
        Me.lblAufnahmeformat.Text = "Das Aufnahmeformat des Sensor/Film eingeben, oder alternativ über eine der beiden" & _
        " anderen Registerkarten definieren."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblAuswahl1)
        Me.TabPage2.Controls.Add(Me.lvFormat)
        Me.TabPage2.Controls.Add(Me.lblHilfstext)
        Me.TabPage2.Controls.Add(Me.gbVorgabe)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(335, 242)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Format aus Liste wählen"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblAuswahl1
        '
        Me.lblAuswahl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuswahl1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblAuswahl1.Location = New System.Drawing.Point(10, 219)
        Me.lblAuswahl1.Name = "lblAuswahl1"
        Me.lblAuswahl1.Size = New System.Drawing.Size(319, 20)
        Me.lblAuswahl1.TabIndex = 8
        Me.lblAuswahl1.Text = "-"
        Me.lblAuswahl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvFormat
        '
        Me.lvFormat.Location = New System.Drawing.Point(7, 69)
        Me.lvFormat.Name = "lvFormat"
        Me.lvFormat.Size = New System.Drawing.Size(322, 147)
        Me.lvFormat.TabIndex = 6
        Me.lvFormat.UseCompatibleStateImageBehavior = False
        '
        'lblHilfstext
        '
        Me.lblHilfstext.AutoSize = True
        Me.lblHilfstext.Location = New System.Drawing.Point(7, 53)
        Me.lblHilfstext.Name = "lblHilfstext"
        Me.lblHilfstext.Size = New System.Drawing.Size(305, 13)
        Me.lblHilfstext.TabIndex = 4
        Me.lblHilfstext.Text = "In der Bezeichnungsspalte das gewünschte Format selektieren:"
        '
        'gbVorgabe
        '
        Me.gbVorgabe.Controls.Add(Me.rbAnalog)
        Me.gbVorgabe.Controls.Add(Me.rbDigital)
        Me.gbVorgabe.Location = New System.Drawing.Point(86, 6)
        Me.gbVorgabe.Name = "gbVorgabe"
        Me.gbVorgabe.Size = New System.Drawing.Size(131, 34)
        Me.gbVorgabe.TabIndex = 1
        Me.gbVorgabe.TabStop = False
        '
        'rbAnalog
        '
        Me.rbAnalog.AutoSize = True
        Me.rbAnalog.Location = New System.Drawing.Point(66, 11)
        Me.rbAnalog.Name = "rbAnalog"
        Me.rbAnalog.Size = New System.Drawing.Size(58, 17)
        Me.rbAnalog.TabIndex = 1
        Me.rbAnalog.Text = "Analog"
        Me.rbAnalog.UseVisualStyleBackColor = True
        '
        'rbDigital
        '
        Me.rbDigital.AutoSize = True
        Me.rbDigital.Checked = True
        Me.rbDigital.Location = New System.Drawing.Point(6, 11)
        Me.rbDigital.Name = "rbDigital"
        Me.rbDigital.Size = New System.Drawing.Size(54, 17)
        Me.rbDigital.TabIndex = 0
        Me.rbDigital.TabStop = True
        Me.rbDigital.Text = "Digital"
        Me.rbDigital.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblAuswahl2)
        Me.TabPage3.Controls.Add(Me.lblHilfstext1)
        Me.TabPage3.Controls.Add(Me.btnSpeichern3)
        Me.TabPage3.Controls.Add(Me.lvKameratyp)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(335, 242)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Kameratyp auswählen"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblAuswahl2
        '
        Me.lblAuswahl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuswahl2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lblAuswahl2.Location = New System.Drawing.Point(7, 219)
        Me.lblAuswahl2.Name = "lblAuswahl2"
        Me.lblAuswahl2.Size = New System.Drawing.Size(319, 20)
        Me.lblAuswahl2.TabIndex = 10
        Me.lblAuswahl2.Text = "-"
        Me.lblAuswahl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHilfstext1
        '
        Me.lblHilfstext1.AutoSize = True
        Me.lblHilfstext1.Location = New System.Drawing.Point(4, 17)
        Me.lblHilfstext1.Name = "lblHilfstext1"
        Me.lblHilfstext1.Size = New System.Drawing.Size(305, 13)
        Me.lblHilfstext1.TabIndex = 9
        Me.lblHilfstext1.Text = "In der Bezeichnungsspalte das gewünschte Format selektieren:"
        '
        'btnSpeichern3
        '
        Me.btnSpeichern3.Location = New System.Drawing.Point(128, 274)
        Me.btnSpeichern3.Name = "btnSpeichern3"
        Me.btnSpeichern3.Size = New System.Drawing.Size(87, 25)
        Me.btnSpeichern3.TabIndex = 8
        Me.btnSpeichern3.Text = "Speichern"
        Me.btnSpeichern3.UseVisualStyleBackColor = True
        '
        'lvKameratyp
        '
        Me.lvKameratyp.Location = New System.Drawing.Point(7, 33)
        Me.lvKameratyp.Name = "lvKameratyp"
        Me.lvKameratyp.Size = New System.Drawing.Size(319, 183)
        Me.lvKameratyp.TabIndex = 7
        Me.lvKameratyp.UseCompatibleStateImageBehavior = False
        '
        'lblDiagonale
        '
        Me.lblDiagonale.AutoSize = True
        Me.lblDiagonale.Location = New System.Drawing.Point(9, 284)
        Me.lblDiagonale.Name = "lblDiagonale"
        Me.lblDiagonale.Size = New System.Drawing.Size(10, 13)
        Me.lblDiagonale.TabIndex = 13
        Me.lblDiagonale.Text = "-"
        '
        'lblZKreis
        '
        Me.lblZKreis.AutoSize = True
        Me.lblZKreis.Location = New System.Drawing.Point(9, 306)
        Me.lblZKreis.Name = "lblZKreis"
        Me.lblZKreis.Size = New System.Drawing.Size(10, 13)
        Me.lblZKreis.TabIndex = 14
        Me.lblZKreis.Text = "-"
        '
        'btnSpeichern
        '
        Me.btnSpeichern.Image = My.Resources.Save_16x16
        Me.btnSpeichern.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSpeichern.Location = New System.Drawing.Point(130, 330)
        Me.btnSpeichern.Name = "btnSpeichern"
        Me.btnSpeichern.Size = New System.Drawing.Size(82, 25)
        Me.btnSpeichern.TabIndex = 15
        Me.btnSpeichern.Text = "Speichern"
        Me.btnSpeichern.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSpeichern.UseVisualStyleBackColor = True
        '
        'frmZKreis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(348, 358)
        Me.Controls.Add(Me.btnSpeichern)
        Me.Controls.Add(Me.lblZKreis)
        Me.Controls.Add(Me.lblDiagonale)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZKreis"
        Me.Text = "Aufnahmeformat definieren"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.gbVorgabe.ResumeLayout(False)
        Me.gbVorgabe.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblmmB As System.Windows.Forms.Label
    Friend WithEvents lblB As System.Windows.Forms.Label
    Friend WithEvents lblmmh As System.Windows.Forms.Label
    Friend WithEvents lblH As System.Windows.Forms.Label
    Friend WithEvents lblAufnahmeformat As System.Windows.Forms.Label
    Friend WithEvents lblHilfstext As System.Windows.Forms.Label
    Friend WithEvents gbVorgabe As System.Windows.Forms.GroupBox
    Friend WithEvents rbAnalog As System.Windows.Forms.RadioButton
    Friend WithEvents rbDigital As System.Windows.Forms.RadioButton
    Friend WithEvents lvFormat As System.Windows.Forms.ListView
    Friend WithEvents lblAuswahl1 As System.Windows.Forms.Label
    Friend WithEvents lvKameratyp As System.Windows.Forms.ListView
    Friend WithEvents btnSpeichern3 As System.Windows.Forms.Button
    Friend WithEvents lblDiagonale As System.Windows.Forms.Label
    Friend WithEvents lblZKreis As System.Windows.Forms.Label
    Friend WithEvents btnSpeichern As System.Windows.Forms.Button
    Friend WithEvents lblHilfstext1 As System.Windows.Forms.Label
    Friend WithEvents lblAuswahl2 As System.Windows.Forms.Label
    Friend WithEvents nviB As NumValueInputLib.NumValueInput
    Friend WithEvents nviH As NumValueInputLib.NumValueInput
End Class
