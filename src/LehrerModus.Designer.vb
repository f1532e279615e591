<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LehrerModus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LehrerModus))
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.grpLehrerModus = New System.Windows.Forms.GroupBox()
        Me.cmdZuruck = New System.Windows.Forms.Button()
        Me.txtAktuellerTextName = New System.Windows.Forms.TextBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.cmbÜbungstextgruppe = New System.Windows.Forms.ComboBox()
        Me.lblGruppe = New System.Windows.Forms.Label()
        Me.txtÜbungstext = New System.Windows.Forms.TextBox()
        Me.chkMixText = New System.Windows.Forms.CheckBox()
        Me.lstÜbungstexte = New System.Windows.Forms.ListView()
        Me.lblÜbungstext = New System.Windows.Forms.Label()
        Me.grpUebung = New System.Windows.Forms.GroupBox()
        Me.radTTRGE = New System.Windows.Forms.RadioButton()
        Me.radTTRWE = New System.Windows.Forms.RadioButton()
        Me.radTTRFA = New System.Windows.Forms.RadioButton()
        Me.radTTRFI = New System.Windows.Forms.RadioButton()
        Me.radMTSGE = New System.Windows.Forms.RadioButton()
        Me.radMTSWE = New System.Windows.Forms.RadioButton()
        Me.radMTSFA = New System.Windows.Forms.RadioButton()
        Me.radMTLFA = New System.Windows.Forms.RadioButton()
        Me.radMTLFI = New System.Windows.Forms.RadioButton()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.txtTexteditor = New System.Windows.Forms.Button()
        Me.grpErgebnisse = New System.Windows.Forms.GroupBox()
        Me.cmdAktualisieren = New System.Windows.Forms.Button()
        Me.lstNamen = New System.Windows.Forms.ListBox()
        Me.cmdErgebnisse = New System.Windows.Forms.Button()
        Me.cmdErgebnisseAktuellerText = New System.Windows.Forms.Button()
        Me.grpLehrerModus.SuspendLayout()
        Me.grpUebung.SuspendLayout()
        Me.grpErgebnisse.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(35, 17)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(213, 29)
        Me.cmdStart.TabIndex = 15
        Me.cmdStart.Text = "Alle den gewählten Text üben"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.Enabled = False
        Me.cmdStop.Location = New System.Drawing.Point(35, 52)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(213, 29)
        Me.cmdStop.TabIndex = 16
        Me.cmdStop.Text = "Lehrermodus beenden"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'grpLehrerModus
        '
        Me.grpLehrerModus.Controls.Add(Me.cmdZuruck)
        Me.grpLehrerModus.Controls.Add(Me.cmdStop)
        Me.grpLehrerModus.Controls.Add(Me.cmdStart)
        Me.grpLehrerModus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLehrerModus.ForeColor = System.Drawing.Color.Black
        Me.grpLehrerModus.Location = New System.Drawing.Point(398, 274)
        Me.grpLehrerModus.Name = "grpLehrerModus"
        Me.grpLehrerModus.Size = New System.Drawing.Size(267, 123)
        Me.grpLehrerModus.TabIndex = 2
        Me.grpLehrerModus.TabStop = False
        Me.grpLehrerModus.Text = "4. Lehrermodus starten / stoppen"
        '
        'cmdZuruck
        '
        Me.cmdZuruck.Location = New System.Drawing.Point(35, 87)
        Me.cmdZuruck.Name = "cmdZuruck"
        Me.cmdZuruck.Size = New System.Drawing.Size(213, 29)
        Me.cmdZuruck.TabIndex = 17
        Me.cmdZuruck.Text = "Zurück"
        Me.cmdZuruck.UseVisualStyleBackColor = True
        '
        'txtAktuellerTextName
        '
        Me.txtAktuellerTextName.BackColor = System.Drawing.SystemColors.Control
        Me.txtAktuellerTextName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAktuellerTextName.Location = New System.Drawing.Point(8, 465)
        Me.txtAktuellerTextName.Name = "txtAktuellerTextName"
        Me.txtAktuellerTextName.ReadOnly = True
        Me.txtAktuellerTextName.Size = New System.Drawing.Size(371, 22)
        Me.txtAktuellerTextName.TabIndex = 3
        Me.txtAktuellerTextName.Text = "TextName"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblText.Location = New System.Drawing.Point(3, 56)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(165, 13)
        Me.lblText.TabIndex = 47
        Me.lblText.Text = "2. Wähle einen Übungstext:"
        '
        'cmbÜbungstextgruppe
        '
        Me.cmbÜbungstextgruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbÜbungstextgruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbÜbungstextgruppe.FormattingEnabled = True
        Me.cmbÜbungstextgruppe.Location = New System.Drawing.Point(12, 27)
        Me.cmbÜbungstextgruppe.Name = "cmbÜbungstextgruppe"
        Me.cmbÜbungstextgruppe.Size = New System.Drawing.Size(369, 26)
        Me.cmbÜbungstextgruppe.Sorted = True
        Me.cmbÜbungstextgruppe.TabIndex = 0
        '
        'lblGruppe
        '
        Me.lblGruppe.AutoSize = True
        Me.lblGruppe.BackColor = System.Drawing.Color.Transparent
        Me.lblGruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGruppe.Location = New System.Drawing.Point(4, 4)
        Me.lblGruppe.Name = "lblGruppe"
        Me.lblGruppe.Size = New System.Drawing.Size(197, 13)
        Me.lblGruppe.TabIndex = 45
        Me.lblGruppe.Text = "1. Wähle eine Übungstextgruppe:"
        '
        'txtÜbungstext
        '
        Me.txtÜbungstext.BackColor = System.Drawing.SystemColors.Control
        Me.txtÜbungstext.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtÜbungstext.Location = New System.Drawing.Point(8, 488)
        Me.txtÜbungstext.Multiline = True
        Me.txtÜbungstext.Name = "txtÜbungstext"
        Me.txtÜbungstext.ReadOnly = True
        Me.txtÜbungstext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtÜbungstext.Size = New System.Drawing.Size(371, 60)
        Me.txtÜbungstext.TabIndex = 4
        '
        'chkMixText
        '
        Me.chkMixText.AutoSize = True
        Me.chkMixText.BackColor = System.Drawing.Color.Transparent
        Me.chkMixText.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMixText.Location = New System.Drawing.Point(35, 233)
        Me.chkMixText.Name = "chkMixText"
        Me.chkMixText.Size = New System.Drawing.Size(184, 21)
        Me.chkMixText.TabIndex = 14
        Me.chkMixText.Text = "Mix-Text (Buchstabensuppe)"
        Me.chkMixText.UseVisualStyleBackColor = False
        '
        'lstÜbungstexte
        '
        Me.lstÜbungstexte.BackColor = System.Drawing.Color.White
        Me.lstÜbungstexte.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstÜbungstexte.Location = New System.Drawing.Point(9, 79)
        Me.lstÜbungstexte.MultiSelect = False
        Me.lstÜbungstexte.Name = "lstÜbungstexte"
        Me.lstÜbungstexte.RightToLeftLayout = True
        Me.lstÜbungstexte.ShowItemToolTips = True
        Me.lstÜbungstexte.Size = New System.Drawing.Size(370, 354)
        Me.lstÜbungstexte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstÜbungstexte.TabIndex = 1
        Me.lstÜbungstexte.UseCompatibleStateImageBehavior = False
        '
        'lblÜbungstext
        '
        Me.lblÜbungstext.AutoSize = True
        Me.lblÜbungstext.BackColor = System.Drawing.Color.Transparent
        Me.lblÜbungstext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblÜbungstext.Location = New System.Drawing.Point(10, 444)
        Me.lblÜbungstext.Name = "lblÜbungstext"
        Me.lblÜbungstext.Size = New System.Drawing.Size(108, 13)
        Me.lblÜbungstext.TabIndex = 41
        Me.lblÜbungstext.Text = "Aktueller Übungstext:"
        '
        'grpUebung
        '
        Me.grpUebung.Controls.Add(Me.radTTRGE)
        Me.grpUebung.Controls.Add(Me.radTTRWE)
        Me.grpUebung.Controls.Add(Me.radTTRFA)
        Me.grpUebung.Controls.Add(Me.radTTRFI)
        Me.grpUebung.Controls.Add(Me.radMTSGE)
        Me.grpUebung.Controls.Add(Me.radMTSWE)
        Me.grpUebung.Controls.Add(Me.radMTSFA)
        Me.grpUebung.Controls.Add(Me.radMTLFA)
        Me.grpUebung.Controls.Add(Me.radMTLFI)
        Me.grpUebung.Controls.Add(Me.chkMixText)
        Me.grpUebung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUebung.ForeColor = System.Drawing.Color.Black
        Me.grpUebung.Location = New System.Drawing.Point(398, 12)
        Me.grpUebung.Name = "grpUebung"
        Me.grpUebung.Size = New System.Drawing.Size(267, 256)
        Me.grpUebung.TabIndex = 49
        Me.grpUebung.TabStop = False
        Me.grpUebung.Text = "3. Welche Übung?"
        '
        'radTTRGE
        '
        Me.radTTRGE.AutoSize = True
        Me.radTTRGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTTRGE.Location = New System.Drawing.Point(35, 207)
        Me.radTTRGE.Name = "radTTRGE"
        Me.radTTRGE.Size = New System.Drawing.Size(200, 17)
        Me.radTTRGE.TabIndex = 13
        Me.radTTRGE.TabStop = True
        Me.radTTRGE.Text = "Tastatur-Trainer schwer - Gedächtnis"
        Me.radTTRGE.UseVisualStyleBackColor = True
        '
        'radTTRWE
        '
        Me.radTTRWE.AutoSize = True
        Me.radTTRWE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTTRWE.Location = New System.Drawing.Point(35, 184)
        Me.radTTRWE.Name = "radTTRWE"
        Me.radTTRWE.Size = New System.Drawing.Size(216, 17)
        Me.radTTRWE.TabIndex = 12
        Me.radTTRWE.TabStop = True
        Me.radTTRWE.Text = "Tastatur-Trainer schwer - weiße Tastatur"
        Me.radTTRWE.UseVisualStyleBackColor = True
        '
        'radTTRFA
        '
        Me.radTTRFA.AutoSize = True
        Me.radTTRFA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTTRFA.Location = New System.Drawing.Point(35, 161)
        Me.radTTRFA.Name = "radTTRFA"
        Me.radTTRFA.Size = New System.Drawing.Size(170, 17)
        Me.radTTRFA.TabIndex = 11
        Me.radTTRFA.TabStop = True
        Me.radTTRFA.Text = "Tastatur-Trainer leicht - Farben"
        Me.radTTRFA.UseVisualStyleBackColor = True
        '
        'radTTRFI
        '
        Me.radTTRFI.AutoSize = True
        Me.radTTRFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTTRFI.Location = New System.Drawing.Point(35, 138)
        Me.radTTRFI.Name = "radTTRFI"
        Me.radTTRFI.Size = New System.Drawing.Size(172, 17)
        Me.radTTRFI.TabIndex = 10
        Me.radTTRFI.TabStop = True
        Me.radTTRFI.Text = "Tastatur-Trainer leicht - Figuren"
        Me.radTTRFI.UseVisualStyleBackColor = True
        '
        'radMTSGE
        '
        Me.radMTSGE.AutoSize = True
        Me.radMTSGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMTSGE.Location = New System.Drawing.Point(35, 115)
        Me.radMTSGE.Name = "radMTSGE"
        Me.radMTSGE.Size = New System.Drawing.Size(187, 17)
        Me.radMTSGE.TabIndex = 9
        Me.radMTSGE.TabStop = True
        Me.radMTSGE.Text = "Maus-Trainer schwer - Gedächtnis"
        Me.radMTSGE.UseVisualStyleBackColor = True
        '
        'radMTSWE
        '
        Me.radMTSWE.AutoSize = True
        Me.radMTSWE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMTSWE.Location = New System.Drawing.Point(35, 92)
        Me.radMTSWE.Name = "radMTSWE"
        Me.radMTSWE.Size = New System.Drawing.Size(203, 17)
        Me.radMTSWE.TabIndex = 8
        Me.radMTSWE.TabStop = True
        Me.radMTSWE.Text = "Maus-Trainer schwer - weiße Tastatur"
        Me.radMTSWE.UseVisualStyleBackColor = True
        '
        'radMTSFA
        '
        Me.radMTSFA.AutoSize = True
        Me.radMTSFA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMTSFA.Location = New System.Drawing.Point(35, 69)
        Me.radMTSFA.Name = "radMTSFA"
        Me.radMTSFA.Size = New System.Drawing.Size(189, 17)
        Me.radMTSFA.TabIndex = 7
        Me.radMTSFA.TabStop = True
        Me.radMTSFA.Text = "Maus-Trainer schwer - Farbtastatur"
        Me.radMTSFA.UseVisualStyleBackColor = True
        '
        'radMTLFA
        '
        Me.radMTLFA.AutoSize = True
        Me.radMTLFA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMTLFA.Location = New System.Drawing.Point(35, 46)
        Me.radMTLFA.Name = "radMTLFA"
        Me.radMTLFA.Size = New System.Drawing.Size(157, 17)
        Me.radMTLFA.TabIndex = 6
        Me.radMTLFA.TabStop = True
        Me.radMTLFA.Text = "Maus-Trainer leicht - Farben"
        Me.radMTLFA.UseVisualStyleBackColor = True
        '
        'radMTLFI
        '
        Me.radMTLFI.AutoSize = True
        Me.radMTLFI.Checked = True
        Me.radMTLFI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radMTLFI.Location = New System.Drawing.Point(35, 22)
        Me.radMTLFI.Name = "radMTLFI"
        Me.radMTLFI.Size = New System.Drawing.Size(159, 17)
        Me.radMTLFI.TabIndex = 5
        Me.radMTLFI.TabStop = True
        Me.radMTLFI.Text = "Maus-Trainer leicht - Figuren"
        Me.radMTLFI.UseVisualStyleBackColor = True
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(90, 70)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtTexteditor
        '
        Me.txtTexteditor.Location = New System.Drawing.Point(266, 439)
        Me.txtTexteditor.Name = "txtTexteditor"
        Me.txtTexteditor.Size = New System.Drawing.Size(113, 22)
        Me.txtTexteditor.TabIndex = 2
        Me.txtTexteditor.Text = "Texteditor"
        Me.txtTexteditor.UseVisualStyleBackColor = True
        '
        'grpErgebnisse
        '
        Me.grpErgebnisse.Controls.Add(Me.cmdErgebnisseAktuellerText)
        Me.grpErgebnisse.Controls.Add(Me.cmdAktualisieren)
        Me.grpErgebnisse.Controls.Add(Me.lstNamen)
        Me.grpErgebnisse.Controls.Add(Me.cmdErgebnisse)
        Me.grpErgebnisse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpErgebnisse.ForeColor = System.Drawing.Color.Black
        Me.grpErgebnisse.Location = New System.Drawing.Point(398, 403)
        Me.grpErgebnisse.Name = "grpErgebnisse"
        Me.grpErgebnisse.Size = New System.Drawing.Size(267, 145)
        Me.grpErgebnisse.TabIndex = 3
        Me.grpErgebnisse.TabStop = False
        Me.grpErgebnisse.Text = "5 Ergebnisse anzeigen"
        '
        'cmdAktualisieren
        '
        Me.cmdAktualisieren.Location = New System.Drawing.Point(139, 63)
        Me.cmdAktualisieren.Name = "cmdAktualisieren"
        Me.cmdAktualisieren.Size = New System.Drawing.Size(125, 29)
        Me.cmdAktualisieren.TabIndex = 19
        Me.cmdAktualisieren.Text = "Liste aktualisieren"
        Me.cmdAktualisieren.UseVisualStyleBackColor = True
        '
        'lstNamen
        '
        Me.lstNamen.FormattingEnabled = True
        Me.lstNamen.Location = New System.Drawing.Point(6, 19)
        Me.lstNamen.Name = "lstNamen"
        Me.lstNamen.Size = New System.Drawing.Size(129, 121)
        Me.lstNamen.Sorted = True
        Me.lstNamen.TabIndex = 18
        '
        'cmdErgebnisse
        '
        Me.cmdErgebnisse.Enabled = False
        Me.cmdErgebnisse.Location = New System.Drawing.Point(139, 98)
        Me.cmdErgebnisse.Name = "cmdErgebnisse"
        Me.cmdErgebnisse.Size = New System.Drawing.Size(125, 41)
        Me.cmdErgebnisse.TabIndex = 20
        Me.cmdErgebnisse.Text = "Ergebnisse gewählter Benutzer"
        Me.cmdErgebnisse.UseVisualStyleBackColor = True
        '
        'cmdErgebnisseAktuellerText
        '
        Me.cmdErgebnisseAktuellerText.Location = New System.Drawing.Point(139, 14)
        Me.cmdErgebnisseAktuellerText.Name = "cmdErgebnisseAktuellerText"
        Me.cmdErgebnisseAktuellerText.Size = New System.Drawing.Size(125, 43)
        Me.cmdErgebnisseAktuellerText.TabIndex = 21
        Me.cmdErgebnisseAktuellerText.Text = "Ergebnisse aktueller Text"
        Me.cmdErgebnisseAktuellerText.UseVisualStyleBackColor = True
        '
        'LehrerModus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(669, 554)
        Me.Controls.Add(Me.grpErgebnisse)
        Me.Controls.Add(Me.txtTexteditor)
        Me.Controls.Add(Me.grpUebung)
        Me.Controls.Add(Me.txtAktuellerTextName)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.cmbÜbungstextgruppe)
        Me.Controls.Add(Me.lblGruppe)
        Me.Controls.Add(Me.txtÜbungstext)
        Me.Controls.Add(Me.lstÜbungstexte)
        Me.Controls.Add(Me.lblÜbungstext)
        Me.Controls.Add(Me.grpLehrerModus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LehrerModus"
        Me.Text = "Schüler- / Lehrermodus"
        Me.grpLehrerModus.ResumeLayout(False)
        Me.grpUebung.ResumeLayout(False)
        Me.grpUebung.PerformLayout()
        Me.grpErgebnisse.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents grpLehrerModus As System.Windows.Forms.GroupBox
    Friend WithEvents cmdZuruck As System.Windows.Forms.Button
    Friend WithEvents txtAktuellerTextName As System.Windows.Forms.TextBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents cmbÜbungstextgruppe As System.Windows.Forms.ComboBox
    Friend WithEvents lblGruppe As System.Windows.Forms.Label
    Friend WithEvents txtÜbungstext As System.Windows.Forms.TextBox
    Friend WithEvents chkMixText As System.Windows.Forms.CheckBox
    Friend WithEvents lstÜbungstexte As System.Windows.Forms.ListView
    Friend WithEvents lblÜbungstext As System.Windows.Forms.Label
    Friend WithEvents grpUebung As System.Windows.Forms.GroupBox
    Friend WithEvents radTTRFA As System.Windows.Forms.RadioButton
    Friend WithEvents radTTRFI As System.Windows.Forms.RadioButton
    Friend WithEvents radMTSGE As System.Windows.Forms.RadioButton
    Friend WithEvents radMTSWE As System.Windows.Forms.RadioButton
    Friend WithEvents radMTSFA As System.Windows.Forms.RadioButton
    Friend WithEvents radMTLFA As System.Windows.Forms.RadioButton
    Friend WithEvents radMTLFI As System.Windows.Forms.RadioButton
    Friend WithEvents radTTRGE As System.Windows.Forms.RadioButton
    Friend WithEvents radTTRWE As System.Windows.Forms.RadioButton
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents txtTexteditor As System.Windows.Forms.Button
    Friend WithEvents grpErgebnisse As System.Windows.Forms.GroupBox
    Friend WithEvents cmdErgebnisse As System.Windows.Forms.Button
    Friend WithEvents cmdAktualisieren As System.Windows.Forms.Button
    Friend WithEvents lstNamen As System.Windows.Forms.ListBox
    Friend WithEvents cmdErgebnisseAktuellerText As System.Windows.Forms.Button
End Class
