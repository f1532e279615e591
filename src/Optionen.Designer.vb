<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Optionen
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Optionen))
        Me.grpTrainer = New System.Windows.Forms.GroupBox
        Me.lblFehlerApM = New System.Windows.Forms.Label
        Me.cmbFeherpunkte = New System.Windows.Forms.ComboBox
        Me.lblFigurenDarstellung = New System.Windows.Forms.Label
        Me.cmbSchema = New System.Windows.Forms.ComboBox
        Me.chkTrennlinie = New System.Windows.Forms.CheckBox
        Me.chkCaps = New System.Windows.Forms.CheckBox
        Me.grpUser = New System.Windows.Forms.GroupBox
        Me.chkKannTexteErstellen = New System.Windows.Forms.CheckBox
        Me.lblAnlegen = New System.Windows.Forms.Label
        Me.chkAnmeldeFenster = New System.Windows.Forms.CheckBox
        Me.lblWiederholen = New System.Windows.Forms.Label
        Me.txtPass2 = New System.Windows.Forms.TextBox
        Me.txtPass = New System.Windows.Forms.TextBox
        Me.lblPasswort = New System.Windows.Forms.Label
        Me.grpSpeicherOrte = New System.Windows.Forms.GroupBox
        Me.cmdSpeicherorte = New System.Windows.Forms.Button
        Me.cmdSearchDir = New System.Windows.Forms.Button
        Me.chkNetzwerkbetrieb = New System.Windows.Forms.CheckBox
        Me.lblPfad = New System.Windows.Forms.Label
        Me.radProPC = New System.Windows.Forms.RadioButton
        Me.radProBenutzer = New System.Windows.Forms.RadioButton
        Me.txtTextePfad = New System.Windows.Forms.TextBox
        Me.lblEinstellungen = New System.Windows.Forms.Label
        Me.cmbTrainerIniFür = New System.Windows.Forms.ComboBox
        Me.lblSpeicherortTexte = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdAbbruch = New System.Windows.Forms.Button
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.grpTrainer.SuspendLayout()
        Me.grpUser.SuspendLayout()
        Me.grpSpeicherOrte.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTrainer
        '
        Me.grpTrainer.Controls.Add(Me.lblFehlerApM)
        Me.grpTrainer.Controls.Add(Me.cmbFeherpunkte)
        Me.grpTrainer.Controls.Add(Me.lblFigurenDarstellung)
        Me.grpTrainer.Controls.Add(Me.cmbSchema)
        Me.grpTrainer.Controls.Add(Me.chkTrennlinie)
        Me.grpTrainer.Controls.Add(Me.chkCaps)
        Me.grpTrainer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTrainer.ForeColor = System.Drawing.Color.Black
        Me.grpTrainer.Location = New System.Drawing.Point(12, 32)
        Me.grpTrainer.Name = "grpTrainer"
        Me.grpTrainer.Size = New System.Drawing.Size(228, 261)
        Me.grpTrainer.TabIndex = 0
        Me.grpTrainer.TabStop = False
        Me.grpTrainer.Text = "Trainer Optionen"
        '
        'lblFehlerApM
        '
        Me.lblFehlerApM.AutoSize = True
        Me.lblFehlerApM.Location = New System.Drawing.Point(6, 211)
        Me.lblFehlerApM.Name = "lblFehlerApM"
        Me.lblFehlerApM.Size = New System.Drawing.Size(201, 13)
        Me.lblFehlerApM.TabIndex = 3
        Me.lblFehlerApM.Text = "Fehlerpunkte für ApM Berechnung"
        '
        'cmbFeherpunkte
        '
        Me.cmbFeherpunkte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFeherpunkte.FormattingEnabled = True
        Me.cmbFeherpunkte.Items.AddRange(New Object() {"5", "10", "15", "20", "25"})
        Me.cmbFeherpunkte.Location = New System.Drawing.Point(6, 232)
        Me.cmbFeherpunkte.Name = "cmbFeherpunkte"
        Me.cmbFeherpunkte.Size = New System.Drawing.Size(94, 21)
        Me.cmbFeherpunkte.TabIndex = 3
        '
        'lblFigurenDarstellung
        '
        Me.lblFigurenDarstellung.AutoSize = True
        Me.lblFigurenDarstellung.Location = New System.Drawing.Point(6, 28)
        Me.lblFigurenDarstellung.Name = "lblFigurenDarstellung"
        Me.lblFigurenDarstellung.Size = New System.Drawing.Size(111, 13)
        Me.lblFigurenDarstellung.TabIndex = 1
        Me.lblFigurenDarstellung.Text = "Figurendarstellung"
        '
        'cmbSchema
        '
        Me.cmbSchema.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchema.FormattingEnabled = True
        Me.cmbSchema.Location = New System.Drawing.Point(6, 47)
        Me.cmbSchema.Name = "cmbSchema"
        Me.cmbSchema.Size = New System.Drawing.Size(216, 21)
        Me.cmbSchema.TabIndex = 0
        '
        'chkTrennlinie
        '
        Me.chkTrennlinie.AutoSize = True
        Me.chkTrennlinie.Location = New System.Drawing.Point(9, 108)
        Me.chkTrennlinie.Name = "chkTrennlinie"
        Me.chkTrennlinie.Size = New System.Drawing.Size(137, 17)
        Me.chkTrennlinie.TabIndex = 1
        Me.chkTrennlinie.Text = "Trennlinie anzeigen"
        Me.chkTrennlinie.UseVisualStyleBackColor = True
        '
        'chkCaps
        '
        Me.chkCaps.AutoSize = True
        Me.chkCaps.Location = New System.Drawing.Point(9, 149)
        Me.chkCaps.Name = "chkCaps"
        Me.chkCaps.Size = New System.Drawing.Size(196, 17)
        Me.chkCaps.TabIndex = 2
        Me.chkCaps.Text = "Caps Lock Warnung anzeigen"
        Me.chkCaps.UseVisualStyleBackColor = True
        '
        'grpUser
        '
        Me.grpUser.Controls.Add(Me.chkKannTexteErstellen)
        Me.grpUser.Controls.Add(Me.lblAnlegen)
        Me.grpUser.Controls.Add(Me.chkAnmeldeFenster)
        Me.grpUser.Controls.Add(Me.lblWiederholen)
        Me.grpUser.Controls.Add(Me.txtPass2)
        Me.grpUser.Controls.Add(Me.txtPass)
        Me.grpUser.Controls.Add(Me.lblPasswort)
        Me.grpUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUser.ForeColor = System.Drawing.Color.Black
        Me.grpUser.Location = New System.Drawing.Point(480, 32)
        Me.grpUser.Name = "grpUser"
        Me.grpUser.Size = New System.Drawing.Size(234, 198)
        Me.grpUser.TabIndex = 4
        Me.grpUser.TabStop = False
        Me.grpUser.Text = "User Verwaltung"
        '
        'chkKannTexteErstellen
        '
        Me.chkKannTexteErstellen.AutoSize = True
        Me.chkKannTexteErstellen.Checked = True
        Me.chkKannTexteErstellen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKannTexteErstellen.Location = New System.Drawing.Point(9, 123)
        Me.chkKannTexteErstellen.Name = "chkKannTexteErstellen"
        Me.chkKannTexteErstellen.Size = New System.Drawing.Size(210, 17)
        Me.chkKannTexteErstellen.TabIndex = 13
        Me.chkKannTexteErstellen.Text = "Benutzer können Texte erstellen"
        Me.chkKannTexteErstellen.UseVisualStyleBackColor = True
        '
        'lblAnlegen
        '
        Me.lblAnlegen.AutoSize = True
        Me.lblAnlegen.Location = New System.Drawing.Point(25, 166)
        Me.lblAnlegen.Name = "lblAnlegen"
        Me.lblAnlegen.Size = New System.Drawing.Size(124, 13)
        Me.lblAnlegen.TabIndex = 14
        Me.lblAnlegen.Text = "anlegen ermöglichen"
        '
        'chkAnmeldeFenster
        '
        Me.chkAnmeldeFenster.AutoSize = True
        Me.chkAnmeldeFenster.Checked = True
        Me.chkAnmeldeFenster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAnmeldeFenster.Location = New System.Drawing.Point(8, 149)
        Me.chkAnmeldeFenster.Name = "chkAnmeldeFenster"
        Me.chkAnmeldeFenster.Size = New System.Drawing.Size(182, 17)
        Me.chkAnmeldeFenster.TabIndex = 7
        Me.chkAnmeldeFenster.Text = "Bei Anmeldefenster  Namen"
        Me.chkAnmeldeFenster.UseVisualStyleBackColor = True
        '
        'lblWiederholen
        '
        Me.lblWiederholen.AutoSize = True
        Me.lblWiederholen.Location = New System.Drawing.Point(6, 81)
        Me.lblWiederholen.Name = "lblWiederholen"
        Me.lblWiederholen.Size = New System.Drawing.Size(75, 13)
        Me.lblWiederholen.TabIndex = 6
        Me.lblWiederholen.Text = "wiederholen"
        '
        'txtPass2
        '
        Me.txtPass2.Location = New System.Drawing.Point(6, 97)
        Me.txtPass2.Name = "txtPass2"
        Me.txtPass2.Size = New System.Drawing.Size(216, 20)
        Me.txtPass2.TabIndex = 12
        Me.txtPass2.Text = "pass"
        Me.txtPass2.UseSystemPasswordChar = True
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(6, 52)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.Size = New System.Drawing.Size(216, 20)
        Me.txtPass.TabIndex = 11
        Me.txtPass.Text = "pass"
        Me.txtPass.UseSystemPasswordChar = True
        '
        'lblPasswort
        '
        Me.lblPasswort.AutoSize = True
        Me.lblPasswort.Location = New System.Drawing.Point(6, 28)
        Me.lblPasswort.Name = "lblPasswort"
        Me.lblPasswort.Size = New System.Drawing.Size(150, 13)
        Me.lblPasswort.TabIndex = 1
        Me.lblPasswort.Text = "Passwort für Admin Mode"
        '
        'grpSpeicherOrte
        '
        Me.grpSpeicherOrte.Controls.Add(Me.cmdSpeicherorte)
        Me.grpSpeicherOrte.Controls.Add(Me.cmdSearchDir)
        Me.grpSpeicherOrte.Controls.Add(Me.chkNetzwerkbetrieb)
        Me.grpSpeicherOrte.Controls.Add(Me.lblPfad)
        Me.grpSpeicherOrte.Controls.Add(Me.radProPC)
        Me.grpSpeicherOrte.Controls.Add(Me.radProBenutzer)
        Me.grpSpeicherOrte.Controls.Add(Me.txtTextePfad)
        Me.grpSpeicherOrte.Controls.Add(Me.lblEinstellungen)
        Me.grpSpeicherOrte.Controls.Add(Me.cmbTrainerIniFür)
        Me.grpSpeicherOrte.Controls.Add(Me.lblSpeicherortTexte)
        Me.grpSpeicherOrte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSpeicherOrte.ForeColor = System.Drawing.Color.Black
        Me.grpSpeicherOrte.Location = New System.Drawing.Point(246, 32)
        Me.grpSpeicherOrte.Name = "grpSpeicherOrte"
        Me.grpSpeicherOrte.Size = New System.Drawing.Size(228, 261)
        Me.grpSpeicherOrte.TabIndex = 6
        Me.grpSpeicherOrte.TabStop = False
        Me.grpSpeicherOrte.Text = "Speicherorte"
        '
        'cmdSpeicherorte
        '
        Me.cmdSpeicherorte.Location = New System.Drawing.Point(6, 227)
        Me.cmdSpeicherorte.Name = "cmdSpeicherorte"
        Me.cmdSpeicherorte.Size = New System.Drawing.Size(216, 26)
        Me.cmdSpeicherorte.TabIndex = 10
        Me.cmdSpeicherorte.Text = "Speicherorte anzeigen"
        Me.cmdSpeicherorte.UseVisualStyleBackColor = True
        '
        'cmdSearchDir
        '
        Me.cmdSearchDir.Location = New System.Drawing.Point(197, 108)
        Me.cmdSearchDir.Name = "cmdSearchDir"
        Me.cmdSearchDir.Size = New System.Drawing.Size(23, 20)
        Me.cmdSearchDir.TabIndex = 7
        Me.cmdSearchDir.Text = ".."
        Me.cmdSearchDir.UseVisualStyleBackColor = True
        '
        'chkNetzwerkbetrieb
        '
        Me.chkNetzwerkbetrieb.AutoSize = True
        Me.chkNetzwerkbetrieb.Enabled = False
        Me.chkNetzwerkbetrieb.Location = New System.Drawing.Point(9, 149)
        Me.chkNetzwerkbetrieb.Name = "chkNetzwerkbetrieb"
        Me.chkNetzwerkbetrieb.Size = New System.Drawing.Size(118, 17)
        Me.chkNetzwerkbetrieb.TabIndex = 8
        Me.chkNetzwerkbetrieb.Text = "Netzwerkbetrieb"
        Me.chkNetzwerkbetrieb.UseVisualStyleBackColor = True
        '
        'lblPfad
        '
        Me.lblPfad.AutoSize = True
        Me.lblPfad.Location = New System.Drawing.Point(6, 91)
        Me.lblPfad.Name = "lblPfad"
        Me.lblPfad.Size = New System.Drawing.Size(121, 13)
        Me.lblPfad.TabIndex = 7
        Me.lblPfad.Text = "Oder Pfad angeben:"
        '
        'radProPC
        '
        Me.radProPC.AutoSize = True
        Me.radProPC.Location = New System.Drawing.Point(17, 67)
        Me.radProPC.Name = "radProPC"
        Me.radProPC.Size = New System.Drawing.Size(174, 17)
        Me.radProPC.TabIndex = 5
        Me.radProPC.TabStop = True
        Me.radProPC.Text = "Für alle Benutzer des PC's"
        Me.radProPC.UseVisualStyleBackColor = True
        '
        'radProBenutzer
        '
        Me.radProBenutzer.AutoSize = True
        Me.radProBenutzer.Location = New System.Drawing.Point(17, 46)
        Me.radProBenutzer.Name = "radProBenutzer"
        Me.radProBenutzer.Size = New System.Drawing.Size(94, 17)
        Me.radProBenutzer.TabIndex = 4
        Me.radProBenutzer.TabStop = True
        Me.radProBenutzer.Text = "Nur für mich"
        Me.radProBenutzer.UseVisualStyleBackColor = True
        '
        'txtTextePfad
        '
        Me.txtTextePfad.Location = New System.Drawing.Point(6, 108)
        Me.txtTextePfad.Name = "txtTextePfad"
        Me.txtTextePfad.Size = New System.Drawing.Size(185, 20)
        Me.txtTextePfad.TabIndex = 6
        '
        'lblEinstellungen
        '
        Me.lblEinstellungen.AutoSize = True
        Me.lblEinstellungen.Location = New System.Drawing.Point(6, 178)
        Me.lblEinstellungen.Name = "lblEinstellungen"
        Me.lblEinstellungen.Size = New System.Drawing.Size(161, 13)
        Me.lblEinstellungen.TabIndex = 3
        Me.lblEinstellungen.Text = "Einstellungen speichern für"
        '
        'cmbTrainerIniFür
        '
        Me.cmbTrainerIniFür.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrainerIniFür.FormattingEnabled = True
        Me.cmbTrainerIniFür.Location = New System.Drawing.Point(6, 198)
        Me.cmbTrainerIniFür.Name = "cmbTrainerIniFür"
        Me.cmbTrainerIniFür.Size = New System.Drawing.Size(216, 21)
        Me.cmbTrainerIniFür.TabIndex = 9
        '
        'lblSpeicherortTexte
        '
        Me.lblSpeicherortTexte.AutoSize = True
        Me.lblSpeicherortTexte.Location = New System.Drawing.Point(6, 28)
        Me.lblSpeicherortTexte.Name = "lblSpeicherortTexte"
        Me.lblSpeicherortTexte.Size = New System.Drawing.Size(166, 13)
        Me.lblSpeicherortTexte.TabIndex = 1
        Me.lblSpeicherortTexte.Text = "Speicherort für Übungstexte"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(617, 264)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(97, 29)
        Me.cmdSave.TabIndex = 16
        Me.cmdSave.Text = "Speichern"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdAbbruch
        '
        Me.cmdAbbruch.Location = New System.Drawing.Point(486, 264)
        Me.cmdAbbruch.Name = "cmdAbbruch"
        Me.cmdAbbruch.Size = New System.Drawing.Size(97, 29)
        Me.cmdAbbruch.TabIndex = 15
        Me.cmdAbbruch.Text = "Abbrechen"
        Me.cmdAbbruch.UseVisualStyleBackColor = True
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'Optionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(725, 311)
        Me.Controls.Add(Me.cmdAbbruch)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.grpSpeicherOrte)
        Me.Controls.Add(Me.grpUser)
        Me.Controls.Add(Me.grpTrainer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Optionen"
        Me.Text = "Optionen"
        Me.grpTrainer.ResumeLayout(False)
        Me.grpTrainer.PerformLayout()
        Me.grpUser.ResumeLayout(False)
        Me.grpUser.PerformLayout()
        Me.grpSpeicherOrte.ResumeLayout(False)
        Me.grpSpeicherOrte.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpTrainer As System.Windows.Forms.GroupBox
    Friend WithEvents lblFehlerApM As System.Windows.Forms.Label
    Friend WithEvents cmbFeherpunkte As System.Windows.Forms.ComboBox
    Friend WithEvents lblFigurenDarstellung As System.Windows.Forms.Label
    Friend WithEvents cmbSchema As System.Windows.Forms.ComboBox
    Friend WithEvents chkTrennlinie As System.Windows.Forms.CheckBox
    Friend WithEvents chkCaps As System.Windows.Forms.CheckBox
    Friend WithEvents grpUser As System.Windows.Forms.GroupBox
    Friend WithEvents txtPass2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents lblPasswort As System.Windows.Forms.Label
    Friend WithEvents grpSpeicherOrte As System.Windows.Forms.GroupBox
    Friend WithEvents lblPfad As System.Windows.Forms.Label
    Friend WithEvents radProPC As System.Windows.Forms.RadioButton
    Friend WithEvents radProBenutzer As System.Windows.Forms.RadioButton
    Friend WithEvents txtTextePfad As System.Windows.Forms.TextBox
    Friend WithEvents lblEinstellungen As System.Windows.Forms.Label
    Friend WithEvents cmbTrainerIniFür As System.Windows.Forms.ComboBox
    Friend WithEvents lblSpeicherortTexte As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdAbbruch As System.Windows.Forms.Button
    Friend WithEvents lblWiederholen As System.Windows.Forms.Label
    Friend WithEvents chkNetzwerkbetrieb As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSearchDir As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkAnmeldeFenster As System.Windows.Forms.CheckBox
    Friend WithEvents lblAnlegen As System.Windows.Forms.Label
    Friend WithEvents chkKannTexteErstellen As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSpeicherorte As System.Windows.Forms.Button
End Class
