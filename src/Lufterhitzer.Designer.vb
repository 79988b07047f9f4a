<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lufterhitzer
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Lufterhitzer))
		Me.cbTyp = New System.Windows.Forms.ComboBox
		Me.lblTyp = New System.Windows.Forms.Label
		Me.lblVolumentrom = New System.Windows.Forms.Label
		Me.txtVolumenstrom = New System.Windows.Forms.TextBox
		Me.grpTemp = New System.Windows.Forms.GroupBox
		Me.grpTempWasser = New System.Windows.Forms.GroupBox
		Me.txtTempWasserAus = New System.Windows.Forms.TextBox
		Me.txtTempWasserEin = New System.Windows.Forms.TextBox
		Me.lblTempWasserAus = New System.Windows.Forms.Label
		Me.lblTempWasserEin = New System.Windows.Forms.Label
		Me.grpTempLuft = New System.Windows.Forms.GroupBox
		Me.txtTempLuftAus = New System.Windows.Forms.TextBox
		Me.txtTempLuftEin = New System.Windows.Forms.TextBox
		Me.lblTempLuftAus = New System.Windows.Forms.Label
		Me.lblTempLuftEin = New System.Windows.Forms.Label
		Me.grpVorgaben = New System.Windows.Forms.GroupBox
		Me.lblLeistung = New System.Windows.Forms.Label
		Me.lblLeistungEinheit = New System.Windows.Forms.Label
		Me.txtVorgabenLeistung = New System.Windows.Forms.TextBox
		Me.lblEinheitDruckverlust = New System.Windows.Forms.Label
		Me.lblVolEinheit = New System.Windows.Forms.Label
		Me.lblVorgabenDruckverlust = New System.Windows.Forms.Label
		Me.txtVorgabenDruckverlust = New System.Windows.Forms.TextBox
		Me.lblReferenz = New System.Windows.Forms.Label
		Me.grpErgebnis = New System.Windows.Forms.GroupBox
		Me.bKopieren = New System.Windows.Forms.Button
		Me.lblErgebnisTitel = New System.Windows.Forms.Label
		Me.ErgebnisTabelle = New System.Windows.Forms.ListBox
		Me.txtErgebnisBeschreibung = New System.Windows.Forms.TextBox
		Me.pbWT = New System.Windows.Forms.PictureBox
		Me.pbWL = New System.Windows.Forms.PictureBox
		Me.bEnde = New System.Windows.Forms.Button
		Me.pbEL = New System.Windows.Forms.PictureBox
		Me.grpTemp.SuspendLayout()
		Me.grpTempWasser.SuspendLayout()
		Me.grpTempLuft.SuspendLayout()
		Me.grpVorgaben.SuspendLayout()
		Me.grpErgebnis.SuspendLayout()
		CType(Me.pbWT, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pbWL, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pbEL, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cbTyp
		'
		Me.cbTyp.FormattingEnabled = True
		Me.cbTyp.Items.AddRange(New Object() {"Alle", "WT(TVJ/TVT/EN)", "WT(TVZ)", "WL", "EL"})
		Me.cbTyp.Location = New System.Drawing.Point(43, 13)
		Me.cbTyp.Name = "cbTyp"
		Me.cbTyp.Size = New System.Drawing.Size(113, 21)
		Me.cbTyp.TabIndex = 0
		Me.cbTyp.Text = "Alle"
		'
		'lblTyp
		'
		Me.lblTyp.AutoSize = True
		Me.lblTyp.Location = New System.Drawing.Point(6, 16)
		Me.lblTyp.Name = "lblTyp"
		Me.lblTyp.Size = New System.Drawing.Size(25, 13)
		Me.lblTyp.TabIndex = 1
		Me.lblTyp.Text = "Typ"
		'
		'lblVolumentrom
		'
		Me.lblVolumentrom.AutoSize = True
		Me.lblVolumentrom.Location = New System.Drawing.Point(3, 41)
		Me.lblVolumentrom.Name = "lblVolumentrom"
		Me.lblVolumentrom.Size = New System.Drawing.Size(73, 13)
		Me.lblVolumentrom.TabIndex = 2
		Me.lblVolumentrom.Text = "Volumenstrom"
		'
		'txtVolumenstrom
		'
		Me.txtVolumenstrom.Location = New System.Drawing.Point(82, 38)
		Me.txtVolumenstrom.Name = "txtVolumenstrom"
		Me.txtVolumenstrom.Size = New System.Drawing.Size(45, 20)
		Me.txtVolumenstrom.TabIndex = 1
		Me.txtVolumenstrom.Text = "1000"
		'
		'grpTemp
		'
		Me.grpTemp.Controls.Add(Me.grpTempWasser)
		Me.grpTemp.Controls.Add(Me.grpTempLuft)
		Me.grpTemp.Location = New System.Drawing.Point(170, 13)
		Me.grpTemp.Name = "grpTemp"
		Me.grpTemp.Size = New System.Drawing.Size(210, 83)
		Me.grpTemp.TabIndex = 4
		Me.grpTemp.TabStop = False
		Me.grpTemp.Text = "Temperatur °C"
		'
		'grpTempWasser
		'
		Me.grpTempWasser.Controls.Add(Me.txtTempWasserAus)
		Me.grpTempWasser.Controls.Add(Me.txtTempWasserEin)
		Me.grpTempWasser.Controls.Add(Me.lblTempWasserAus)
		Me.grpTempWasser.Controls.Add(Me.lblTempWasserEin)
		Me.grpTempWasser.Location = New System.Drawing.Point(110, 15)
		Me.grpTempWasser.Name = "grpTempWasser"
		Me.grpTempWasser.Size = New System.Drawing.Size(93, 64)
		Me.grpTempWasser.TabIndex = 6
		Me.grpTempWasser.TabStop = False
		Me.grpTempWasser.Text = "PWW"
		'
		'txtTempWasserAus
		'
		Me.txtTempWasserAus.Location = New System.Drawing.Point(60, 39)
		Me.txtTempWasserAus.MaxLength = 2
		Me.txtTempWasserAus.Name = "txtTempWasserAus"
		Me.txtTempWasserAus.Size = New System.Drawing.Size(27, 20)
		Me.txtTempWasserAus.TabIndex = 7
		Me.txtTempWasserAus.Text = "40"
		'
		'txtTempWasserEin
		'
		Me.txtTempWasserEin.Location = New System.Drawing.Point(59, 13)
		Me.txtTempWasserEin.MaxLength = 2
		Me.txtTempWasserEin.Name = "txtTempWasserEin"
		Me.txtTempWasserEin.Size = New System.Drawing.Size(27, 20)
		Me.txtTempWasserEin.TabIndex = 6
		Me.txtTempWasserEin.Text = "60"
		'
		'lblTempWasserAus
		'
		Me.lblTempWasserAus.AutoSize = True
		Me.lblTempWasserAus.Location = New System.Drawing.Point(6, 42)
		Me.lblTempWasserAus.Name = "lblTempWasserAus"
		Me.lblTempWasserAus.Size = New System.Drawing.Size(48, 13)
		Me.lblTempWasserAus.TabIndex = 1
		Me.lblTempWasserAus.Text = "Austritt tr"
		'
		'lblTempWasserEin
		'
		Me.lblTempWasserEin.AutoSize = True
		Me.lblTempWasserEin.Location = New System.Drawing.Point(6, 16)
		Me.lblTempWasserEin.Name = "lblTempWasserEin"
		Me.lblTempWasserEin.Size = New System.Drawing.Size(48, 13)
		Me.lblTempWasserEin.TabIndex = 0
		Me.lblTempWasserEin.Text = "Eintritt tv"
		'
		'grpTempLuft
		'
		Me.grpTempLuft.Controls.Add(Me.txtTempLuftAus)
		Me.grpTempLuft.Controls.Add(Me.txtTempLuftEin)
		Me.grpTempLuft.Controls.Add(Me.lblTempLuftAus)
		Me.grpTempLuft.Controls.Add(Me.lblTempLuftEin)
		Me.grpTempLuft.Location = New System.Drawing.Point(6, 15)
		Me.grpTempLuft.Name = "grpTempLuft"
		Me.grpTempLuft.Size = New System.Drawing.Size(99, 64)
		Me.grpTempLuft.TabIndex = 5
		Me.grpTempLuft.TabStop = False
		Me.grpTempLuft.Text = "Luft"
		'
		'txtTempLuftAus
		'
		Me.txtTempLuftAus.Location = New System.Drawing.Point(60, 39)
		Me.txtTempLuftAus.MaxLength = 2
		Me.txtTempLuftAus.Name = "txtTempLuftAus"
		Me.txtTempLuftAus.Size = New System.Drawing.Size(29, 20)
		Me.txtTempLuftAus.TabIndex = 5
		Me.txtTempLuftAus.Text = "20"
		'
		'txtTempLuftEin
		'
		Me.txtTempLuftEin.Location = New System.Drawing.Point(60, 13)
		Me.txtTempLuftEin.MaxLength = 2
		Me.txtTempLuftEin.Name = "txtTempLuftEin"
		Me.txtTempLuftEin.Size = New System.Drawing.Size(29, 20)
		Me.txtTempLuftEin.TabIndex = 4
		Me.txtTempLuftEin.Text = "10"
		'
		'lblTempLuftAus
		'
		Me.lblTempLuftAus.AutoSize = True
		Me.lblTempLuftAus.Location = New System.Drawing.Point(6, 42)
		Me.lblTempLuftAus.Name = "lblTempLuftAus"
		Me.lblTempLuftAus.Size = New System.Drawing.Size(51, 13)
		Me.lblTempLuftAus.TabIndex = 1
		Me.lblTempLuftAus.Text = "Austritt ta"
		'
		'lblTempLuftEin
		'
		Me.lblTempLuftEin.AutoSize = True
		Me.lblTempLuftEin.Location = New System.Drawing.Point(6, 16)
		Me.lblTempLuftEin.Name = "lblTempLuftEin"
		Me.lblTempLuftEin.Size = New System.Drawing.Size(48, 13)
		Me.lblTempLuftEin.TabIndex = 0
		Me.lblTempLuftEin.Text = "Eintritt te"
		'
		'grpVorgaben
		'
		Me.grpVorgaben.Controls.Add(Me.lblLeistung)
		Me.grpVorgaben.Controls.Add(Me.lblLeistungEinheit)
		Me.grpVorgaben.Controls.Add(Me.txtVorgabenLeistung)
		Me.grpVorgaben.Controls.Add(Me.lblEinheitDruckverlust)
		Me.grpVorgaben.Controls.Add(Me.lblVolEinheit)
		Me.grpVorgaben.Controls.Add(Me.lblVorgabenDruckverlust)
		Me.grpVorgaben.Controls.Add(Me.txtVorgabenDruckverlust)
		Me.grpVorgaben.Controls.Add(Me.lblTyp)
		Me.grpVorgaben.Controls.Add(Me.cbTyp)
		Me.grpVorgaben.Controls.Add(Me.grpTemp)
		Me.grpVorgaben.Controls.Add(Me.lblVolumentrom)
		Me.grpVorgaben.Controls.Add(Me.txtVolumenstrom)
		Me.grpVorgaben.Location = New System.Drawing.Point(126, 3)
		Me.grpVorgaben.Name = "grpVorgaben"
		Me.grpVorgaben.Size = New System.Drawing.Size(386, 105)
		Me.grpVorgaben.TabIndex = 6
		Me.grpVorgaben.TabStop = False
		Me.grpVorgaben.Text = "Vorgaben"
		'
		'lblLeistung
		'
		Me.lblLeistung.AutoSize = True
		Me.lblLeistung.Location = New System.Drawing.Point(3, 82)
		Me.lblLeistung.Name = "lblLeistung"
		Me.lblLeistung.Size = New System.Drawing.Size(47, 13)
		Me.lblLeistung.TabIndex = 12
		Me.lblLeistung.Text = "Leistung"
		'
		'lblLeistungEinheit
		'
		Me.lblLeistungEinheit.AutoSize = True
		Me.lblLeistungEinheit.Location = New System.Drawing.Point(133, 82)
		Me.lblLeistungEinheit.Name = "lblLeistungEinheit"
		Me.lblLeistungEinheit.Size = New System.Drawing.Size(24, 13)
		Me.lblLeistungEinheit.TabIndex = 11
		Me.lblLeistungEinheit.Text = "kW"
		'
		'txtVorgabenLeistung
		'
		Me.txtVorgabenLeistung.Location = New System.Drawing.Point(92, 79)
		Me.txtVorgabenLeistung.Name = "txtVorgabenLeistung"
		Me.txtVorgabenLeistung.Size = New System.Drawing.Size(35, 20)
		Me.txtVorgabenLeistung.TabIndex = 3
		Me.txtVorgabenLeistung.Text = "0"
		'
		'lblEinheitDruckverlust
		'
		Me.lblEinheitDruckverlust.AutoSize = True
		Me.lblEinheitDruckverlust.Location = New System.Drawing.Point(130, 62)
		Me.lblEinheitDruckverlust.Name = "lblEinheitDruckverlust"
		Me.lblEinheitDruckverlust.Size = New System.Drawing.Size(20, 13)
		Me.lblEinheitDruckverlust.TabIndex = 8
		Me.lblEinheitDruckverlust.Text = "Pa"
		'
		'lblVolEinheit
		'
		Me.lblVolEinheit.AutoSize = True
		Me.lblVolEinheit.Location = New System.Drawing.Point(130, 41)
		Me.lblVolEinheit.Name = "lblVolEinheit"
		Me.lblVolEinheit.Size = New System.Drawing.Size(29, 13)
		Me.lblVolEinheit.TabIndex = 7
		Me.lblVolEinheit.Text = "m³/h"
		'
		'lblVorgabenDruckverlust
		'
		Me.lblVorgabenDruckverlust.AutoSize = True
		Me.lblVorgabenDruckverlust.Location = New System.Drawing.Point(3, 62)
		Me.lblVorgabenDruckverlust.Name = "lblVorgabenDruckverlust"
		Me.lblVorgabenDruckverlust.Size = New System.Drawing.Size(91, 13)
		Me.lblVorgabenDruckverlust.TabIndex = 5
		Me.lblVorgabenDruckverlust.Text = "Druckverlust(Luft)"
		'
		'txtVorgabenDruckverlust
		'
		Me.txtVorgabenDruckverlust.Location = New System.Drawing.Point(92, 59)
		Me.txtVorgabenDruckverlust.MaxLength = 3
		Me.txtVorgabenDruckverlust.Name = "txtVorgabenDruckverlust"
		Me.txtVorgabenDruckverlust.Size = New System.Drawing.Size(35, 20)
		Me.txtVorgabenDruckverlust.TabIndex = 2
		Me.txtVorgabenDruckverlust.Text = "170"
		'
		'lblReferenz
		'
		Me.lblReferenz.AutoSize = True
		Me.lblReferenz.Location = New System.Drawing.Point(9, 493)
		Me.lblReferenz.Name = "lblReferenz"
		Me.lblReferenz.Size = New System.Drawing.Size(108, 13)
		Me.lblReferenz.TabIndex = 9
		Me.lblReferenz.Text = "Alle10008010206040"
		Me.lblReferenz.Visible = False
		'
		'grpErgebnis
		'
		Me.grpErgebnis.Controls.Add(Me.bKopieren)
		Me.grpErgebnis.Controls.Add(Me.lblErgebnisTitel)
		Me.grpErgebnis.Controls.Add(Me.ErgebnisTabelle)
		Me.grpErgebnis.Controls.Add(Me.txtErgebnisBeschreibung)
		Me.grpErgebnis.Location = New System.Drawing.Point(0, 116)
		Me.grpErgebnis.Name = "grpErgebnis"
		Me.grpErgebnis.Size = New System.Drawing.Size(512, 374)
		Me.grpErgebnis.TabIndex = 7
		Me.grpErgebnis.TabStop = False
		Me.grpErgebnis.Text = "Ergebnis"
		'
		'bKopieren
		'
		Me.bKopieren.Image = CType(resources.GetObject("bKopieren.Image"), System.Drawing.Image)
		Me.bKopieren.Location = New System.Drawing.Point(454, 323)
		Me.bKopieren.Name = "bKopieren"
		Me.bKopieren.Size = New System.Drawing.Size(46, 43)
		Me.bKopieren.TabIndex = 13
		Me.bKopieren.UseVisualStyleBackColor = True
		Me.bKopieren.Visible = False
		'
		'lblErgebnisTitel
		'
		Me.lblErgebnisTitel.AutoSize = True
		Me.lblErgebnisTitel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblErgebnisTitel.Location = New System.Drawing.Point(9, 16)
		Me.lblErgebnisTitel.Name = "lblErgebnisTitel"
		Me.lblErgebnisTitel.Size = New System.Drawing.Size(476, 14)
		Me.lblErgebnisTitel.TabIndex = 11
		Me.lblErgebnisTitel.Text = "Typ          Größe/Fläche   Qt kW    PWW kg/h  kPa  Luft Pa   ta °C"
		'
		'ErgebnisTabelle
		'
		Me.ErgebnisTabelle.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ErgebnisTabelle.FormattingEnabled = True
		Me.ErgebnisTabelle.ItemHeight = 14
		Me.ErgebnisTabelle.Location = New System.Drawing.Point(6, 32)
		Me.ErgebnisTabelle.Name = "ErgebnisTabelle"
		Me.ErgebnisTabelle.Size = New System.Drawing.Size(500, 186)
		Me.ErgebnisTabelle.TabIndex = 8
		'
		'txtErgebnisBeschreibung
		'
		Me.txtErgebnisBeschreibung.Location = New System.Drawing.Point(6, 224)
		Me.txtErgebnisBeschreibung.Multiline = True
		Me.txtErgebnisBeschreibung.Name = "txtErgebnisBeschreibung"
		Me.txtErgebnisBeschreibung.Size = New System.Drawing.Size(495, 142)
		Me.txtErgebnisBeschreibung.TabIndex = 9
		'
		'pbWT
		'
		Me.pbWT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pbWT.Image = CType(resources.GetObject("pbWT.Image"), System.Drawing.Image)
		Me.pbWT.Location = New System.Drawing.Point(6, 3)
		Me.pbWT.Name = "pbWT"
		Me.pbWT.Size = New System.Drawing.Size(112, 107)
		Me.pbWT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.pbWT.TabIndex = 8
		Me.pbWT.TabStop = False
		'
		'pbWL
		'
		Me.pbWL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pbWL.Image = CType(resources.GetObject("pbWL.Image"), System.Drawing.Image)
		Me.pbWL.Location = New System.Drawing.Point(6, 3)
		Me.pbWL.Name = "pbWL"
		Me.pbWL.Size = New System.Drawing.Size(112, 107)
		Me.pbWL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.pbWL.TabIndex = 9
		Me.pbWL.TabStop = False
		'
		'bEnde
		'
		Me.bEnde.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.bEnde.Image = CType(resources.GetObject("bEnde.Image"), System.Drawing.Image)
		Me.bEnde.ImageAlign = System.Drawing.ContentAlignment.TopLeft
		Me.bEnde.Location = New System.Drawing.Point(457, 493)
		Me.bEnde.Name = "bEnde"
		Me.bEnde.Size = New System.Drawing.Size(46, 43)
		Me.bEnde.TabIndex = 12
		Me.bEnde.UseVisualStyleBackColor = True
		'
		'pbEL
		'
		Me.pbEL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pbEL.Image = CType(resources.GetObject("pbEL.Image"), System.Drawing.Image)
		Me.pbEL.Location = New System.Drawing.Point(6, 3)
		Me.pbEL.Name = "pbEL"
		Me.pbEL.Size = New System.Drawing.Size(112, 107)
		Me.pbEL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.pbEL.TabIndex = 13
		Me.pbEL.TabStop = False
		'
		'Lufterhitzer
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.bEnde
		Me.ClientSize = New System.Drawing.Size(512, 539)
		Me.ControlBox = False
		Me.Controls.Add(Me.pbEL)
		Me.Controls.Add(Me.bEnde)
		Me.Controls.Add(Me.pbWL)
		Me.Controls.Add(Me.pbWT)
		Me.Controls.Add(Me.lblReferenz)
		Me.Controls.Add(Me.grpErgebnis)
		Me.Controls.Add(Me.grpVorgaben)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MaximumSize = New System.Drawing.Size(520, 566)
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(520, 566)
		Me.Name = "Lufterhitzer"
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.Text = "FENTARIO Lufterhitzer"
		Me.grpTemp.ResumeLayout(False)
		Me.grpTempWasser.ResumeLayout(False)
		Me.grpTempWasser.PerformLayout()
		Me.grpTempLuft.ResumeLayout(False)
		Me.grpTempLuft.PerformLayout()
		Me.grpVorgaben.ResumeLayout(False)
		Me.grpVorgaben.PerformLayout()
		Me.grpErgebnis.ResumeLayout(False)
		Me.grpErgebnis.PerformLayout()
		CType(Me.pbWT, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pbWL, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pbEL, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents cbTyp As System.Windows.Forms.ComboBox
	Friend WithEvents lblTyp As System.Windows.Forms.Label
	Friend WithEvents lblVolumentrom As System.Windows.Forms.Label
	Friend WithEvents txtVolumenstrom As System.Windows.Forms.TextBox
	Friend WithEvents grpTemp As System.Windows.Forms.GroupBox
	Friend WithEvents grpTempWasser As System.Windows.Forms.GroupBox
	Friend WithEvents txtTempWasserAus As System.Windows.Forms.TextBox
	Friend WithEvents txtTempWasserEin As System.Windows.Forms.TextBox
	Friend WithEvents lblTempWasserAus As System.Windows.Forms.Label
	Friend WithEvents lblTempWasserEin As System.Windows.Forms.Label
	Friend WithEvents grpTempLuft As System.Windows.Forms.GroupBox
	Friend WithEvents txtTempLuftAus As System.Windows.Forms.TextBox
	Friend WithEvents txtTempLuftEin As System.Windows.Forms.TextBox
	Friend WithEvents lblTempLuftAus As System.Windows.Forms.Label
	Friend WithEvents lblTempLuftEin As System.Windows.Forms.Label
	Friend WithEvents grpVorgaben As System.Windows.Forms.GroupBox
	Friend WithEvents grpErgebnis As System.Windows.Forms.GroupBox
	Friend WithEvents lblVorgabenDruckverlust As System.Windows.Forms.Label
	Friend WithEvents txtVorgabenDruckverlust As System.Windows.Forms.TextBox
	Friend WithEvents txtErgebnisBeschreibung As System.Windows.Forms.TextBox
	Friend WithEvents lblEinheitDruckverlust As System.Windows.Forms.Label
	Friend WithEvents lblVolEinheit As System.Windows.Forms.Label
	Friend WithEvents lblReferenz As System.Windows.Forms.Label
	Friend WithEvents ErgebnisTabelle As System.Windows.Forms.ListBox
	Friend WithEvents lblErgebnisTitel As System.Windows.Forms.Label
	Friend WithEvents lblLeistung As System.Windows.Forms.Label
	Friend WithEvents lblLeistungEinheit As System.Windows.Forms.Label
	Friend WithEvents txtVorgabenLeistung As System.Windows.Forms.TextBox
	Friend WithEvents pbWT As System.Windows.Forms.PictureBox
	Friend WithEvents pbWL As System.Windows.Forms.PictureBox
	Friend WithEvents bEnde As System.Windows.Forms.Button
	Friend WithEvents bKopieren As System.Windows.Forms.Button
	Friend WithEvents pbEL As System.Windows.Forms.PictureBox
End Class
