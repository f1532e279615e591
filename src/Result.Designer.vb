<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Result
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Result))
        Me.txtResult = New System.Windows.Forms.RichTextBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.lblKontrolle = New System.Windows.Forms.Label()
        Me.txtFehler = New System.Windows.Forms.TextBox()
        Me.lblFehlerAnzahl = New System.Windows.Forms.Label()
        Me.cmdZurück = New System.Windows.Forms.Button()
        Me.lblApM = New System.Windows.Forms.Label()
        Me.txtApM = New System.Windows.Forms.TextBox()
        Me.lblPunkte = New System.Windows.Forms.Label()
        Me.txtPunkte = New System.Windows.Forms.TextBox()
        Me.grpResult = New System.Windows.Forms.GroupBox()
        Me.lblNeuerRekord = New System.Windows.Forms.Label()
        Me.lblZeit = New System.Windows.Forms.Label()
        Me.lblAbzueglich = New System.Windows.Forms.Label()
        Me.txtVon = New System.Windows.Forms.TextBox()
        Me.txtAbzüglAn = New System.Windows.Forms.TextBox()
        Me.txtZeit = New System.Windows.Forms.TextBox()
        Me.txtMeineHighscore = New System.Windows.Forms.TextBox()
        Me.lblNetto = New System.Windows.Forms.Label()
        Me.txtAnNet = New System.Windows.Forms.TextBox()
        Me.txtHighscore = New System.Windows.Forms.TextBox()
        Me.lblGesamtanschlaege = New System.Windows.Forms.Label()
        Me.lblPersBest = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtGesamtAnschläge = New System.Windows.Forms.TextBox()
        Me.lblHighscore = New System.Windows.Forms.Label()
        Me.txtFB = New System.Windows.Forms.TextBox()
        Me.lblVon = New System.Windows.Forms.Label()
        Me.picSeperator = New System.Windows.Forms.PictureBox()
        Me.picSmile1 = New System.Windows.Forms.PictureBox()
        Me.picSmile2 = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.cmdDummy = New System.Windows.Forms.Button()
        Me.timHighscoreBlink = New System.Windows.Forms.Timer(Me.components)
        Me.timBestErgebnisBlink = New System.Windows.Forms.Timer(Me.components)
        Me.timEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.grpResult.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSeperator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSmile1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSmile2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtResult
        '
        Me.txtResult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResult.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResult.Location = New System.Drawing.Point(28, 321)
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(535, 140)
        Me.txtResult.TabIndex = 0
        Me.txtResult.Text = ""
        '
        'cmdOk
        '
        Me.cmdOk.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(538, 60)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(204, 35)
        Me.cmdOk.TabIndex = 0
        Me.cmdOk.Text = "Noch einmal!"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'lblKontrolle
        '
        Me.lblKontrolle.AutoSize = True
        Me.lblKontrolle.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKontrolle.Location = New System.Drawing.Point(22, 283)
        Me.lblKontrolle.Name = "lblKontrolle"
        Me.lblKontrolle.Size = New System.Drawing.Size(124, 33)
        Me.lblKontrolle.TabIndex = 3
        Me.lblKontrolle.Text = "Kontrolle:"
        '
        'txtFehler
        '
        Me.txtFehler.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFehler.Location = New System.Drawing.Point(435, 58)
        Me.txtFehler.Name = "txtFehler"
        Me.txtFehler.ReadOnly = True
        Me.txtFehler.Size = New System.Drawing.Size(70, 26)
        Me.txtFehler.TabIndex = 4
        Me.txtFehler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFehlerAnzahl
        '
        Me.lblFehlerAnzahl.AutoSize = True
        Me.lblFehlerAnzahl.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFehlerAnzahl.Location = New System.Drawing.Point(281, 60)
        Me.lblFehlerAnzahl.Name = "lblFehlerAnzahl"
        Me.lblFehlerAnzahl.Size = New System.Drawing.Size(90, 18)
        Me.lblFehlerAnzahl.TabIndex = 5
        Me.lblFehlerAnzahl.Text = "Fehleranzahl:"
        '
        'cmdZurück
        '
        Me.cmdZurück.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZurück.Location = New System.Drawing.Point(538, 139)
        Me.cmdZurück.Name = "cmdZurück"
        Me.cmdZurück.Size = New System.Drawing.Size(204, 35)
        Me.cmdZurück.TabIndex = 1
        Me.cmdZurück.Text = "Menü"
        Me.cmdZurück.UseVisualStyleBackColor = True
        '
        'lblApM
        '
        Me.lblApM.AutoSize = True
        Me.lblApM.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApM.Location = New System.Drawing.Point(26, 99)
        Me.lblApM.Name = "lblApM"
        Me.lblApM.Size = New System.Drawing.Size(65, 29)
        Me.lblApM.TabIndex = 8
        Me.lblApM.Text = "ApM:"
        '
        'txtApM
        '
        Me.txtApM.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApM.Location = New System.Drawing.Point(143, 92)
        Me.txtApM.Name = "txtApM"
        Me.txtApM.ReadOnly = True
        Me.txtApM.Size = New System.Drawing.Size(99, 37)
        Me.txtApM.TabIndex = 7
        Me.txtApM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPunkte
        '
        Me.lblPunkte.AutoSize = True
        Me.lblPunkte.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPunkte.Location = New System.Drawing.Point(28, 56)
        Me.lblPunkte.Name = "lblPunkte"
        Me.lblPunkte.Size = New System.Drawing.Size(85, 29)
        Me.lblPunkte.TabIndex = 10
        Me.lblPunkte.Text = "Punkte:"
        '
        'txtPunkte
        '
        Me.txtPunkte.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPunkte.Location = New System.Drawing.Point(143, 49)
        Me.txtPunkte.Name = "txtPunkte"
        Me.txtPunkte.ReadOnly = True
        Me.txtPunkte.Size = New System.Drawing.Size(99, 37)
        Me.txtPunkte.TabIndex = 9
        Me.txtPunkte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grpResult
        '
        Me.grpResult.BackColor = System.Drawing.Color.Gold
        Me.grpResult.Controls.Add(Me.lblNeuerRekord)
        Me.grpResult.Controls.Add(Me.lblZeit)
        Me.grpResult.Controls.Add(Me.lblAbzueglich)
        Me.grpResult.Controls.Add(Me.txtVon)
        Me.grpResult.Controls.Add(Me.txtAbzüglAn)
        Me.grpResult.Controls.Add(Me.txtZeit)
        Me.grpResult.Controls.Add(Me.txtMeineHighscore)
        Me.grpResult.Controls.Add(Me.lblNetto)
        Me.grpResult.Controls.Add(Me.txtAnNet)
        Me.grpResult.Controls.Add(Me.txtHighscore)
        Me.grpResult.Controls.Add(Me.lblGesamtanschlaege)
        Me.grpResult.Controls.Add(Me.lblPersBest)
        Me.grpResult.Controls.Add(Me.PictureBox1)
        Me.grpResult.Controls.Add(Me.txtGesamtAnschläge)
        Me.grpResult.Controls.Add(Me.lblHighscore)
        Me.grpResult.Controls.Add(Me.txtFB)
        Me.grpResult.Controls.Add(Me.lblVon)
        Me.grpResult.Controls.Add(Me.picSeperator)
        Me.grpResult.Controls.Add(Me.txtResult)
        Me.grpResult.Controls.Add(Me.lblKontrolle)
        Me.grpResult.Controls.Add(Me.txtApM)
        Me.grpResult.Controls.Add(Me.lblApM)
        Me.grpResult.Controls.Add(Me.lblPunkte)
        Me.grpResult.Controls.Add(Me.txtPunkte)
        Me.grpResult.Controls.Add(Me.lblFehlerAnzahl)
        Me.grpResult.Controls.Add(Me.txtFehler)
        Me.grpResult.Controls.Add(Me.cmdOk)
        Me.grpResult.Controls.Add(Me.cmdZurück)
        Me.grpResult.Controls.Add(Me.picSmile1)
        Me.grpResult.Controls.Add(Me.picSmile2)
        Me.grpResult.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.grpResult.Location = New System.Drawing.Point(7, 44)
        Me.grpResult.Name = "grpResult"
        Me.grpResult.Size = New System.Drawing.Size(760, 494)
        Me.grpResult.TabIndex = 11
        Me.grpResult.TabStop = False
        Me.grpResult.Text = "Die Übung ist beendet!"
        '
        'lblNeuerRekord
        '
        Me.lblNeuerRekord.AutoSize = True
        Me.lblNeuerRekord.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNeuerRekord.Location = New System.Drawing.Point(443, 192)
        Me.lblNeuerRekord.Name = "lblNeuerRekord"
        Me.lblNeuerRekord.Size = New System.Drawing.Size(280, 29)
        Me.lblNeuerRekord.TabIndex = 29
        Me.lblNeuerRekord.Text = "Gratulation - neuer Rekord!"
        Me.lblNeuerRekord.Visible = False
        '
        'lblZeit
        '
        Me.lblZeit.AutoSize = True
        Me.lblZeit.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZeit.Location = New System.Drawing.Point(28, 142)
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.Size = New System.Drawing.Size(60, 29)
        Me.lblZeit.TabIndex = 22
        Me.lblZeit.Text = "Zeit:"
        '
        'lblAbzueglich
        '
        Me.lblAbzueglich.AutoSize = True
        Me.lblAbzueglich.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbzueglich.Location = New System.Drawing.Point(281, 122)
        Me.lblAbzueglich.Name = "lblAbzueglich"
        Me.lblAbzueglich.Size = New System.Drawing.Size(137, 18)
        Me.lblAbzueglich.TabIndex = 20
        Me.lblAbzueglich.Text = "Abzüglich Anschläge:"
        '
        'txtVon
        '
        Me.txtVon.BackColor = System.Drawing.Color.Gold
        Me.txtVon.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVon.Location = New System.Drawing.Point(492, 236)
        Me.txtVon.Name = "txtVon"
        Me.txtVon.ReadOnly = True
        Me.txtVon.Size = New System.Drawing.Size(250, 37)
        Me.txtVon.TabIndex = 28
        Me.txtVon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAbzüglAn
        '
        Me.txtAbzüglAn.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbzüglAn.Location = New System.Drawing.Point(435, 119)
        Me.txtAbzüglAn.Name = "txtAbzüglAn"
        Me.txtAbzüglAn.ReadOnly = True
        Me.txtAbzüglAn.Size = New System.Drawing.Size(70, 26)
        Me.txtAbzüglAn.TabIndex = 19
        Me.txtAbzüglAn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtZeit
        '
        Me.txtZeit.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZeit.Location = New System.Drawing.Point(143, 135)
        Me.txtZeit.Name = "txtZeit"
        Me.txtZeit.ReadOnly = True
        Me.txtZeit.Size = New System.Drawing.Size(99, 37)
        Me.txtZeit.TabIndex = 21
        Me.txtZeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMeineHighscore
        '
        Me.txtMeineHighscore.BackColor = System.Drawing.Color.Gold
        Me.txtMeineHighscore.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeineHighscore.Location = New System.Drawing.Point(335, 192)
        Me.txtMeineHighscore.Name = "txtMeineHighscore"
        Me.txtMeineHighscore.ReadOnly = True
        Me.txtMeineHighscore.Size = New System.Drawing.Size(90, 37)
        Me.txtMeineHighscore.TabIndex = 27
        Me.txtMeineHighscore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNetto
        '
        Me.lblNetto.AutoSize = True
        Me.lblNetto.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetto.Location = New System.Drawing.Point(281, 148)
        Me.lblNetto.Name = "lblNetto"
        Me.lblNetto.Size = New System.Drawing.Size(104, 18)
        Me.lblNetto.TabIndex = 18
        Me.lblNetto.Text = "Anschäge netto:"
        '
        'txtAnNet
        '
        Me.txtAnNet.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnNet.Location = New System.Drawing.Point(435, 148)
        Me.txtAnNet.Name = "txtAnNet"
        Me.txtAnNet.ReadOnly = True
        Me.txtAnNet.Size = New System.Drawing.Size(70, 26)
        Me.txtAnNet.TabIndex = 17
        Me.txtAnNet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHighscore
        '
        Me.txtHighscore.BackColor = System.Drawing.Color.Gold
        Me.txtHighscore.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHighscore.Location = New System.Drawing.Point(335, 235)
        Me.txtHighscore.Name = "txtHighscore"
        Me.txtHighscore.ReadOnly = True
        Me.txtHighscore.Size = New System.Drawing.Size(90, 37)
        Me.txtHighscore.TabIndex = 27
        Me.txtHighscore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblGesamtanschlaege
        '
        Me.lblGesamtanschlaege.AutoSize = True
        Me.lblGesamtanschlaege.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesamtanschlaege.Location = New System.Drawing.Point(281, 92)
        Me.lblGesamtanschlaege.Name = "lblGesamtanschlaege"
        Me.lblGesamtanschlaege.Size = New System.Drawing.Size(114, 18)
        Me.lblGesamtanschlaege.TabIndex = 16
        Me.lblGesamtanschlaege.Text = "Gesamtanschläge:"
        '
        'lblPersBest
        '
        Me.lblPersBest.AutoSize = True
        Me.lblPersBest.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersBest.Location = New System.Drawing.Point(26, 200)
        Me.lblPersBest.Name = "lblPersBest"
        Me.lblPersBest.Size = New System.Drawing.Size(288, 29)
        Me.lblPersBest.TabIndex = 23
        Me.lblPersBest.Text = "Dein bestes Ergebnis bisher:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(28, 279)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(714, 4)
        Me.PictureBox1.TabIndex = 26
        Me.PictureBox1.TabStop = False
        '
        'txtGesamtAnschläge
        '
        Me.txtGesamtAnschläge.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtAnschläge.Location = New System.Drawing.Point(435, 89)
        Me.txtGesamtAnschläge.Name = "txtGesamtAnschläge"
        Me.txtGesamtAnschläge.ReadOnly = True
        Me.txtGesamtAnschläge.Size = New System.Drawing.Size(70, 26)
        Me.txtGesamtAnschläge.TabIndex = 15
        Me.txtGesamtAnschläge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblHighscore
        '
        Me.lblHighscore.AutoSize = True
        Me.lblHighscore.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighscore.Location = New System.Drawing.Point(212, 236)
        Me.lblHighscore.Name = "lblHighscore"
        Me.lblHighscore.Size = New System.Drawing.Size(116, 29)
        Me.lblHighscore.TabIndex = 24
        Me.lblHighscore.Text = "Highscore:"
        '
        'txtFB
        '
        Me.txtFB.BackColor = System.Drawing.Color.Gold
        Me.txtFB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFB.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFB.Location = New System.Drawing.Point(28, 465)
        Me.txtFB.Name = "txtFB"
        Me.txtFB.Size = New System.Drawing.Size(699, 23)
        Me.txtFB.TabIndex = 14
        Me.txtFB.Text = "Das hast Du gut gemacht!"
        Me.txtFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVon
        '
        Me.lblVon.AutoSize = True
        Me.lblVon.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVon.Location = New System.Drawing.Point(441, 236)
        Me.lblVon.Name = "lblVon"
        Me.lblVon.Size = New System.Drawing.Size(45, 29)
        Me.lblVon.TabIndex = 25
        Me.lblVon.Text = "von"
        '
        'picSeperator
        '
        Me.picSeperator.BackColor = System.Drawing.Color.Silver
        Me.picSeperator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSeperator.Location = New System.Drawing.Point(28, 180)
        Me.picSeperator.Name = "picSeperator"
        Me.picSeperator.Size = New System.Drawing.Size(714, 4)
        Me.picSeperator.TabIndex = 11
        Me.picSeperator.TabStop = False
        '
        'picSmile1
        '
        Me.picSmile1.BackgroundImage = CType(resources.GetObject("picSmile1.BackgroundImage"), System.Drawing.Image)
        Me.picSmile1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picSmile1.Location = New System.Drawing.Point(577, 321)
        Me.picSmile1.Name = "picSmile1"
        Me.picSmile1.Size = New System.Drawing.Size(150, 140)
        Me.picSmile1.TabIndex = 12
        Me.picSmile1.TabStop = False
        Me.picSmile1.Visible = False
        '
        'picSmile2
        '
        Me.picSmile2.BackgroundImage = CType(resources.GetObject("picSmile2.BackgroundImage"), System.Drawing.Image)
        Me.picSmile2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picSmile2.Location = New System.Drawing.Point(577, 321)
        Me.picSmile2.Name = "picSmile2"
        Me.picSmile2.Size = New System.Drawing.Size(150, 140)
        Me.picSmile2.TabIndex = 13
        Me.picSmile2.TabStop = False
        Me.picSmile2.Visible = False
        '
        'picClose
        '
        Me.picClose.Image = My.Resources.Resources.close
        Me.picClose.Location = New System.Drawing.Point(733, 4)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(34, 22)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClose.TabIndex = 11
        Me.picClose.TabStop = False
        '
        'cmdDummy
        '
        Me.cmdDummy.Location = New System.Drawing.Point(226, 15)
        Me.cmdDummy.Name = "cmdDummy"
        Me.cmdDummy.Size = New System.Drawing.Size(23, 23)
        Me.cmdDummy.TabIndex = 12
        Me.cmdDummy.Text = "Button1"
        Me.cmdDummy.UseVisualStyleBackColor = True
        '
        'timHighscoreBlink
        '
        Me.timHighscoreBlink.Interval = 1000
        '
        'timBestErgebnisBlink
        '
        Me.timBestErgebnisBlink.Interval = 1000
        '
        'timEinblenden
        '
        Me.timEinblenden.Enabled = True
        '
        'Result
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(774, 550)
        Me.Controls.Add(Me.cmdDummy)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.grpResult)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Result"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.grpResult.ResumeLayout(False)
        Me.grpResult.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSeperator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSmile1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSmile2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtResult As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents lblKontrolle As System.Windows.Forms.Label
    Friend WithEvents txtFehler As System.Windows.Forms.TextBox
    Friend WithEvents lblFehlerAnzahl As System.Windows.Forms.Label
    Friend WithEvents cmdZurück As System.Windows.Forms.Button
    Friend WithEvents lblApM As System.Windows.Forms.Label
    Friend WithEvents txtApM As System.Windows.Forms.TextBox
    Friend WithEvents lblPunkte As System.Windows.Forms.Label
    Friend WithEvents txtPunkte As System.Windows.Forms.TextBox
    Friend WithEvents grpResult As System.Windows.Forms.GroupBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picSeperator As System.Windows.Forms.PictureBox
    Friend WithEvents picSmile1 As System.Windows.Forms.PictureBox
    Friend WithEvents picSmile2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtFB As System.Windows.Forms.TextBox
    Friend WithEvents lblAbzueglich As System.Windows.Forms.Label
    Friend WithEvents txtAbzüglAn As System.Windows.Forms.TextBox
    Friend WithEvents lblNetto As System.Windows.Forms.Label
    Friend WithEvents txtAnNet As System.Windows.Forms.TextBox
    Friend WithEvents lblGesamtanschlaege As System.Windows.Forms.Label
    Friend WithEvents txtGesamtAnschläge As System.Windows.Forms.TextBox
    Friend WithEvents cmdDummy As System.Windows.Forms.Button
    Friend WithEvents lblZeit As System.Windows.Forms.Label
    Friend WithEvents txtZeit As System.Windows.Forms.TextBox
    Friend WithEvents txtHighscore As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVon As System.Windows.Forms.Label
    Friend WithEvents lblHighscore As System.Windows.Forms.Label
    Friend WithEvents lblPersBest As System.Windows.Forms.Label
    Friend WithEvents txtVon As System.Windows.Forms.TextBox
    Friend WithEvents txtMeineHighscore As System.Windows.Forms.TextBox
    Friend WithEvents timHighscoreBlink As System.Windows.Forms.Timer
    Friend WithEvents timBestErgebnisBlink As System.Windows.Forms.Timer
    Friend WithEvents lblNeuerRekord As System.Windows.Forms.Label
    Friend WithEvents timEinblenden As System.Windows.Forms.Timer
End Class
