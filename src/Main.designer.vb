<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.cmdTrainerTiere = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmdMausTrainer = New System.Windows.Forms.Button()
        Me.lblÜbungstext = New System.Windows.Forms.Label()
        Me.cmdTrainerFarben = New System.Windows.Forms.Button()
        Me.cmdTrainerWeiß = New System.Windows.Forms.Button()
        Me.cmdTrainerGedächtnis = New System.Windows.Forms.Button()
        Me.cmdMaustrainerWeiß = New System.Windows.Forms.Button()
        Me.cmdMaustrainerGedächtnis = New System.Windows.Forms.Button()
        Me.cmdMaustrainerFarben = New System.Windows.Forms.Button()
        Me.cmdFarbtastatur = New System.Windows.Forms.Button()
        Me.Menü = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArbeitsblätterDruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ErgebnisseAktuellerTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TexteBearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdminToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KeymapEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserverwaltungToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchülerLehrerModusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LizenzToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.LizenzToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbanimationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AnschlusslizenzBestellenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZehnFingerTrainerHilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmbÜbungstextgruppe = New System.Windows.Forms.ComboBox()
        Me.lblGruppe = New System.Windows.Forms.Label()
        Me.chkMixText = New System.Windows.Forms.CheckBox()
        Me.lstÜbungstexte = New System.Windows.Forms.ListView()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.lblText = New System.Windows.Forms.Label()
        Me.txtLizenzRahmen = New System.Windows.Forms.TextBox()
        Me.lblDaten = New System.Windows.Forms.Label()
        Me.lblmtl = New System.Windows.Forms.Label()
        Me.lblMts = New System.Windows.Forms.Label()
        Me.lblttl = New System.Windows.Forms.Label()
        Me.lblTTs = New System.Windows.Forms.Label()
        Me.txtLizenzTitel = New System.Windows.Forms.TextBox()
        Me.txtLizenz = New System.Windows.Forms.TextBox()
        Me.cmdChangeUser = New System.Windows.Forms.Button()
        Me.cmdMeineErgebnisse = New System.Windows.Forms.Button()
        Me.txtAktuellerTextName = New System.Windows.Forms.TextBox()
        Me.lblRestliz = New System.Windows.Forms.Label()
        Me.grpSLMode = New System.Windows.Forms.GroupBox()
        Me.cmdSLModeÜbungStart = New System.Windows.Forms.Button()
        Me.timSLModus = New System.Windows.Forms.Timer(Me.components)
        Me.txtSLmodeAktiv = New System.Windows.Forms.TextBox()
        Me.picMini = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.picTTS = New System.Windows.Forms.PictureBox()
        Me.picTTL = New System.Windows.Forms.PictureBox()
        Me.picMyImage = New System.Windows.Forms.PictureBox()
        Me.picMTS = New System.Windows.Forms.PictureBox()
        Me.picTexte = New System.Windows.Forms.PictureBox()
        Me.picUserData = New System.Windows.Forms.PictureBox()
        Me.picMTL = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.timEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.lxtMeinName = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtÜbungstext = New System.Windows.Forms.RichTextBox()
        Me.Menü.SuspendLayout()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMyImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMTS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTexte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUserData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdTrainerTiere
        '
        Me.cmdTrainerTiere.BackColor = System.Drawing.Color.Transparent
        Me.cmdTrainerTiere.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrainerTiere.Location = New System.Drawing.Point(599, 333)
        Me.cmdTrainerTiere.Name = "cmdTrainerTiere"
        Me.cmdTrainerTiere.Size = New System.Drawing.Size(170, 28)
        Me.cmdTrainerTiere.TabIndex = 10
        Me.cmdTrainerTiere.Text = "Farbtastatur / Tiere"
        Me.cmdTrainerTiere.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(18, 77)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 20)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Test"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'cmdMausTrainer
        '
        Me.cmdMausTrainer.BackColor = System.Drawing.Color.Transparent
        Me.cmdMausTrainer.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMausTrainer.Location = New System.Drawing.Point(410, 332)
        Me.cmdMausTrainer.Name = "cmdMausTrainer"
        Me.cmdMausTrainer.Size = New System.Drawing.Size(170, 28)
        Me.cmdMausTrainer.TabIndex = 5
        Me.cmdMausTrainer.Text = "Maus-Trainer  Tiere"
        Me.cmdMausTrainer.UseVisualStyleBackColor = False
        '
        'lblÜbungstext
        '
        Me.lblÜbungstext.AutoSize = True
        Me.lblÜbungstext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblÜbungstext.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblÜbungstext.Location = New System.Drawing.Point(13, 436)
        Me.lblÜbungstext.Name = "lblÜbungstext"
        Me.lblÜbungstext.Size = New System.Drawing.Size(151, 19)
        Me.lblÜbungstext.TabIndex = 6
        Me.lblÜbungstext.Text = "Aktueller Übungstext:"
        '
        'cmdTrainerFarben
        '
        Me.cmdTrainerFarben.BackColor = System.Drawing.Color.Transparent
        Me.cmdTrainerFarben.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrainerFarben.Location = New System.Drawing.Point(599, 367)
        Me.cmdTrainerFarben.Name = "cmdTrainerFarben"
        Me.cmdTrainerFarben.Size = New System.Drawing.Size(170, 28)
        Me.cmdTrainerFarben.TabIndex = 11
        Me.cmdTrainerFarben.Text = "Farbtastatur / Farben"
        Me.cmdTrainerFarben.UseVisualStyleBackColor = False
        '
        'cmdTrainerWeiß
        '
        Me.cmdTrainerWeiß.BackColor = System.Drawing.Color.Transparent
        Me.cmdTrainerWeiß.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrainerWeiß.Location = New System.Drawing.Point(599, 458)
        Me.cmdTrainerWeiß.Name = "cmdTrainerWeiß"
        Me.cmdTrainerWeiß.Size = New System.Drawing.Size(170, 28)
        Me.cmdTrainerWeiß.TabIndex = 12
        Me.cmdTrainerWeiß.Text = "Weiße Tastatur"
        Me.cmdTrainerWeiß.UseVisualStyleBackColor = False
        '
        'cmdTrainerGedächtnis
        '
        Me.cmdTrainerGedächtnis.BackColor = System.Drawing.Color.Transparent
        Me.cmdTrainerGedächtnis.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTrainerGedächtnis.Location = New System.Drawing.Point(599, 492)
        Me.cmdTrainerGedächtnis.Name = "cmdTrainerGedächtnis"
        Me.cmdTrainerGedächtnis.Size = New System.Drawing.Size(170, 28)
        Me.cmdTrainerGedächtnis.TabIndex = 13
        Me.cmdTrainerGedächtnis.Text = " Gedächtnis"
        Me.cmdTrainerGedächtnis.UseVisualStyleBackColor = False
        '
        'cmdMaustrainerWeiß
        '
        Me.cmdMaustrainerWeiß.BackColor = System.Drawing.Color.Transparent
        Me.cmdMaustrainerWeiß.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMaustrainerWeiß.Location = New System.Drawing.Point(410, 476)
        Me.cmdMaustrainerWeiß.Name = "cmdMaustrainerWeiß"
        Me.cmdMaustrainerWeiß.Size = New System.Drawing.Size(170, 28)
        Me.cmdMaustrainerWeiß.TabIndex = 8
        Me.cmdMaustrainerWeiß.Text = "Weiße Tastatur"
        Me.cmdMaustrainerWeiß.UseVisualStyleBackColor = False
        '
        'cmdMaustrainerGedächtnis
        '
        Me.cmdMaustrainerGedächtnis.BackColor = System.Drawing.Color.Transparent
        Me.cmdMaustrainerGedächtnis.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMaustrainerGedächtnis.Location = New System.Drawing.Point(410, 510)
        Me.cmdMaustrainerGedächtnis.Name = "cmdMaustrainerGedächtnis"
        Me.cmdMaustrainerGedächtnis.Size = New System.Drawing.Size(170, 28)
        Me.cmdMaustrainerGedächtnis.TabIndex = 9
        Me.cmdMaustrainerGedächtnis.Text = "Gedächtnis"
        Me.cmdMaustrainerGedächtnis.UseVisualStyleBackColor = False
        '
        'cmdMaustrainerFarben
        '
        Me.cmdMaustrainerFarben.BackColor = System.Drawing.Color.Transparent
        Me.cmdMaustrainerFarben.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMaustrainerFarben.Location = New System.Drawing.Point(410, 367)
        Me.cmdMaustrainerFarben.Name = "cmdMaustrainerFarben"
        Me.cmdMaustrainerFarben.Size = New System.Drawing.Size(170, 28)
        Me.cmdMaustrainerFarben.TabIndex = 6
        Me.cmdMaustrainerFarben.Text = "Maus-Trainer  Farben"
        Me.cmdMaustrainerFarben.UseVisualStyleBackColor = False
        '
        'cmdFarbtastatur
        '
        Me.cmdFarbtastatur.BackColor = System.Drawing.Color.Transparent
        Me.cmdFarbtastatur.Font = New System.Drawing.Font("Comic Sans MS", 9.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFarbtastatur.Location = New System.Drawing.Point(411, 442)
        Me.cmdFarbtastatur.Name = "cmdFarbtastatur"
        Me.cmdFarbtastatur.Size = New System.Drawing.Size(170, 28)
        Me.cmdFarbtastatur.TabIndex = 7
        Me.cmdFarbtastatur.Text = "Farbtastatur"
        Me.cmdFarbtastatur.UseVisualStyleBackColor = False
        '
        'Menü
        '
        Me.Menü.BackColor = System.Drawing.Color.Transparent
        Me.Menü.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.BearbeitenToolStripMenuItem, Me.AdminToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.Menü.Location = New System.Drawing.Point(0, 0)
        Me.Menü.Name = "Menü"
        Me.Menü.Size = New System.Drawing.Size(780, 25)
        Me.Menü.TabIndex = 17
        Me.Menü.Text = "Menu"
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArbeitsblätterDruckenToolStripMenuItem, Me.ToolStripMenuItem4, Me.ErgebnisseAktuellerTextToolStripMenuItem, Me.ToolStripMenuItem5, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Size = New System.Drawing.Size(53, 21)
        Me.DateiToolStripMenuItem.Text = "Datei"
        '
        'ArbeitsblätterDruckenToolStripMenuItem
        '
        Me.ArbeitsblätterDruckenToolStripMenuItem.Name = "ArbeitsblätterDruckenToolStripMenuItem"
        Me.ArbeitsblätterDruckenToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ArbeitsblätterDruckenToolStripMenuItem.Text = "Arbeitsblätter drucken"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(228, 6)
        '
        'ErgebnisseAktuellerTextToolStripMenuItem
        '
        Me.ErgebnisseAktuellerTextToolStripMenuItem.Name = "ErgebnisseAktuellerTextToolStripMenuItem"
        Me.ErgebnisseAktuellerTextToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ErgebnisseAktuellerTextToolStripMenuItem.Text = "Ergebnisse aktueller Text"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(228, 6)
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.BeendenToolStripMenuItem.Text = "Beenden"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TexteBearbeitenToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(86, 21)
        Me.BearbeitenToolStripMenuItem.Text = "Bearbeiten"
        '
        'TexteBearbeitenToolStripMenuItem
        '
        Me.TexteBearbeitenToolStripMenuItem.Name = "TexteBearbeitenToolStripMenuItem"
        Me.TexteBearbeitenToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TexteBearbeitenToolStripMenuItem.Text = "Texte bearbeiten"
        '
        'AdminToolStripMenuItem
        '
        Me.AdminToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionenToolStripMenuItem, Me.UserverwaltungToolStripMenuItem, Me.SchülerLehrerModusToolStripMenuItem, Me.KeymapEditorToolStripMenuItem, Me.LizenzToolStripMenuItem, Me.LizenzToolStripMenuItem1})
        Me.AdminToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.AdminToolStripMenuItem.Name = "AdminToolStripMenuItem"
        Me.AdminToolStripMenuItem.Size = New System.Drawing.Size(113, 21)
        Me.AdminToolStripMenuItem.Text = "Administration"
        '
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        Me.OptionenToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.OptionenToolStripMenuItem.Text = "Optionen"
        '
        'UserverwaltungToolStripMenuItem
        '
        Me.UserverwaltungToolStripMenuItem.Name = "UserverwaltungToolStripMenuItem"
        Me.UserverwaltungToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.UserverwaltungToolStripMenuItem.Text = "Benutzerverwaltung"
        '
        'SchülerLehrerModusToolStripMenuItem
        '
        Me.SchülerLehrerModusToolStripMenuItem.Name = "SchülerLehrerModusToolStripMenuItem"
        Me.SchülerLehrerModusToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SchülerLehrerModusToolStripMenuItem.Text = "Schüler/Lehrer Modus"
        '
        'KeymapEditorToolStripMenuItem
        '
        Me.KeymapEditorToolStripMenuItem.Name = "KeymapEditorToolStripMenuItem"
        Me.KeymapEditorToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.KeymapEditorToolStripMenuItem.Text = "Tastatur bearbeiten"
        '
        'LizenzToolStripMenuItem
        '
        Me.LizenzToolStripMenuItem.Name = "LizenzToolStripMenuItem"
        Me.LizenzToolStripMenuItem.Size = New System.Drawing.Size(209, 6)
        '
        'LizenzToolStripMenuItem1
        '
        Me.LizenzToolStripMenuItem1.Name = "LizenzToolStripMenuItem1"
        Me.LizenzToolStripMenuItem1.Size = New System.Drawing.Size(212, 22)
        Me.LizenzToolStripMenuItem1.Text = "Lizenz"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoToolStripMenuItem1, Me.FarbanimationToolStripMenuItem, Me.ToolStripMenuItem1, Me.AnschlusslizenzBestellenToolStripMenuItem, Me.ToolStripMenuItem2, Me.ZehnFingerTrainerHilfeToolStripMenuItem, Me.OnlineUpdateToolStripMenuItem, Me.ToolStripMenuItem3, Me.InfoToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(50, 21)
        Me.HilfeToolStripMenuItem.Text = "Hilfe"
        '
        'InfoToolStripMenuItem1
        '
        Me.InfoToolStripMenuItem1.Name = "InfoToolStripMenuItem1"
        Me.InfoToolStripMenuItem1.Size = New System.Drawing.Size(240, 22)
        Me.InfoToolStripMenuItem1.Text = "Liedanimation"
        '
        'FarbanimationToolStripMenuItem
        '
        Me.FarbanimationToolStripMenuItem.Name = "FarbanimationToolStripMenuItem"
        Me.FarbanimationToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.FarbanimationToolStripMenuItem.Text = "Farbzuordnung"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(237, 6)
        '
        'AnschlusslizenzBestellenToolStripMenuItem
        '
        Me.AnschlusslizenzBestellenToolStripMenuItem.Name = "AnschlusslizenzBestellenToolStripMenuItem"
        Me.AnschlusslizenzBestellenToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.AnschlusslizenzBestellenToolStripMenuItem.Text = "Anschluss-Lizenz bestellen"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(237, 6)
        '
        'ZehnFingerTrainerHilfeToolStripMenuItem
        '
        Me.ZehnFingerTrainerHilfeToolStripMenuItem.Name = "ZehnFingerTrainerHilfeToolStripMenuItem"
        Me.ZehnFingerTrainerHilfeToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ZehnFingerTrainerHilfeToolStripMenuItem.Text = "Zehn-Finger-Trainer Hilfe"
        '
        'OnlineUpdateToolStripMenuItem
        '
        Me.OnlineUpdateToolStripMenuItem.Name = "OnlineUpdateToolStripMenuItem"
        Me.OnlineUpdateToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.OnlineUpdateToolStripMenuItem.Text = "Online Update"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(237, 6)
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.InfoToolStripMenuItem.Text = "Info"
        '
        'cmbÜbungstextgruppe
        '
        Me.cmbÜbungstextgruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbÜbungstextgruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbÜbungstextgruppe.FormattingEnabled = True
        Me.cmbÜbungstextgruppe.Location = New System.Drawing.Point(15, 159)
        Me.cmbÜbungstextgruppe.Name = "cmbÜbungstextgruppe"
        Me.cmbÜbungstextgruppe.Size = New System.Drawing.Size(369, 26)
        Me.cmbÜbungstextgruppe.Sorted = True
        Me.cmbÜbungstextgruppe.TabIndex = 0
        '
        'lblGruppe
        '
        Me.lblGruppe.AutoSize = True
        Me.lblGruppe.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGruppe.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGruppe.Location = New System.Drawing.Point(10, 136)
        Me.lblGruppe.Name = "lblGruppe"
        Me.lblGruppe.Size = New System.Drawing.Size(225, 19)
        Me.lblGruppe.TabIndex = 20
        Me.lblGruppe.Text = "1. Wähle eine Übungstextgruppe:"
        '
        'chkMixText
        '
        Me.chkMixText.AutoSize = True
        Me.chkMixText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.chkMixText.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMixText.Location = New System.Drawing.Point(179, 439)
        Me.chkMixText.Name = "chkMixText"
        Me.chkMixText.Size = New System.Drawing.Size(184, 21)
        Me.chkMixText.TabIndex = 2
        Me.chkMixText.Text = "Mix-Text (Buchstabensuppe)"
        Me.chkMixText.UseVisualStyleBackColor = False
        '
        'lstÜbungstexte
        '
        Me.lstÜbungstexte.BackColor = System.Drawing.Color.White
        Me.lstÜbungstexte.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstÜbungstexte.Location = New System.Drawing.Point(15, 211)
        Me.lstÜbungstexte.MultiSelect = False
        Me.lstÜbungstexte.Name = "lstÜbungstexte"
        Me.lstÜbungstexte.RightToLeftLayout = True
        Me.lstÜbungstexte.ShowItemToolTips = True
        Me.lstÜbungstexte.Size = New System.Drawing.Size(370, 219)
        Me.lstÜbungstexte.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstÜbungstexte.TabIndex = 1
        Me.lstÜbungstexte.UseCompatibleStateImageBehavior = False
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(90, 70)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblText.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.Location = New System.Drawing.Point(9, 188)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(191, 19)
        Me.lblText.TabIndex = 22
        Me.lblText.Text = "2. Wähle einen Übungstext:"
        '
        'txtLizenzRahmen
        '
        Me.txtLizenzRahmen.BackColor = System.Drawing.Color.Orange
        Me.txtLizenzRahmen.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLizenzRahmen.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLizenzRahmen.Location = New System.Drawing.Point(413, 273)
        Me.txtLizenzRahmen.Name = "txtLizenzRahmen"
        Me.txtLizenzRahmen.ReadOnly = True
        Me.txtLizenzRahmen.Size = New System.Drawing.Size(172, 16)
        Me.txtLizenzRahmen.TabIndex = 0
        Me.txtLizenzRahmen.TabStop = False
        Me.txtLizenzRahmen.Text = "Dieser Trainer ist lizenziert für: "
        '
        'lblDaten
        '
        Me.lblDaten.AutoSize = True
        Me.lblDaten.BackColor = System.Drawing.Color.Orange
        Me.lblDaten.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaten.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDaten.Location = New System.Drawing.Point(413, 136)
        Me.lblDaten.Name = "lblDaten"
        Me.lblDaten.Size = New System.Drawing.Size(93, 19)
        Me.lblDaten.TabIndex = 25
        Me.lblDaten.Text = "Meine Daten:"
        '
        'lblmtl
        '
        Me.lblmtl.AutoSize = True
        Me.lblmtl.BackColor = System.Drawing.Color.LightBlue
        Me.lblmtl.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmtl.Location = New System.Drawing.Point(411, 310)
        Me.lblmtl.Name = "lblmtl"
        Me.lblmtl.Size = New System.Drawing.Size(116, 16)
        Me.lblmtl.TabIndex = 27
        Me.lblmtl.Text = "Maus-Trainer leicht"
        '
        'lblMts
        '
        Me.lblMts.AutoSize = True
        Me.lblMts.BackColor = System.Drawing.Color.LawnGreen
        Me.lblMts.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMts.Location = New System.Drawing.Point(412, 411)
        Me.lblMts.Name = "lblMts"
        Me.lblMts.Size = New System.Drawing.Size(123, 16)
        Me.lblMts.TabIndex = 29
        Me.lblMts.Text = "Maus-Trainer schwer"
        '
        'lblttl
        '
        Me.lblttl.AutoSize = True
        Me.lblttl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblttl.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblttl.Location = New System.Drawing.Point(600, 311)
        Me.lblttl.Name = "lblttl"
        Me.lblttl.Size = New System.Drawing.Size(134, 16)
        Me.lblttl.TabIndex = 31
        Me.lblttl.Text = "Tastatur-Trainer leicht"
        '
        'lblTTs
        '
        Me.lblTTs.AutoSize = True
        Me.lblTTs.BackColor = System.Drawing.Color.Yellow
        Me.lblTTs.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTTs.Location = New System.Drawing.Point(600, 412)
        Me.lblTTs.Name = "lblTTs"
        Me.lblTTs.Size = New System.Drawing.Size(141, 16)
        Me.lblTTs.TabIndex = 33
        Me.lblTTs.Text = "Tastatur-Trainer schwer"
        '
        'txtLizenzTitel
        '
        Me.txtLizenzTitel.BackColor = System.Drawing.Color.Orange
        Me.txtLizenzTitel.Font = New System.Drawing.Font("Comic Sans MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLizenzTitel.Location = New System.Drawing.Point(409, 271)
        Me.txtLizenzTitel.Name = "txtLizenzTitel"
        Me.txtLizenzTitel.Size = New System.Drawing.Size(360, 24)
        Me.txtLizenzTitel.TabIndex = 36
        Me.txtLizenzTitel.Text = " "
        '
        'txtLizenz
        '
        Me.txtLizenz.BackColor = System.Drawing.Color.Orange
        Me.txtLizenz.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLizenz.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLizenz.Location = New System.Drawing.Point(603, 273)
        Me.txtLizenz.Name = "txtLizenz"
        Me.txtLizenz.ReadOnly = True
        Me.txtLizenz.Size = New System.Drawing.Size(160, 16)
        Me.txtLizenz.TabIndex = 37
        Me.txtLizenz.TabStop = False
        Me.txtLizenz.Text = "Jaltaria"
        '
        'cmdChangeUser
        '
        Me.cmdChangeUser.BackColor = System.Drawing.Color.Transparent
        Me.cmdChangeUser.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChangeUser.Location = New System.Drawing.Point(666, 243)
        Me.cmdChangeUser.Name = "cmdChangeUser"
        Me.cmdChangeUser.Size = New System.Drawing.Size(101, 24)
        Me.cmdChangeUser.TabIndex = 4
        Me.cmdChangeUser.Text = "wechseln..."
        Me.cmdChangeUser.UseVisualStyleBackColor = False
        '
        'cmdMeineErgebnisse
        '
        Me.cmdMeineErgebnisse.BackColor = System.Drawing.Color.Transparent
        Me.cmdMeineErgebnisse.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMeineErgebnisse.Location = New System.Drawing.Point(412, 243)
        Me.cmdMeineErgebnisse.Name = "cmdMeineErgebnisse"
        Me.cmdMeineErgebnisse.Size = New System.Drawing.Size(113, 24)
        Me.cmdMeineErgebnisse.TabIndex = 3
        Me.cmdMeineErgebnisse.Text = "Meine Ergebnisse"
        Me.cmdMeineErgebnisse.UseVisualStyleBackColor = False
        '
        'txtAktuellerTextName
        '
        Me.txtAktuellerTextName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtAktuellerTextName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAktuellerTextName.Location = New System.Drawing.Point(14, 457)
        Me.txtAktuellerTextName.Name = "txtAktuellerTextName"
        Me.txtAktuellerTextName.ReadOnly = True
        Me.txtAktuellerTextName.Size = New System.Drawing.Size(372, 26)
        Me.txtAktuellerTextName.TabIndex = 40
        Me.txtAktuellerTextName.Text = "TextName"
        '
        'lblRestliz
        '
        Me.lblRestliz.AutoSize = True
        Me.lblRestliz.BackColor = System.Drawing.Color.Transparent
        Me.lblRestliz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestliz.ForeColor = System.Drawing.Color.Red
        Me.lblRestliz.Location = New System.Drawing.Point(630, 2)
        Me.lblRestliz.Name = "lblRestliz"
        Me.lblRestliz.Size = New System.Drawing.Size(64, 13)
        Me.lblRestliz.TabIndex = 41
        Me.lblRestliz.Text = "Testlizenz"
        '
        'grpSLMode
        '
        Me.grpSLMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grpSLMode.Location = New System.Drawing.Point(771, 118)
        Me.grpSLMode.Name = "grpSLMode"
        Me.grpSLMode.Size = New System.Drawing.Size(776, 422)
        Me.grpSLMode.TabIndex = 42
        Me.grpSLMode.TabStop = False
        Me.grpSLMode.Visible = False
        '
        'cmdSLModeÜbungStart
        '
        Me.cmdSLModeÜbungStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSLModeÜbungStart.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSLModeÜbungStart.Location = New System.Drawing.Point(415, 34)
        Me.cmdSLModeÜbungStart.Name = "cmdSLModeÜbungStart"
        Me.cmdSLModeÜbungStart.Size = New System.Drawing.Size(232, 55)
        Me.cmdSLModeÜbungStart.TabIndex = 14
        Me.cmdSLModeÜbungStart.Text = "Übung starten"
        Me.cmdSLModeÜbungStart.UseVisualStyleBackColor = True
        Me.cmdSLModeÜbungStart.Visible = False
        '
        'timSLModus
        '
        Me.timSLModus.Enabled = True
        Me.timSLModus.Interval = 1000
        '
        'txtSLmodeAktiv
        '
        Me.txtSLmodeAktiv.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtSLmodeAktiv.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSLmodeAktiv.Location = New System.Drawing.Point(14, 34)
        Me.txtSLmodeAktiv.Name = "txtSLmodeAktiv"
        Me.txtSLmodeAktiv.ReadOnly = True
        Me.txtSLmodeAktiv.Size = New System.Drawing.Size(395, 37)
        Me.txtSLmodeAktiv.TabIndex = 43
        Me.txtSLmodeAktiv.TabStop = False
        Me.txtSLmodeAktiv.Text = "Schüler/Lehrermodus"
        Me.txtSLmodeAktiv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSLmodeAktiv.Visible = False
        '
        'picMini
        '
        Me.picMini.BackColor = System.Drawing.Color.Transparent
        Me.picMini.Image = CType(resources.GetObject("picMini.Image"), System.Drawing.Image)
        Me.picMini.Location = New System.Drawing.Point(713, 3)
        Me.picMini.Name = "picMini"
        Me.picMini.Size = New System.Drawing.Size(28, 15)
        Me.picMini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMini.TabIndex = 35
        Me.picMini.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Image = My.Resources.Resources.close
        Me.picClose.Location = New System.Drawing.Point(748, 3)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(28, 15)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClose.TabIndex = 34
        Me.picClose.TabStop = False
        '
        'picTTS
        '
        Me.picTTS.BackColor = System.Drawing.Color.Transparent
        Me.picTTS.BackgroundImage = CType(resources.GetObject("picTTS.BackgroundImage"), System.Drawing.Image)
        Me.picTTS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTTS.Location = New System.Drawing.Point(593, 407)
        Me.picTTS.Name = "picTTS"
        Me.picTTS.Size = New System.Drawing.Size(181, 141)
        Me.picTTS.TabIndex = 32
        Me.picTTS.TabStop = False
        '
        'picTTL
        '
        Me.picTTL.BackColor = System.Drawing.Color.Transparent
        Me.picTTL.BackgroundImage = CType(resources.GetObject("picTTL.BackgroundImage"), System.Drawing.Image)
        Me.picTTL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTTL.Location = New System.Drawing.Point(593, 306)
        Me.picTTL.Name = "picTTL"
        Me.picTTL.Size = New System.Drawing.Size(181, 96)
        Me.picTTL.TabIndex = 30
        Me.picTTL.TabStop = False
        '
        'picMyImage
        '
        Me.picMyImage.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picMyImage.BackgroundImage = CType(resources.GetObject("picMyImage.BackgroundImage"), System.Drawing.Image)
        Me.picMyImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMyImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMyImage.Location = New System.Drawing.Point(666, 141)
        Me.picMyImage.Name = "picMyImage"
        Me.picMyImage.Size = New System.Drawing.Size(101, 98)
        Me.picMyImage.TabIndex = 1
        Me.picMyImage.TabStop = False
        '
        'picMTS
        '
        Me.picMTS.BackColor = System.Drawing.Color.Transparent
        Me.picMTS.BackgroundImage = CType(resources.GetObject("picMTS.BackgroundImage"), System.Drawing.Image)
        Me.picMTS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMTS.Location = New System.Drawing.Point(405, 407)
        Me.picMTS.Name = "picMTS"
        Me.picMTS.Size = New System.Drawing.Size(181, 141)
        Me.picMTS.TabIndex = 28
        Me.picMTS.TabStop = False
        '
        'picTexte
        '
        Me.picTexte.BackColor = System.Drawing.Color.Transparent
        Me.picTexte.BackgroundImage = CType(resources.GetObject("picTexte.BackgroundImage"), System.Drawing.Image)
        Me.picTexte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picTexte.Location = New System.Drawing.Point(4, 126)
        Me.picTexte.Name = "picTexte"
        Me.picTexte.Size = New System.Drawing.Size(395, 422)
        Me.picTexte.TabIndex = 23
        Me.picTexte.TabStop = False
        '
        'picUserData
        '
        Me.picUserData.BackColor = System.Drawing.Color.Transparent
        Me.picUserData.BackgroundImage = CType(resources.GetObject("picUserData.BackgroundImage"), System.Drawing.Image)
        Me.picUserData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picUserData.Location = New System.Drawing.Point(404, 126)
        Me.picUserData.Name = "picUserData"
        Me.picUserData.Size = New System.Drawing.Size(370, 175)
        Me.picUserData.TabIndex = 24
        Me.picUserData.TabStop = False
        '
        'picMTL
        '
        Me.picMTL.BackColor = System.Drawing.Color.Transparent
        Me.picMTL.BackgroundImage = CType(resources.GetObject("picMTL.BackgroundImage"), System.Drawing.Image)
        Me.picMTL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMTL.Location = New System.Drawing.Point(404, 306)
        Me.picMTL.Name = "picMTL"
        Me.picMTL.Size = New System.Drawing.Size(181, 96)
        Me.picMTL.TabIndex = 26
        Me.picMTL.TabStop = False
        '
        'BackgroundWorker
        '
        '
        'timEinblenden
        '
        Me.timEinblenden.Enabled = True
        '
        'lxtMeinName
        '
        Me.lxtMeinName.BackColor = System.Drawing.Color.Orange
        Me.lxtMeinName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lxtMeinName.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold)
        Me.lxtMeinName.Location = New System.Drawing.Point(414, 159)
        Me.lxtMeinName.Name = "lxtMeinName"
        Me.lxtMeinName.ReadOnly = True
        Me.lxtMeinName.Size = New System.Drawing.Size(252, 78)
        Me.lxtMeinName.TabIndex = 44
        Me.lxtMeinName.Text = "Lena"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Orange
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(411, 132)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(356, 107)
        Me.PictureBox1.TabIndex = 45
        Me.PictureBox1.TabStop = False
        '
        'txtÜbungstext
        '
        Me.txtÜbungstext.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtÜbungstext.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtÜbungstext.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.txtÜbungstext.Location = New System.Drawing.Point(14, 481)
        Me.txtÜbungstext.Name = "txtÜbungstext"
        Me.txtÜbungstext.ReadOnly = True
        Me.txtÜbungstext.Size = New System.Drawing.Size(371, 56)
        Me.txtÜbungstext.TabIndex = 46
        Me.txtÜbungstext.Text = ""
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(780, 554)
        Me.Controls.Add(Me.txtAktuellerTextName)
        Me.Controls.Add(Me.txtÜbungstext)
        Me.Controls.Add(Me.picMyImage)
        Me.Controls.Add(Me.lxtMeinName)
        Me.Controls.Add(Me.lblDaten)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtSLmodeAktiv)
        Me.Controls.Add(Me.cmdSLModeÜbungStart)
        Me.Controls.Add(Me.grpSLMode)
        Me.Controls.Add(Me.lblRestliz)
        Me.Controls.Add(Me.cmdMeineErgebnisse)
        Me.Controls.Add(Me.cmdChangeUser)
        Me.Controls.Add(Me.txtLizenz)
        Me.Controls.Add(Me.txtLizenzRahmen)
        Me.Controls.Add(Me.txtLizenzTitel)
        Me.Controls.Add(Me.picMini)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdTrainerGedächtnis)
        Me.Controls.Add(Me.cmdTrainerWeiß)
        Me.Controls.Add(Me.lblTTs)
        Me.Controls.Add(Me.picTTS)
        Me.Controls.Add(Me.cmdTrainerFarben)
        Me.Controls.Add(Me.cmdTrainerTiere)
        Me.Controls.Add(Me.lblttl)
        Me.Controls.Add(Me.picTTL)
        Me.Controls.Add(Me.cmdMaustrainerGedächtnis)
        Me.Controls.Add(Me.cmdMaustrainerWeiß)
        Me.Controls.Add(Me.cmdFarbtastatur)
        Me.Controls.Add(Me.lblMts)
        Me.Controls.Add(Me.picMTS)
        Me.Controls.Add(Me.lblmtl)
        Me.Controls.Add(Me.cmdMaustrainerFarben)
        Me.Controls.Add(Me.cmdMausTrainer)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.cmbÜbungstextgruppe)
        Me.Controls.Add(Me.lblGruppe)
        Me.Controls.Add(Me.chkMixText)
        Me.Controls.Add(Me.lstÜbungstexte)
        Me.Controls.Add(Me.lblÜbungstext)
        Me.Controls.Add(Me.Menü)
        Me.Controls.Add(Me.picTexte)
        Me.Controls.Add(Me.picUserData)
        Me.Controls.Add(Me.picMTL)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.Menü
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Opacity = 0R
        Me.Text = "Zehn-Finger-Schreiben KINDERLEICHT! - Hauptmenü"
        Me.Menü.ResumeLayout(False)
        Me.Menü.PerformLayout()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMyImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMTS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTexte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUserData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdTrainerTiere As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdMausTrainer As System.Windows.Forms.Button
    Friend WithEvents lblÜbungstext As System.Windows.Forms.Label
    Friend WithEvents cmdTrainerFarben As System.Windows.Forms.Button
    Friend WithEvents cmdTrainerWeiß As System.Windows.Forms.Button
    Friend WithEvents cmdTrainerGedächtnis As System.Windows.Forms.Button
    Friend WithEvents cmdMaustrainerWeiß As System.Windows.Forms.Button
    Friend WithEvents cmdMaustrainerGedächtnis As System.Windows.Forms.Button
    Friend WithEvents cmdMaustrainerFarben As System.Windows.Forms.Button
    Friend WithEvents cmdFarbtastatur As System.Windows.Forms.Button
    Friend WithEvents Menü As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstÜbungstexte As System.Windows.Forms.ListView
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents chkMixText As System.Windows.Forms.CheckBox
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblGruppe As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picTexte As System.Windows.Forms.PictureBox
    Friend WithEvents picUserData As System.Windows.Forms.PictureBox
    Friend WithEvents picMyImage As System.Windows.Forms.PictureBox
    Friend WithEvents txtLizenzRahmen As System.Windows.Forms.TextBox
    Friend WithEvents lblDaten As System.Windows.Forms.Label
    Friend WithEvents picMTL As System.Windows.Forms.PictureBox
    Friend WithEvents lblmtl As System.Windows.Forms.Label
    Friend WithEvents lblMts As System.Windows.Forms.Label
    Friend WithEvents picMTS As System.Windows.Forms.PictureBox
    Friend WithEvents picTTL As System.Windows.Forms.PictureBox
    Friend WithEvents lblttl As System.Windows.Forms.Label
    Friend WithEvents lblTTs As System.Windows.Forms.Label
    Friend WithEvents picTTS As System.Windows.Forms.PictureBox
    Friend WithEvents picMini As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents TexteBearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtLizenzTitel As System.Windows.Forms.TextBox
    Friend WithEvents txtLizenz As System.Windows.Forms.TextBox
    Friend WithEvents cmdChangeUser As System.Windows.Forms.Button
    Friend WithEvents cmdMeineErgebnisse As System.Windows.Forms.Button
    Friend WithEvents txtAktuellerTextName As System.Windows.Forms.TextBox
    Friend WithEvents lblRestliz As System.Windows.Forms.Label
    Friend WithEvents AdminToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KeymapEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserverwaltungToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchülerLehrerModusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LizenzToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LizenzToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpSLMode As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSLModeÜbungStart As System.Windows.Forms.Button
    Friend WithEvents timSLModus As System.Windows.Forms.Timer
    Friend WithEvents txtSLmodeAktiv As System.Windows.Forms.TextBox
    Friend WithEvents FarbanimationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnschlusslizenzBestellenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZehnFingerTrainerHilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ArbeitsblätterDruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents timEinblenden As System.Windows.Forms.Timer
    Friend WithEvents ErgebnisseAktuellerTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lxtMeinName As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtÜbungstext As System.Windows.Forms.RichTextBox
    Public WithEvents cmbÜbungstextgruppe As System.Windows.Forms.ComboBox

End Class
