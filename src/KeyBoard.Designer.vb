<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class KeyBoard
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeyBoard))
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.picMini = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtEingabe = New System.Windows.Forms.RichTextBox
        Me.PicTastaturOverlay = New System.Windows.Forms.PictureBox
        Me.picGesOverlay = New System.Windows.Forms.PictureBox
        Me.lblTrainerLaden = New System.Windows.Forms.Label
        Me.timCountDown = New System.Windows.Forms.Timer(Me.components)
        Me.lblCountdown = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.cmdRestart = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.objShape = New System.Windows.Forms.PictureBox
        Me.txtTitel = New System.Windows.Forms.TextBox
        Me.txtMeinName = New System.Windows.Forms.Label
        Me.timSLModus = New System.Windows.Forms.Timer(Me.components)
        Me.timEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.timAusblenden = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicTastaturOverlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGesOverlay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objShape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Image = My.Resources.Resources.close
        Me.picClose.Location = New System.Drawing.Point(975, 3)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(25, 18)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClose.TabIndex = 1
        Me.picClose.TabStop = False
        '
        'picMini
        '
        Me.picMini.BackColor = System.Drawing.Color.Transparent
        Me.picMini.Image = CType(resources.GetObject("picMini.Image"), System.Drawing.Image)
        Me.picMini.Location = New System.Drawing.Point(946, 3)
        Me.picMini.Name = "picMini"
        Me.picMini.Size = New System.Drawing.Size(25, 18)
        Me.picMini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMini.TabIndex = 2
        Me.picMini.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(298, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 24)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'txtEingabe
        '
        Me.txtEingabe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEingabe.Location = New System.Drawing.Point(12, 41)
        Me.txtEingabe.Name = "txtEingabe"
        Me.txtEingabe.Size = New System.Drawing.Size(280, 170)
        Me.txtEingabe.TabIndex = 0
        Me.txtEingabe.Text = ""
        Me.txtEingabe.Visible = False
        '
        'PicTastaturOverlay
        '
        Me.PicTastaturOverlay.BackColor = System.Drawing.Color.Transparent
        Me.PicTastaturOverlay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PicTastaturOverlay.Location = New System.Drawing.Point(298, 99)
        Me.PicTastaturOverlay.Name = "PicTastaturOverlay"
        Me.PicTastaturOverlay.Size = New System.Drawing.Size(57, 55)
        Me.PicTastaturOverlay.TabIndex = 4
        Me.PicTastaturOverlay.TabStop = False
        Me.PicTastaturOverlay.Visible = False
        '
        'picGesOverlay
        '
        Me.picGesOverlay.BackColor = System.Drawing.Color.Gold
        Me.picGesOverlay.Location = New System.Drawing.Point(25, 356)
        Me.picGesOverlay.Name = "picGesOverlay"
        Me.picGesOverlay.Size = New System.Drawing.Size(148, 122)
        Me.picGesOverlay.TabIndex = 5
        Me.picGesOverlay.TabStop = False
        '
        'lblTrainerLaden
        '
        Me.lblTrainerLaden.AutoSize = True
        Me.lblTrainerLaden.BackColor = System.Drawing.Color.Gold
        Me.lblTrainerLaden.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrainerLaden.Location = New System.Drawing.Point(35, 391)
        Me.lblTrainerLaden.Name = "lblTrainerLaden"
        Me.lblTrainerLaden.Size = New System.Drawing.Size(138, 73)
        Me.lblTrainerLaden.TabIndex = 6
        Me.lblTrainerLaden.Text = "Der"
        Me.lblTrainerLaden.Visible = False
        '
        'timCountDown
        '
        Me.timCountDown.Interval = 1000
        '
        'lblCountdown
        '
        Me.lblCountdown.AutoSize = True
        Me.lblCountdown.BackColor = System.Drawing.Color.Transparent
        Me.lblCountdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 45.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountdown.ForeColor = System.Drawing.Color.Red
        Me.lblCountdown.Location = New System.Drawing.Point(440, 41)
        Me.lblCountdown.Name = "lblCountdown"
        Me.lblCountdown.Size = New System.Drawing.Size(64, 69)
        Me.lblCountdown.TabIndex = 7
        Me.lblCountdown.Text = "5"
        Me.lblCountdown.Visible = False
        '
        'picLogo
        '
        Me.picLogo.BackgroundImage = CType(resources.GetObject("picLogo.BackgroundImage"), System.Drawing.Image)
        Me.picLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picLogo.Location = New System.Drawing.Point(581, 143)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(109, 47)
        Me.picLogo.TabIndex = 8
        Me.picLogo.TabStop = False
        Me.picLogo.Visible = False
        '
        'cmdRestart
        '
        Me.cmdRestart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdRestart.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRestart.Location = New System.Drawing.Point(298, 160)
        Me.cmdRestart.Name = "cmdRestart"
        Me.cmdRestart.Size = New System.Drawing.Size(112, 30)
        Me.cmdRestart.TabIndex = 0
        Me.cmdRestart.Text = "NEUSTART"
        Me.cmdRestart.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        Me.cmdBack.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdBack.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(438, 160)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(112, 30)
        Me.cmdBack.TabIndex = 1
        Me.cmdBack.Text = "MENÜ"
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'objShape
        '
        Me.objShape.BackColor = System.Drawing.Color.Transparent
        Me.objShape.BackgroundImage = CType(resources.GetObject("objShape.BackgroundImage"), System.Drawing.Image)
        Me.objShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.objShape.Location = New System.Drawing.Point(298, 41)
        Me.objShape.Name = "objShape"
        Me.objShape.Size = New System.Drawing.Size(85, 35)
        Me.objShape.TabIndex = 27
        Me.objShape.TabStop = False
        '
        'txtTitel
        '
        Me.txtTitel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTitel.Location = New System.Drawing.Point(12, 217)
        Me.txtTitel.Name = "txtTitel"
        Me.txtTitel.Size = New System.Drawing.Size(750, 20)
        Me.txtTitel.TabIndex = 28
        Me.txtTitel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMeinName
        '
        Me.txtMeinName.AutoSize = True
        Me.txtMeinName.BackColor = System.Drawing.Color.Transparent
        Me.txtMeinName.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeinName.Location = New System.Drawing.Point(5, 5)
        Me.txtMeinName.Name = "txtMeinName"
        Me.txtMeinName.Size = New System.Drawing.Size(43, 23)
        Me.txtMeinName.TabIndex = 29
        Me.txtMeinName.Text = "Tom"
        '
        'timSLModus
        '
        Me.timSLModus.Enabled = True
        Me.timSLModus.Interval = 1000
        '
        'KeyBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(535, 520)
        Me.Controls.Add(Me.txtMeinName)
        Me.Controls.Add(Me.txtTitel)
        Me.Controls.Add(Me.objShape)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdRestart)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.lblCountdown)
        Me.Controls.Add(Me.lblTrainerLaden)
        Me.Controls.Add(Me.picGesOverlay)
        Me.Controls.Add(Me.PicTastaturOverlay)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.picMini)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.txtEingabe)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "KeyBoard"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trainer"
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicTastaturOverlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGesOverlay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picMini As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtEingabe As System.Windows.Forms.RichTextBox
    Friend WithEvents PicTastaturOverlay As System.Windows.Forms.PictureBox
    Friend WithEvents picGesOverlay As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrainerLaden As System.Windows.Forms.Label
    Friend WithEvents timCountDown As System.Windows.Forms.Timer
    Friend WithEvents lblCountdown As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdRestart As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents objShape As System.Windows.Forms.PictureBox
    Friend WithEvents txtTitel As System.Windows.Forms.TextBox
    Friend WithEvents txtMeinName As System.Windows.Forms.Label
    Friend WithEvents timSLModus As System.Windows.Forms.Timer
    Friend WithEvents timEinblenden As System.Windows.Forms.Timer
    Public WithEvents timAusblenden As System.Windows.Forms.Timer
End Class
