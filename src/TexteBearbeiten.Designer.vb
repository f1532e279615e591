<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TexteBearbeiten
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TexteBearbeiten))
        Me.lblAktuellerText = New System.Windows.Forms.Label
        Me.lblVerfugbareTexte = New System.Windows.Forms.Label
        Me.txtGewählterTextPfad = New System.Windows.Forms.TextBox
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.lstTexte = New System.Windows.Forms.TreeView
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdSaveAs = New System.Windows.Forms.Button
        Me.txtGewählterText = New System.Windows.Forms.TextBox
        Me.cmdNeuerText = New System.Windows.Forms.Button
        Me.lblAktuelleGruppe = New System.Windows.Forms.Label
        Me.lblAktuellerTextName = New System.Windows.Forms.Label
        Me.cmdTextLoschen = New System.Windows.Forms.Button
        Me.cmdMove = New System.Windows.Forms.Button
        Me.grpTexte = New System.Windows.Forms.GroupBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.grpAdminFunc = New System.Windows.Forms.GroupBox
        Me.lblAdminFunk = New System.Windows.Forms.Label
        Me.cmdNeueUbungstextgruppe = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdBeenden = New System.Windows.Forms.Button
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.picMini = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.txtÜbungstext = New System.Windows.Forms.TextBox
        Me.timEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.grpTexte.SuspendLayout()
        Me.grpAdminFunc.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAktuellerText
        '
        Me.lblAktuellerText.AutoSize = True
        Me.lblAktuellerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAktuellerText.Location = New System.Drawing.Point(319, 25)
        Me.lblAktuellerText.Name = "lblAktuellerText"
        Me.lblAktuellerText.Size = New System.Drawing.Size(107, 16)
        Me.lblAktuellerText.TabIndex = 1
        Me.lblAktuellerText.Text = "Aktueller Text:"
        '
        'lblVerfugbareTexte
        '
        Me.lblVerfugbareTexte.AutoSize = True
        Me.lblVerfugbareTexte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerfugbareTexte.Location = New System.Drawing.Point(2, 25)
        Me.lblVerfugbareTexte.Name = "lblVerfugbareTexte"
        Me.lblVerfugbareTexte.Size = New System.Drawing.Size(277, 16)
        Me.lblVerfugbareTexte.TabIndex = 3
        Me.lblVerfugbareTexte.Text = "Verfügbare eigene Texte bzw. Gruppen"
        '
        'txtGewählterTextPfad
        '
        Me.txtGewählterTextPfad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGewählterTextPfad.BackColor = System.Drawing.Color.Gold
        Me.txtGewählterTextPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewählterTextPfad.Location = New System.Drawing.Point(106, 469)
        Me.txtGewählterTextPfad.Name = "txtGewählterTextPfad"
        Me.txtGewählterTextPfad.ReadOnly = True
        Me.txtGewählterTextPfad.Size = New System.Drawing.Size(200, 20)
        Me.txtGewählterTextPfad.TabIndex = 5
        Me.txtGewählterTextPfad.TabStop = False
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'lstTexte
        '
        Me.lstTexte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstTexte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTexte.ImageIndex = 0
        Me.lstTexte.ImageList = Me.ImageList
        Me.lstTexte.LabelEdit = True
        Me.lstTexte.Location = New System.Drawing.Point(5, 44)
        Me.lstTexte.Name = "lstTexte"
        Me.lstTexte.SelectedImageIndex = 0
        Me.lstTexte.Size = New System.Drawing.Size(301, 419)
        Me.lstTexte.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(6, 55)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(192, 30)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "Speichern"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdSaveAs
        '
        Me.cmdSaveAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveAs.Location = New System.Drawing.Point(6, 91)
        Me.cmdSaveAs.Name = "cmdSaveAs"
        Me.cmdSaveAs.Size = New System.Drawing.Size(192, 30)
        Me.cmdSaveAs.TabIndex = 4
        Me.cmdSaveAs.Text = "Speichern unter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdSaveAs.UseVisualStyleBackColor = True
        '
        'txtGewählterText
        '
        Me.txtGewählterText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtGewählterText.BackColor = System.Drawing.Color.Gold
        Me.txtGewählterText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGewählterText.Location = New System.Drawing.Point(106, 495)
        Me.txtGewählterText.Name = "txtGewählterText"
        Me.txtGewählterText.ReadOnly = True
        Me.txtGewählterText.Size = New System.Drawing.Size(200, 20)
        Me.txtGewählterText.TabIndex = 9
        Me.txtGewählterText.TabStop = False
        '
        'cmdNeuerText
        '
        Me.cmdNeuerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNeuerText.Location = New System.Drawing.Point(6, 19)
        Me.cmdNeuerText.Name = "cmdNeuerText"
        Me.cmdNeuerText.Size = New System.Drawing.Size(192, 30)
        Me.cmdNeuerText.TabIndex = 2
        Me.cmdNeuerText.Text = "Neu"
        Me.cmdNeuerText.UseVisualStyleBackColor = True
        '
        'lblAktuelleGruppe
        '
        Me.lblAktuelleGruppe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAktuelleGruppe.AutoSize = True
        Me.lblAktuelleGruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAktuelleGruppe.Location = New System.Drawing.Point(2, 469)
        Me.lblAktuelleGruppe.Name = "lblAktuelleGruppe"
        Me.lblAktuelleGruppe.Size = New System.Drawing.Size(98, 13)
        Me.lblAktuelleGruppe.TabIndex = 11
        Me.lblAktuelleGruppe.Text = "Aktuelle Gruppe"
        '
        'lblAktuellerTextName
        '
        Me.lblAktuellerTextName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAktuellerTextName.AutoSize = True
        Me.lblAktuellerTextName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAktuellerTextName.Location = New System.Drawing.Point(2, 498)
        Me.lblAktuellerTextName.Name = "lblAktuellerTextName"
        Me.lblAktuellerTextName.Size = New System.Drawing.Size(86, 13)
        Me.lblAktuellerTextName.TabIndex = 12
        Me.lblAktuellerTextName.Text = "Aktueller Text"
        '
        'cmdTextLoschen
        '
        Me.cmdTextLoschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTextLoschen.Location = New System.Drawing.Point(6, 19)
        Me.cmdTextLoschen.Name = "cmdTextLoschen"
        Me.cmdTextLoschen.Size = New System.Drawing.Size(208, 30)
        Me.cmdTextLoschen.TabIndex = 6
        Me.cmdTextLoschen.Text = "Text / Gruppe Löschen"
        Me.cmdTextLoschen.UseVisualStyleBackColor = True
        '
        'cmdMove
        '
        Me.cmdMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMove.Location = New System.Drawing.Point(6, 55)
        Me.cmdMove.Name = "cmdMove"
        Me.cmdMove.Size = New System.Drawing.Size(208, 30)
        Me.cmdMove.TabIndex = 7
        Me.cmdMove.Text = "Text in Gruppe verschieben"
        Me.cmdMove.UseVisualStyleBackColor = True
        '
        'grpTexte
        '
        Me.grpTexte.Controls.Add(Me.cmdPrint)
        Me.grpTexte.Controls.Add(Me.cmdNeuerText)
        Me.grpTexte.Controls.Add(Me.cmdSave)
        Me.grpTexte.Controls.Add(Me.cmdSaveAs)
        Me.grpTexte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTexte.Location = New System.Drawing.Point(318, 246)
        Me.grpTexte.Name = "grpTexte"
        Me.grpTexte.Size = New System.Drawing.Size(204, 182)
        Me.grpTexte.TabIndex = 15
        Me.grpTexte.TabStop = False
        Me.grpTexte.Text = "Texte"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(6, 146)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(192, 30)
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "Drucken"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'grpAdminFunc
        '
        Me.grpAdminFunc.Controls.Add(Me.cmdMove)
        Me.grpAdminFunc.Controls.Add(Me.lblAdminFunk)
        Me.grpAdminFunc.Controls.Add(Me.cmdNeueUbungstextgruppe)
        Me.grpAdminFunc.Controls.Add(Me.cmdTextLoschen)
        Me.grpAdminFunc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAdminFunc.Location = New System.Drawing.Point(528, 246)
        Me.grpAdminFunc.Name = "grpAdminFunc"
        Me.grpAdminFunc.Size = New System.Drawing.Size(220, 129)
        Me.grpAdminFunc.TabIndex = 16
        Me.grpAdminFunc.TabStop = False
        Me.grpAdminFunc.Text = "Admin-Funktionen"
        '
        'lblAdminFunk
        '
        Me.lblAdminFunk.AutoSize = True
        Me.lblAdminFunk.Location = New System.Drawing.Point(45, 65)
        Me.lblAdminFunk.Name = "lblAdminFunk"
        Me.lblAdminFunk.Size = New System.Drawing.Size(149, 13)
        Me.lblAdminFunk.TabIndex = 16
        Me.lblAdminFunk.Text = "Admin Modus Funktionen"
        '
        'cmdNeueUbungstextgruppe
        '
        Me.cmdNeueUbungstextgruppe.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNeueUbungstextgruppe.Location = New System.Drawing.Point(6, 91)
        Me.cmdNeueUbungstextgruppe.Name = "cmdNeueUbungstextgruppe"
        Me.cmdNeueUbungstextgruppe.Size = New System.Drawing.Size(208, 30)
        Me.cmdNeueUbungstextgruppe.TabIndex = 8
        Me.cmdNeueUbungstextgruppe.Text = "Neue Übungstextgruppe"
        Me.cmdNeueUbungstextgruppe.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdBeenden)
        Me.GroupBox3.Location = New System.Drawing.Point(528, 381)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 47)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'cmdBeenden
        '
        Me.cmdBeenden.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBeenden.Location = New System.Drawing.Point(6, 11)
        Me.cmdBeenden.Name = "cmdBeenden"
        Me.cmdBeenden.Size = New System.Drawing.Size(208, 30)
        Me.cmdBeenden.TabIndex = 9
        Me.cmdBeenden.Text = "Nun üben"
        Me.cmdBeenden.UseVisualStyleBackColor = True
        '
        'picLogo
        '
        Me.picLogo.BackgroundImage = CType(resources.GetObject("picLogo.BackgroundImage"), System.Drawing.Image)
        Me.picLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLogo.Location = New System.Drawing.Point(318, 442)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(430, 73)
        Me.picLogo.TabIndex = 17
        Me.picLogo.TabStop = False
        '
        'picMini
        '
        Me.picMini.BackColor = System.Drawing.Color.Transparent
        Me.picMini.Image = CType(resources.GetObject("picMini.Image"), System.Drawing.Image)
        Me.picMini.Location = New System.Drawing.Point(687, 3)
        Me.picMini.Name = "picMini"
        Me.picMini.Size = New System.Drawing.Size(28, 17)
        Me.picMini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMini.TabIndex = 37
        Me.picMini.TabStop = False
        Me.picMini.Visible = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Image = My.Resources.Resources.close
        Me.picClose.Location = New System.Drawing.Point(718, 3)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(28, 17)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClose.TabIndex = 36
        Me.picClose.TabStop = False
        Me.picClose.Visible = False
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'PrintDocument
        '
        '
        'txtÜbungstext
        '
        Me.txtÜbungstext.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtÜbungstext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtÜbungstext.Location = New System.Drawing.Point(318, 44)
        Me.txtÜbungstext.Multiline = True
        Me.txtÜbungstext.Name = "txtÜbungstext"
        Me.txtÜbungstext.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtÜbungstext.Size = New System.Drawing.Size(428, 182)
        Me.txtÜbungstext.TabIndex = 1
        '
        'timEinblenden
        '
        Me.timEinblenden.Enabled = True
        '
        'TexteBearbeiten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(750, 520)
        Me.Controls.Add(Me.txtÜbungstext)
        Me.Controls.Add(Me.picMini)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.grpAdminFunc)
        Me.Controls.Add(Me.grpTexte)
        Me.Controls.Add(Me.lblAktuellerTextName)
        Me.Controls.Add(Me.lblAktuelleGruppe)
        Me.Controls.Add(Me.txtGewählterText)
        Me.Controls.Add(Me.lstTexte)
        Me.Controls.Add(Me.txtGewählterTextPfad)
        Me.Controls.Add(Me.lblVerfugbareTexte)
        Me.Controls.Add(Me.lblAktuellerText)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(585, 471)
        Me.Name = "TexteBearbeiten"
        Me.Opacity = 0
        Me.Text = "Texte bearbeiten"
        Me.grpTexte.ResumeLayout(False)
        Me.grpAdminFunc.ResumeLayout(False)
        Me.grpAdminFunc.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAktuellerText As System.Windows.Forms.Label
    Friend WithEvents lblVerfugbareTexte As System.Windows.Forms.Label
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents lstTexte As System.Windows.Forms.TreeView
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdSaveAs As System.Windows.Forms.Button
    Friend WithEvents cmdNeuerText As System.Windows.Forms.Button
    Friend WithEvents lblAktuelleGruppe As System.Windows.Forms.Label
    Friend WithEvents lblAktuellerTextName As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents cmdTextLoschen As System.Windows.Forms.Button
    Friend WithEvents cmdMove As System.Windows.Forms.Button
    Friend WithEvents grpTexte As System.Windows.Forms.GroupBox
    Friend WithEvents grpAdminFunc As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdBeenden As System.Windows.Forms.Button
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picMini As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents txtÜbungstext As System.Windows.Forms.TextBox
    Friend WithEvents cmdNeueUbungstextgruppe As System.Windows.Forms.Button
    Friend WithEvents lblAdminFunk As System.Windows.Forms.Label
    Public WithEvents txtGewählterTextPfad As System.Windows.Forms.TextBox
    Public WithEvents txtGewählterText As System.Windows.Forms.TextBox
    Friend WithEvents timEinblenden As System.Windows.Forms.Timer
End Class
