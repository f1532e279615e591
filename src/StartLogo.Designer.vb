<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartLogo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartLogo))
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.lblVersion = New System.Windows.Forms.Label
        Me.cmdZurück = New System.Windows.Forms.Button
        Me.lblTitel = New System.Windows.Forms.Label
        Me.lblKontakt = New System.Windows.Forms.Label
        Me.lblVersionUnten = New System.Windows.Forms.Label
        Me.lblLizName = New System.Windows.Forms.Label
        Me.lblLizNummer = New System.Windows.Forms.Label
        Me.lblAnzahlLizenzen = New System.Windows.Forms.Label
        Me.lblLizAnz = New System.Windows.Forms.Label
        Me.lblSchlüssel = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblMail = New System.Windows.Forms.Label
        Me.timEinblenden = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Gold
        Me.lblVersion.Location = New System.Drawing.Point(636, 370)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(94, 16)
        Me.lblVersion.TabIndex = 0
        Me.lblVersion.Text = "Version 3.0b"
        '
        'cmdZurück
        '
        Me.cmdZurück.Location = New System.Drawing.Point(639, 474)
        Me.cmdZurück.Name = "cmdZurück"
        Me.cmdZurück.Size = New System.Drawing.Size(97, 27)
        Me.cmdZurück.TabIndex = 0
        Me.cmdZurück.Text = "Zurück"
        Me.cmdZurück.UseVisualStyleBackColor = True
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.BackColor = System.Drawing.Color.Orange
        Me.lblTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.Location = New System.Drawing.Point(12, 412)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(316, 16)
        Me.lblTitel.TabIndex = 2
        Me.lblTitel.Text = "Dies ist eine Software von Lehrmittel Jaltaria"
        '
        'lblKontakt
        '
        Me.lblKontakt.AutoSize = True
        Me.lblKontakt.BackColor = System.Drawing.Color.Orange
        Me.lblKontakt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKontakt.Location = New System.Drawing.Point(12, 479)
        Me.lblKontakt.Name = "lblKontakt"
        Me.lblKontakt.Size = New System.Drawing.Size(67, 16)
        Me.lblKontakt.TabIndex = 3
        Me.lblKontakt.Text = "Kontakt: "
        '
        'lblVersionUnten
        '
        Me.lblVersionUnten.AutoSize = True
        Me.lblVersionUnten.BackColor = System.Drawing.Color.Orange
        Me.lblVersionUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersionUnten.Location = New System.Drawing.Point(12, 456)
        Me.lblVersionUnten.Name = "lblVersionUnten"
        Me.lblVersionUnten.Size = New System.Drawing.Size(69, 16)
        Me.lblVersionUnten.TabIndex = 4
        Me.lblVersionUnten.Text = "Version: "
        '
        'lblLizName
        '
        Me.lblLizName.AutoSize = True
        Me.lblLizName.BackColor = System.Drawing.Color.Orange
        Me.lblLizName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizName.Location = New System.Drawing.Point(226, 456)
        Me.lblLizName.Name = "lblLizName"
        Me.lblLizName.Size = New System.Drawing.Size(93, 15)
        Me.lblLizName.TabIndex = 5
        Me.lblLizName.Text = "Lizenzname: "
        '
        'lblLizNummer
        '
        Me.lblLizNummer.AutoSize = True
        Me.lblLizNummer.BackColor = System.Drawing.Color.Orange
        Me.lblLizNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizNummer.Location = New System.Drawing.Point(226, 480)
        Me.lblLizNummer.Name = "lblLizNummer"
        Me.lblLizNummer.Size = New System.Drawing.Size(106, 15)
        Me.lblLizNummer.TabIndex = 6
        Me.lblLizNummer.Text = "Lizenznummer:"
        '
        'lblAnzahlLizenzen
        '
        Me.lblAnzahlLizenzen.AutoSize = True
        Me.lblAnzahlLizenzen.BackColor = System.Drawing.Color.Orange
        Me.lblAnzahlLizenzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnzahlLizenzen.Location = New System.Drawing.Point(433, 479)
        Me.lblAnzahlLizenzen.Name = "lblAnzahlLizenzen"
        Me.lblAnzahlLizenzen.Size = New System.Drawing.Size(141, 15)
        Me.lblAnzahlLizenzen.TabIndex = 7
        Me.lblAnzahlLizenzen.Text = "Anzahl der Lizenzen:"
        '
        'lblLizAnz
        '
        Me.lblLizAnz.AutoSize = True
        Me.lblLizAnz.BackColor = System.Drawing.Color.Orange
        Me.lblLizAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizAnz.Location = New System.Drawing.Point(580, 479)
        Me.lblLizAnz.Name = "lblLizAnz"
        Me.lblLizAnz.Size = New System.Drawing.Size(48, 15)
        Me.lblLizAnz.TabIndex = 10
        Me.lblLizAnz.Text = "dummy"
        '
        'lblSchlüssel
        '
        Me.lblSchlüssel.AutoSize = True
        Me.lblSchlüssel.BackColor = System.Drawing.Color.Orange
        Me.lblSchlüssel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchlüssel.Location = New System.Drawing.Point(338, 480)
        Me.lblSchlüssel.Name = "lblSchlüssel"
        Me.lblSchlüssel.Size = New System.Drawing.Size(48, 15)
        Me.lblSchlüssel.TabIndex = 9
        Me.lblSchlüssel.Text = "dummy"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Orange
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(338, 456)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(48, 15)
        Me.lblName.TabIndex = 8
        Me.lblName.Text = "dummy"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Orange
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(4, 404)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(742, 103)
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'lblMail
        '
        Me.lblMail.AutoSize = True
        Me.lblMail.BackColor = System.Drawing.Color.Orange
        Me.lblMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMail.Location = New System.Drawing.Point(71, 479)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(122, 16)
        Me.lblMail.TabIndex = 12
        Me.lblMail.Text = " info@mail.example"
        '
        'timEinblenden
        '
        Me.timEinblenden.Enabled = True
        '
        'StartLogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(750, 507)
        Me.Controls.Add(Me.cmdZurück)
        Me.Controls.Add(Me.lblMail)
        Me.Controls.Add(Me.lblLizAnz)
        Me.Controls.Add(Me.lblSchlüssel)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblAnzahlLizenzen)
        Me.Controls.Add(Me.lblLizNummer)
        Me.Controls.Add(Me.lblLizName)
        Me.Controls.Add(Me.lblVersionUnten)
        Me.Controls.Add(Me.lblKontakt)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "StartLogo"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zehnfingertrainer"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents cmdZurück As System.Windows.Forms.Button
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents lblKontakt As System.Windows.Forms.Label
    Friend WithEvents lblVersionUnten As System.Windows.Forms.Label
    Friend WithEvents lblLizName As System.Windows.Forms.Label
    Friend WithEvents lblLizNummer As System.Windows.Forms.Label
    Friend WithEvents lblAnzahlLizenzen As System.Windows.Forms.Label
    Friend WithEvents lblLizAnz As System.Windows.Forms.Label
    Friend WithEvents lblSchlüssel As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents timEinblenden As System.Windows.Forms.Timer
End Class
