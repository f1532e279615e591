<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpeicherOrte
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SpeicherOrte))
        Me.lblProgZiel = New System.Windows.Forms.Label()
        Me.txtProgrammZielpfad = New System.Windows.Forms.TextBox()
        Me.txtTextepfad = New System.Windows.Forms.TextBox()
        Me.lblTextepfad = New System.Windows.Forms.Label()
        Me.txtUserFile = New System.Windows.Forms.TextBox()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.txtSessionIni = New System.Windows.Forms.TextBox()
        Me.lblSessionIni = New System.Windows.Forms.Label()
        Me.txtLocalIni = New System.Windows.Forms.TextBox()
        Me.lblLocalIni = New System.Windows.Forms.Label()
        Me.txtHighscorePfad = New System.Windows.Forms.TextBox()
        Me.lblHighscorepath = New System.Windows.Forms.Label()
        Me.txtLizenzdat = New System.Windows.Forms.TextBox()
        Me.lblLizenzpfad = New System.Windows.Forms.Label()
        Me.txtSLM = New System.Windows.Forms.TextBox()
        Me.lblSLMode = New System.Windows.Forms.Label()
        Me.txtTrainerIni = New System.Windows.Forms.TextBox()
        Me.lblTrainerINI = New System.Windows.Forms.Label()
        Me.txtTrainerIN = New System.Windows.Forms.TextBox()
        Me.lblTrainerINIin = New System.Windows.Forms.Label()
        Me.txtÜbungstexteIN = New System.Windows.Forms.TextBox()
        Me.lblTexteIn = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblProgZiel
        '
        Me.lblProgZiel.AutoSize = True
        Me.lblProgZiel.Location = New System.Drawing.Point(12, 24)
        Me.lblProgZiel.Name = "lblProgZiel"
        Me.lblProgZiel.Size = New System.Drawing.Size(93, 13)
        Me.lblProgZiel.TabIndex = 0
        Me.lblProgZiel.Text = "Programmzielpfad:"
        '
        'txtProgrammZielpfad
        '
        Me.txtProgrammZielpfad.Location = New System.Drawing.Point(116, 21)
        Me.txtProgrammZielpfad.Name = "txtProgrammZielpfad"
        Me.txtProgrammZielpfad.ReadOnly = True
        Me.txtProgrammZielpfad.Size = New System.Drawing.Size(423, 20)
        Me.txtProgrammZielpfad.TabIndex = 1
        '
        'txtTextepfad
        '
        Me.txtTextepfad.Location = New System.Drawing.Point(116, 47)
        Me.txtTextepfad.Name = "txtTextepfad"
        Me.txtTextepfad.ReadOnly = True
        Me.txtTextepfad.Size = New System.Drawing.Size(423, 20)
        Me.txtTextepfad.TabIndex = 3
        '
        'lblTextepfad
        '
        Me.lblTextepfad.AutoSize = True
        Me.lblTextepfad.Location = New System.Drawing.Point(12, 50)
        Me.lblTextepfad.Name = "lblTextepfad"
        Me.lblTextepfad.Size = New System.Drawing.Size(58, 13)
        Me.lblTextepfad.TabIndex = 2
        Me.lblTextepfad.Text = "Textepfad:"
        '
        'txtUserFile
        '
        Me.txtUserFile.Location = New System.Drawing.Point(115, 229)
        Me.txtUserFile.Name = "txtUserFile"
        Me.txtUserFile.ReadOnly = True
        Me.txtUserFile.Size = New System.Drawing.Size(423, 20)
        Me.txtUserFile.TabIndex = 5
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(11, 232)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(95, 13)
        Me.lblUser.TabIndex = 4
        Me.lblUser.Text = "Pfad für Userdatei:"
        '
        'txtSessionIni
        '
        Me.txtSessionIni.Location = New System.Drawing.Point(116, 99)
        Me.txtSessionIni.Name = "txtSessionIni"
        Me.txtSessionIni.ReadOnly = True
        Me.txtSessionIni.Size = New System.Drawing.Size(423, 20)
        Me.txtSessionIni.TabIndex = 7
        '
        'lblSessionIni
        '
        Me.lblSessionIni.AutoSize = True
        Me.lblSessionIni.Location = New System.Drawing.Point(12, 102)
        Me.lblSessionIni.Name = "lblSessionIni"
        Me.lblSessionIni.Size = New System.Drawing.Size(100, 13)
        Me.lblSessionIni.TabIndex = 6
        Me.lblSessionIni.Text = "Pfad für Session.ini:"
        '
        'txtLocalIni
        '
        Me.txtLocalIni.Location = New System.Drawing.Point(116, 125)
        Me.txtLocalIni.Name = "txtLocalIni"
        Me.txtLocalIni.ReadOnly = True
        Me.txtLocalIni.Size = New System.Drawing.Size(423, 20)
        Me.txtLocalIni.TabIndex = 9
        '
        'lblLocalIni
        '
        Me.lblLocalIni.AutoSize = True
        Me.lblLocalIni.Location = New System.Drawing.Point(12, 128)
        Me.lblLocalIni.Name = "lblLocalIni"
        Me.lblLocalIni.Size = New System.Drawing.Size(89, 13)
        Me.lblLocalIni.TabIndex = 8
        Me.lblLocalIni.Text = "Pfad für Local.ini:"
        '
        'txtHighscorePfad
        '
        Me.txtHighscorePfad.Location = New System.Drawing.Point(116, 151)
        Me.txtHighscorePfad.Name = "txtHighscorePfad"
        Me.txtHighscorePfad.ReadOnly = True
        Me.txtHighscorePfad.Size = New System.Drawing.Size(423, 20)
        Me.txtHighscorePfad.TabIndex = 11
        '
        'lblHighscorepath
        '
        Me.lblHighscorepath.AutoSize = True
        Me.lblHighscorepath.Location = New System.Drawing.Point(12, 154)
        Me.lblHighscorepath.Name = "lblHighscorepath"
        Me.lblHighscorepath.Size = New System.Drawing.Size(82, 13)
        Me.lblHighscorepath.TabIndex = 10
        Me.lblHighscorepath.Text = "Highscorepfad :"
        '
        'txtLizenzdat
        '
        Me.txtLizenzdat.Location = New System.Drawing.Point(116, 177)
        Me.txtLizenzdat.Name = "txtLizenzdat"
        Me.txtLizenzdat.ReadOnly = True
        Me.txtLizenzdat.Size = New System.Drawing.Size(423, 20)
        Me.txtLizenzdat.TabIndex = 13
        '
        'lblLizenzpfad
        '
        Me.lblLizenzpfad.AutoSize = True
        Me.lblLizenzpfad.Location = New System.Drawing.Point(12, 180)
        Me.lblLizenzpfad.Name = "lblLizenzpfad"
        Me.lblLizenzpfad.Size = New System.Drawing.Size(64, 13)
        Me.lblLizenzpfad.TabIndex = 12
        Me.lblLizenzpfad.Text = "Lizenzpfad :"
        '
        'txtSLM
        '
        Me.txtSLM.Location = New System.Drawing.Point(116, 203)
        Me.txtSLM.Name = "txtSLM"
        Me.txtSLM.ReadOnly = True
        Me.txtSLM.Size = New System.Drawing.Size(423, 20)
        Me.txtSLM.TabIndex = 15
        '
        'lblSLMode
        '
        Me.lblSLMode.AutoSize = True
        Me.lblSLMode.Location = New System.Drawing.Point(12, 206)
        Me.lblSLMode.Name = "lblSLMode"
        Me.lblSLMode.Size = New System.Drawing.Size(86, 13)
        Me.lblSLMode.TabIndex = 14
        Me.lblSLMode.Text = "SL-Mode Konfig:"
        '
        'txtTrainerIni
        '
        Me.txtTrainerIni.Location = New System.Drawing.Point(116, 255)
        Me.txtTrainerIni.Name = "txtTrainerIni"
        Me.txtTrainerIni.ReadOnly = True
        Me.txtTrainerIni.Size = New System.Drawing.Size(423, 20)
        Me.txtTrainerIni.TabIndex = 19
        '
        'lblTrainerINI
        '
        Me.lblTrainerINI.AutoSize = True
        Me.lblTrainerINI.Location = New System.Drawing.Point(12, 258)
        Me.lblTrainerINI.Name = "lblTrainerINI"
        Me.lblTrainerINI.Size = New System.Drawing.Size(99, 13)
        Me.lblTrainerINI.TabIndex = 18
        Me.lblTrainerINI.Text = "Pfad für Trainer.ini :"
        '
        'txtTrainerIN
        '
        Me.txtTrainerIN.Location = New System.Drawing.Point(116, 281)
        Me.txtTrainerIN.Name = "txtTrainerIN"
        Me.txtTrainerIN.ReadOnly = True
        Me.txtTrainerIN.Size = New System.Drawing.Size(423, 20)
        Me.txtTrainerIN.TabIndex = 21
        '
        'lblTrainerINIin
        '
        Me.lblTrainerINIin.AutoSize = True
        Me.lblTrainerINIin.Location = New System.Drawing.Point(12, 284)
        Me.lblTrainerINIin.Name = "lblTrainerINIin"
        Me.lblTrainerINIin.Size = New System.Drawing.Size(67, 13)
        Me.lblTrainerINIin.TabIndex = 20
        Me.lblTrainerINIin.Text = "Trainer.ini in:"
        '
        'txtÜbungstexteIN
        '
        Me.txtÜbungstexteIN.Location = New System.Drawing.Point(115, 73)
        Me.txtÜbungstexteIN.Name = "txtÜbungstexteIN"
        Me.txtÜbungstexteIN.ReadOnly = True
        Me.txtÜbungstexteIN.Size = New System.Drawing.Size(423, 20)
        Me.txtÜbungstexteIN.TabIndex = 23
        '
        'lblTexteIn
        '
        Me.lblTexteIn.AutoSize = True
        Me.lblTexteIn.Location = New System.Drawing.Point(11, 76)
        Me.lblTexteIn.Name = "lblTexteIn"
        Me.lblTexteIn.Size = New System.Drawing.Size(84, 13)
        Me.lblTexteIn.TabIndex = 22
        Me.lblTexteIn.Text = "Übungstexte in: "
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(423, 325)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(115, 29)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "OK"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'SpeicherOrte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(549, 361)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtÜbungstexteIN)
        Me.Controls.Add(Me.lblTexteIn)
        Me.Controls.Add(Me.txtTrainerIN)
        Me.Controls.Add(Me.lblTrainerINIin)
        Me.Controls.Add(Me.txtTrainerIni)
        Me.Controls.Add(Me.lblTrainerINI)
        Me.Controls.Add(Me.txtSLM)
        Me.Controls.Add(Me.lblSLMode)
        Me.Controls.Add(Me.txtLizenzdat)
        Me.Controls.Add(Me.lblLizenzpfad)
        Me.Controls.Add(Me.txtHighscorePfad)
        Me.Controls.Add(Me.lblHighscorepath)
        Me.Controls.Add(Me.txtLocalIni)
        Me.Controls.Add(Me.lblLocalIni)
        Me.Controls.Add(Me.txtSessionIni)
        Me.Controls.Add(Me.lblSessionIni)
        Me.Controls.Add(Me.txtUserFile)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtTextepfad)
        Me.Controls.Add(Me.lblTextepfad)
        Me.Controls.Add(Me.txtProgrammZielpfad)
        Me.Controls.Add(Me.lblProgZiel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SpeicherOrte"
        Me.Text = "Speicherorte"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProgZiel As System.Windows.Forms.Label
    Friend WithEvents txtProgrammZielpfad As System.Windows.Forms.TextBox
    Friend WithEvents txtTextepfad As System.Windows.Forms.TextBox
    Friend WithEvents lblTextepfad As System.Windows.Forms.Label
    Friend WithEvents txtUserFile As System.Windows.Forms.TextBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtSessionIni As System.Windows.Forms.TextBox
    Friend WithEvents lblSessionIni As System.Windows.Forms.Label
    Friend WithEvents txtLocalIni As System.Windows.Forms.TextBox
    Friend WithEvents lblLocalIni As System.Windows.Forms.Label
    Friend WithEvents txtHighscorePfad As System.Windows.Forms.TextBox
    Friend WithEvents lblHighscorepath As System.Windows.Forms.Label
    Friend WithEvents txtLizenzdat As System.Windows.Forms.TextBox
    Friend WithEvents lblLizenzpfad As System.Windows.Forms.Label
    Friend WithEvents txtSLM As System.Windows.Forms.TextBox
    Friend WithEvents lblSLMode As System.Windows.Forms.Label
    Friend WithEvents txtTrainerIni As System.Windows.Forms.TextBox
    Friend WithEvents lblTrainerINI As System.Windows.Forms.Label
    Friend WithEvents txtTrainerIN As System.Windows.Forms.TextBox
    Friend WithEvents lblTrainerINIin As System.Windows.Forms.Label
    Friend WithEvents txtÜbungstexteIN As System.Windows.Forms.TextBox
    Friend WithEvents lblTexteIn As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
