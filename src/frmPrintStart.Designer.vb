<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintStart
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
        Me.lblDrucker = New System.Windows.Forms.Label
        Me.cboDrucker = New System.Windows.Forms.ComboBox
        Me.lblKopien = New System.Windows.Forms.Label
        Me.nudKopien = New System.Windows.Forms.NumericUpDown
        Me.chkVorschau = New System.Windows.Forms.CheckBox
        Me.btnDrucken = New System.Windows.Forms.Button
        Me.btnAbbrechen = New System.Windows.Forms.Button
        CType(Me.nudKopien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDrucker
        '
        Me.lblDrucker.AutoSize = True
        Me.lblDrucker.Location = New System.Drawing.Point(12, 15)
        Me.lblDrucker.Name = "lblDrucker"
        Me.lblDrucker.Size = New System.Drawing.Size(44, 13)
        Me.lblDrucker.TabIndex = 0
        Me.lblDrucker.Text = "Drucker"
        '
        'cboDrucker
        '
        Me.cboDrucker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDrucker.Location = New System.Drawing.Point(80, 12)
        Me.cboDrucker.Name = "cboDrucker"
        Me.cboDrucker.Size = New System.Drawing.Size(200, 21)
        Me.cboDrucker.TabIndex = 1
        '
        'lblKopien
        '
        Me.lblKopien.AutoSize = True
        Me.lblKopien.Location = New System.Drawing.Point(12, 44)
        Me.lblKopien.Name = "lblKopien"
        Me.lblKopien.Size = New System.Drawing.Size(40, 13)
        Me.lblKopien.TabIndex = 2
        Me.lblKopien.Text = "Kopien"
        '
        'nudKopien
        '
        Me.nudKopien.Location = New System.Drawing.Point(80, 42)
        Me.nudKopien.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudKopien.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudKopien.Name = "nudKopien"
        Me.nudKopien.Size = New System.Drawing.Size(50, 20)
        Me.nudKopien.TabIndex = 3
        Me.nudKopien.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkVorschau
        '
        Me.chkVorschau.AutoSize = True
        Me.chkVorschau.Location = New System.Drawing.Point(80, 72)
        Me.chkVorschau.Name = "chkVorschau"
        Me.chkVorschau.Size = New System.Drawing.Size(96, 17)
        Me.chkVorschau.TabIndex = 4
        Me.chkVorschau.Text = "Druckvorschau"
        Me.chkVorschau.UseVisualStyleBackColor = True
        '
        'btnDrucken
        '
        Me.btnDrucken.Location = New System.Drawing.Point(80, 102)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(95, 25)
        Me.btnDrucken.TabIndex = 5
        Me.btnDrucken.Text = "Drucken"
        Me.btnDrucken.UseVisualStyleBackColor = True
        '
        'btnAbbrechen
        '
        Me.btnAbbrechen.Location = New System.Drawing.Point(185, 102)
        Me.btnAbbrechen.Name = "btnAbbrechen"
        Me.btnAbbrechen.Size = New System.Drawing.Size(95, 25)
        Me.btnAbbrechen.TabIndex = 6
        Me.btnAbbrechen.Text = "Abbrechen"
        Me.btnAbbrechen.UseVisualStyleBackColor = True
        '
        'frmPrintStart
        '
        Me.AcceptButton = Me.btnDrucken
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAbbrechen
        Me.ClientSize = New System.Drawing.Size(294, 139)
        Me.Controls.Add(Me.btnAbbrechen)
        Me.Controls.Add(Me.btnDrucken)
        Me.Controls.Add(Me.chkVorschau)
        Me.Controls.Add(Me.nudKopien)
        Me.Controls.Add(Me.lblKopien)
        Me.Controls.Add(Me.cboDrucker)
        Me.Controls.Add(Me.lblDrucker)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drucken"
        CType(Me.nudKopien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDrucker As System.Windows.Forms.Label
    Friend WithEvents cboDrucker As System.Windows.Forms.ComboBox
    Friend WithEvents lblKopien As System.Windows.Forms.Label
    Friend WithEvents nudKopien As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkVorschau As System.Windows.Forms.CheckBox
    Friend WithEvents btnDrucken As System.Windows.Forms.Button
    Friend WithEvents btnAbbrechen As System.Windows.Forms.Button
End Class
