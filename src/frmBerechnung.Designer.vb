<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBerechnung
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBerechnung))
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.lblOptBlende = New System.Windows.Forms.Label()
		Me.lblBlitzEntfernung = New System.Windows.Forms.Label()
		Me.nviLZ = New NumValueInputLib.NumValueInput()
		Me.lblLZ = New System.Windows.Forms.Label()
		Me.lblVerlaengerungsfaktor = New System.Windows.Forms.Label()
		Me.lblMaßstabsfaktor = New System.Windows.Forms.Label()
		Me.lblHyperfokaledistanz = New System.Windows.Forms.Label()
		Me.lblAuszug = New System.Windows.Forms.Label()
		Me.lblFpkt = New System.Windows.Forms.Label()
		Me.lblNpkt = New System.Windows.Forms.Label()
		Me.lblTiefenschaerfe = New System.Windows.Forms.Label()
		Me.lblEntfernungseinstellung = New System.Windows.Forms.Label()
		Me.lblBildweite = New System.Windows.Forms.Label()
		Me.btnBerechnung = New System.Windows.Forms.Button()
		Me.nviBrennweite = New NumValueInputLib.NumValueInput()
		Me.nviGegenstandsweite = New NumValueInputLib.NumValueInput()
		Me.gbBlende = New System.Windows.Forms.GroupBox()
		Me.cboBlende = New System.Windows.Forms.ComboBox()
		Me.PicBox = New System.Windows.Forms.PictureBox()
		Me.TabPage2 = New System.Windows.Forms.TabPage()
		Me.btnPrint = New System.Windows.Forms.Button()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.ListView1 = New System.Windows.Forms.ListView()
		Me.TabPage3 = New System.Windows.Forms.TabPage()
		Me.ZG1 = New ZedGraph.ZedGraphControl()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.TabControl1.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.gbBlende.SuspendLayout()
		CType(Me.PicBox, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabPage2.SuspendLayout()
		Me.TabPage3.SuspendLayout()
		Me.SuspendLayout()
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.TabPage1)
		Me.TabControl1.Controls.Add(Me.TabPage2)
		Me.TabControl1.Controls.Add(Me.TabPage3)
		Me.TabControl1.Location = New System.Drawing.Point(2, 2)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(578, 457)
		Me.TabControl1.TabIndex = 4
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.lblOptBlende)
		Me.TabPage1.Controls.Add(Me.lblBlitzEntfernung)
		Me.TabPage1.Controls.Add(Me.nviLZ)
		Me.TabPage1.Controls.Add(Me.lblLZ)
		Me.TabPage1.Controls.Add(Me.lblVerlaengerungsfaktor)
		Me.TabPage1.Controls.Add(Me.lblMaßstabsfaktor)
		Me.TabPage1.Controls.Add(Me.lblHyperfokaledistanz)
		Me.TabPage1.Controls.Add(Me.lblAuszug)
		Me.TabPage1.Controls.Add(Me.lblFpkt)
		Me.TabPage1.Controls.Add(Me.lblNpkt)
		Me.TabPage1.Controls.Add(Me.lblTiefenschaerfe)
		Me.TabPage1.Controls.Add(Me.lblEntfernungseinstellung)
		Me.TabPage1.Controls.Add(Me.lblBildweite)
		Me.TabPage1.Controls.Add(Me.btnBerechnung)
		Me.TabPage1.Controls.Add(Me.nviBrennweite)
		Me.TabPage1.Controls.Add(Me.nviGegenstandsweite)
		Me.TabPage1.Controls.Add(Me.gbBlende)
		Me.TabPage1.Controls.Add(Me.PicBox)
		Me.TabPage1.Location = New System.Drawing.Point(4, 22)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(570, 431)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "Eingaben"
		Me.TabPage1.UseVisualStyleBackColor = True
		'
		'lblOptBlende
		'
		Me.lblOptBlende.AutoSize = True
		Me.lblOptBlende.Location = New System.Drawing.Point(6, 390)
		Me.lblOptBlende.Name = "lblOptBlende"
		Me.lblOptBlende.Size = New System.Drawing.Size(0, 13)
		Me.lblOptBlende.TabIndex = 29
		'
		'lblBlitzEntfernung
		'
		Me.lblBlitzEntfernung.AutoSize = True
		Me.lblBlitzEntfernung.Location = New System.Drawing.Point(6, 406)
		Me.lblBlitzEntfernung.Name = "lblBlitzEntfernung"
		Me.lblBlitzEntfernung.Size = New System.Drawing.Size(0, 13)
		Me.lblBlitzEntfernung.TabIndex = 28
		'
		'nviLZ
		'
		Me.nviLZ.CalculateExact = True
		Me.nviLZ.Decimale = 0
		Me.nviLZ.ErrorColor = System.Drawing.Color.Red
		Me.nviLZ.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
		Me.nviLZ.ErrorMsg = "Nur numerische Eingaben!"
		Me.nviLZ.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
		Me.nviLZ.ErrorMsgTitle = "Eingabefehler"
		Me.nviLZ.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
		Me.nviLZ.Location = New System.Drawing.Point(531, 403)
		Me.nviLZ.MaximumValue = 1000.0R
		Me.nviLZ.MinimumValue = 0.0R
		Me.nviLZ.Name = "nviLZ"
		Me.nviLZ.NegativColor = System.Drawing.Color.Red
		Me.nviLZ.NegativValue = True
		Me.nviLZ.NumValue = 0.0R
		Me.nviLZ.Size = New System.Drawing.Size(32, 20)
		Me.nviLZ.TabIndex = 27
		Me.nviLZ.Text = "0"
		Me.nviLZ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.nviLZ.ToolTip = "Nur numerische Eingaben"
		'
		'lblLZ
		'
		Me.lblLZ.AutoSize = True
		Me.lblLZ.Location = New System.Drawing.Point(460, 406)
		Me.lblLZ.Name = "lblLZ"
		Me.lblLZ.Size = New System.Drawing.Size(65, 13)
		Me.lblLZ.TabIndex = 26
		Me.lblLZ.Text = "Blitz-Leitzahl"
		'
		'lblVerlaengerungsfaktor
		'
		Me.lblVerlaengerungsfaktor.AutoSize = True
		Me.lblVerlaengerungsfaktor.Location = New System.Drawing.Point(6, 377)
		Me.lblVerlaengerungsfaktor.Name = "lblVerlaengerungsfaktor"
		Me.lblVerlaengerungsfaktor.Size = New System.Drawing.Size(0, 13)
		Me.lblVerlaengerungsfaktor.TabIndex = 25
		'
		'lblMaßstabsfaktor
		'
		Me.lblMaßstabsfaktor.AutoSize = True
		Me.lblMaßstabsfaktor.Location = New System.Drawing.Point(6, 362)
		Me.lblMaßstabsfaktor.Name = "lblMaßstabsfaktor"
		Me.lblMaßstabsfaktor.Size = New System.Drawing.Size(0, 13)
		Me.lblMaßstabsfaktor.TabIndex = 24
		'
		'lblHyperfokaledistanz
		'
		Me.lblHyperfokaledistanz.AutoSize = True
		Me.lblHyperfokaledistanz.Location = New System.Drawing.Point(6, 349)
		Me.lblHyperfokaledistanz.Name = "lblHyperfokaledistanz"
		Me.lblHyperfokaledistanz.Size = New System.Drawing.Size(0, 13)
		Me.lblHyperfokaledistanz.TabIndex = 23
		'
		'lblAuszug
		'
		Me.lblAuszug.AutoSize = True
		Me.lblAuszug.Location = New System.Drawing.Point(455, 137)
		Me.lblAuszug.Name = "lblAuszug"
		Me.lblAuszug.Size = New System.Drawing.Size(0, 13)
		Me.lblAuszug.TabIndex = 22
		'
		'lblFpkt
		'
		Me.lblFpkt.AutoSize = True
		Me.lblFpkt.Location = New System.Drawing.Point(6, 221)
		Me.lblFpkt.Name = "lblFpkt"
		Me.lblFpkt.Size = New System.Drawing.Size(0, 13)
		Me.lblFpkt.TabIndex = 21
		'
		'lblNpkt
		'
		Me.lblNpkt.AutoSize = True
		Me.lblNpkt.Location = New System.Drawing.Point(66, 221)
		Me.lblNpkt.Name = "lblNpkt"
		Me.lblNpkt.Size = New System.Drawing.Size(0, 13)
		Me.lblNpkt.TabIndex = 20
		'
		'lblTiefenschaerfe
		'
		Me.lblTiefenschaerfe.AutoSize = True
		Me.lblTiefenschaerfe.Location = New System.Drawing.Point(16, 179)
		Me.lblTiefenschaerfe.Name = "lblTiefenschaerfe"
		Me.lblTiefenschaerfe.Size = New System.Drawing.Size(0, 13)
		Me.lblTiefenschaerfe.TabIndex = 19
		'
		'lblEntfernungseinstellung
		'
		Me.lblEntfernungseinstellung.AutoSize = True
		Me.lblEntfernungseinstellung.Location = New System.Drawing.Point(253, 274)
		Me.lblEntfernungseinstellung.Name = "lblEntfernungseinstellung"
		Me.lblEntfernungseinstellung.Size = New System.Drawing.Size(0, 13)
		Me.lblEntfernungseinstellung.TabIndex = 18
		'
		'lblBildweite
		'
		Me.lblBildweite.AutoSize = True
		Me.lblBildweite.Location = New System.Drawing.Point(385, 243)
		Me.lblBildweite.Name = "lblBildweite"
		Me.lblBildweite.Size = New System.Drawing.Size(0, 13)
		Me.lblBildweite.TabIndex = 17
		'
		'btnBerechnung
		'
		Me.btnBerechnung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.btnBerechnung.Location = New System.Drawing.Point(223, 315)
		Me.btnBerechnung.Name = "btnBerechnung"
		Me.btnBerechnung.Size = New System.Drawing.Size(121, 25)
		Me.btnBerechnung.TabIndex = 16
		Me.btnBerechnung.Text = "Berechnung starten"
		Me.btnBerechnung.UseVisualStyleBackColor = True
		'
		'nviBrennweite
		'
		Me.nviBrennweite.CalculateExact = True
		Me.nviBrennweite.Decimale = 0
		Me.nviBrennweite.ErrorColor = System.Drawing.Color.Red
		Me.nviBrennweite.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
		Me.nviBrennweite.ErrorMsg = "Nur numerische Eingaben!"
		Me.nviBrennweite.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
		Me.nviBrennweite.ErrorMsgTitle = "Eingabefehler"
		Me.nviBrennweite.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
		Me.nviBrennweite.Location = New System.Drawing.Point(316, 134)
		Me.nviBrennweite.MaximumValue = 10000.0R
		Me.nviBrennweite.MinimumValue = 1.0R
		Me.nviBrennweite.Name = "nviBrennweite"
		Me.nviBrennweite.NegativColor = System.Drawing.Color.Red
		Me.nviBrennweite.NegativValue = True
		Me.nviBrennweite.NumValue = 0.0R
		Me.nviBrennweite.Size = New System.Drawing.Size(51, 20)
		Me.nviBrennweite.TabIndex = 3
		Me.nviBrennweite.Text = "0"
		Me.nviBrennweite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.nviBrennweite.ToolTip = "Nur numerische Eingaben"
		'
		'nviGegenstandsweite
		'
		Me.nviGegenstandsweite.CalculateExact = True
		Me.nviGegenstandsweite.Decimale = 0
		Me.nviGegenstandsweite.ErrorColor = System.Drawing.Color.Red
		Me.nviGegenstandsweite.ErrorMinMaxMsg = "Die Eingabe ist nicht im zulässigen Wertebereich!"
		Me.nviGegenstandsweite.ErrorMsg = "Nur numerische Eingaben!"
		Me.nviGegenstandsweite.ErrorMsgPart = "Weiter (und die Eingabe auf 0 setzen)? "
		Me.nviGegenstandsweite.ErrorMsgTitle = "Eingabefehler"
		Me.nviGegenstandsweite.ErrorNegativMsg = "Negative Eingaben sind nicht zulässig!"
		Me.nviGegenstandsweite.ForeColor = System.Drawing.SystemColors.ControlText
		Me.nviGegenstandsweite.Location = New System.Drawing.Point(129, 30)
		Me.nviGegenstandsweite.MaximumValue = 1000000.0R
		Me.nviGegenstandsweite.MinimumValue = 1.0R
		Me.nviGegenstandsweite.Name = "nviGegenstandsweite"
		Me.nviGegenstandsweite.NegativColor = System.Drawing.Color.Red
		Me.nviGegenstandsweite.NegativValue = True
		Me.nviGegenstandsweite.NumValue = 0.0R
		Me.nviGegenstandsweite.Size = New System.Drawing.Size(51, 20)
		Me.nviGegenstandsweite.TabIndex = 2
		Me.nviGegenstandsweite.Text = "0  "
		Me.nviGegenstandsweite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.nviGegenstandsweite.ToolTip = "Nur numerische Eingaben"
		'
		'gbBlende
		'
		Me.gbBlende.Controls.Add(Me.cboBlende)
		Me.gbBlende.Location = New System.Drawing.Point(378, 16)
		Me.gbBlende.Name = "gbBlende"
		Me.gbBlende.Size = New System.Drawing.Size(79, 52)
		Me.gbBlende.TabIndex = 5
		Me.gbBlende.TabStop = False
		Me.gbBlende.Text = "Blende"
		'
		'cboBlende
		'
		Me.cboBlende.FormattingEnabled = True
		Me.cboBlende.Location = New System.Drawing.Point(11, 19)
		Me.cboBlende.Name = "cboBlende"
		Me.cboBlende.Size = New System.Drawing.Size(57, 21)
		Me.cboBlende.TabIndex = 0
		'
		'PicBox
		'
		Me.PicBox.Image = My.Resources.Resources.Grafik
		Me.PicBox.Location = New System.Drawing.Point(6, 6)
		Me.PicBox.Name = "PicBox"
		Me.PicBox.Size = New System.Drawing.Size(558, 303)
		Me.PicBox.TabIndex = 1
		Me.PicBox.TabStop = False
		'
		'TabPage2
		'
		Me.TabPage2.Controls.Add(Me.btnPrint)
		Me.TabPage2.Controls.Add(Me.btnSave)
		Me.TabPage2.Controls.Add(Me.ListView1)
		Me.TabPage2.Location = New System.Drawing.Point(4, 22)
		Me.TabPage2.Name = "TabPage2"
		Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage2.Size = New System.Drawing.Size(570, 431)
		Me.TabPage2.TabIndex = 1
		Me.TabPage2.Text = "Tabelle"
		Me.TabPage2.UseVisualStyleBackColor = True
		'
		'btnPrint
		'
		Me.btnPrint.Location = New System.Drawing.Point(323, 381)
		Me.btnPrint.Name = "btnPrint"
		Me.btnPrint.Size = New System.Drawing.Size(127, 23)
		Me.btnPrint.TabIndex = 2
		Me.btnPrint.Text = "Tabelle drucken"
		Me.btnPrint.UseVisualStyleBackColor = True
		'
		'btnSave
		'
		Me.btnSave.Location = New System.Drawing.Point(113, 381)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(127, 23)
		Me.btnSave.TabIndex = 1
		Me.btnSave.Text = "Tabelle speichern"
		Me.btnSave.UseVisualStyleBackColor = True
		'
		'ListView1
		'
		Me.ListView1.GridLines = True
		Me.ListView1.Location = New System.Drawing.Point(6, 6)
		Me.ListView1.Name = "ListView1"
		Me.ListView1.Size = New System.Drawing.Size(557, 349)
		Me.ListView1.TabIndex = 0
		Me.ListView1.UseCompatibleStateImageBehavior = False
		'
		'TabPage3
		'
		Me.TabPage3.Controls.Add(Me.ZG1)
		Me.TabPage3.Location = New System.Drawing.Point(4, 22)
		Me.TabPage3.Name = "TabPage3"
		Me.TabPage3.Size = New System.Drawing.Size(570, 431)
		Me.TabPage3.TabIndex = 2
		Me.TabPage3.Text = "Grafik"
		Me.TabPage3.UseVisualStyleBackColor = True
		'
		'ZG1
		'
		Me.ZG1.Location = New System.Drawing.Point(3, 3)
		Me.ZG1.Name = "ZG1"
		Me.ZG1.ScrollGrace = 0.0R
		Me.ZG1.ScrollMaxX = 0.0R
		Me.ZG1.ScrollMaxY = 0.0R
		Me.ZG1.ScrollMaxY2 = 0.0R
		Me.ZG1.ScrollMinX = 0.0R
		Me.ZG1.ScrollMinY = 0.0R
		Me.ZG1.ScrollMinY2 = 0.0R
		Me.ZG1.Size = New System.Drawing.Size(567, 384)
		Me.ZG1.TabIndex = 0
		'
		'frmBerechnung
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(581, 459)
		Me.Controls.Add(Me.TabControl1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmBerechnung"
		Me.Text = "Berechnung"
		Me.TabControl1.ResumeLayout(False)
		Me.TabPage1.ResumeLayout(False)
		Me.TabPage1.PerformLayout()
		Me.gbBlende.ResumeLayout(False)
		CType(Me.PicBox, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabPage2.ResumeLayout(False)
		Me.TabPage3.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
	Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
	Friend WithEvents PicBox As System.Windows.Forms.PictureBox
	Friend WithEvents nviBrennweite As NumValueInputLib.NumValueInput
	Friend WithEvents nviGegenstandsweite As NumValueInputLib.NumValueInput
	Friend WithEvents ListView1 As System.Windows.Forms.ListView
	Friend WithEvents gbBlende As System.Windows.Forms.GroupBox
	Friend WithEvents btnBerechnung As System.Windows.Forms.Button
	Friend WithEvents cboBlende As System.Windows.Forms.ComboBox
	Friend WithEvents lblBildweite As System.Windows.Forms.Label
	Friend WithEvents lblEntfernungseinstellung As System.Windows.Forms.Label
	Friend WithEvents lblFpkt As System.Windows.Forms.Label
	Friend WithEvents lblNpkt As System.Windows.Forms.Label
	Friend WithEvents lblTiefenschaerfe As System.Windows.Forms.Label
	Friend WithEvents lblAuszug As System.Windows.Forms.Label
	Friend WithEvents lblHyperfokaledistanz As System.Windows.Forms.Label
	Friend WithEvents lblMaßstabsfaktor As System.Windows.Forms.Label
	Friend WithEvents lblVerlaengerungsfaktor As System.Windows.Forms.Label
	Friend WithEvents nviLZ As NumValueInputLib.NumValueInput
	Friend WithEvents lblLZ As System.Windows.Forms.Label
	Friend WithEvents lblBlitzEntfernung As System.Windows.Forms.Label
	Friend WithEvents lblOptBlende As System.Windows.Forms.Label
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents btnPrint As System.Windows.Forms.Button
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
	Friend WithEvents ZG1 As ZedGraph.ZedGraphControl
End Class
