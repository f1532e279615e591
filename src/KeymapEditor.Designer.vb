<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeymapEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KeymapEditor))
        Me.cmdKeymapGenerieren = New System.Windows.Forms.Button()
        Me.cmdSpeichern = New System.Windows.Forms.Button()
        Me.cmdLaden = New System.Windows.Forms.Button()
        Me.chkInfoEin = New System.Windows.Forms.CheckBox()
        Me.txtSprung = New System.Windows.Forms.TextBox()
        Me.cmdRight = New System.Windows.Forms.Button()
        Me.cmdLeft = New System.Windows.Forms.Button()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me.cmdUp = New System.Windows.Forms.Button()
        Me.cmdEND = New System.Windows.Forms.Button()
        Me.txtFrameSpace = New System.Windows.Forms.TextBox()
        Me.lblFramespace = New System.Windows.Forms.Label()
        Me.objShape = New System.Windows.Forms.PictureBox()
        Me.txtScale = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdScale = New System.Windows.Forms.Button()
        CType(Me.objShape, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdKeymapGenerieren
        '
        Me.cmdKeymapGenerieren.Location = New System.Drawing.Point(8, 490)
        Me.cmdKeymapGenerieren.Name = "cmdKeymapGenerieren"
        Me.cmdKeymapGenerieren.Size = New System.Drawing.Size(114, 23)
        Me.cmdKeymapGenerieren.TabIndex = 0
        Me.cmdKeymapGenerieren.Text = "Generieren"
        Me.cmdKeymapGenerieren.UseVisualStyleBackColor = True
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.Location = New System.Drawing.Point(8, 461)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(114, 23)
        Me.cmdSpeichern.TabIndex = 1
        Me.cmdSpeichern.Text = "Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdLaden
        '
        Me.cmdLaden.Location = New System.Drawing.Point(8, 432)
        Me.cmdLaden.Name = "cmdLaden"
        Me.cmdLaden.Size = New System.Drawing.Size(114, 23)
        Me.cmdLaden.TabIndex = 2
        Me.cmdLaden.Text = "Laden"
        Me.cmdLaden.UseVisualStyleBackColor = True
        '
        'chkInfoEin
        '
        Me.chkInfoEin.AutoSize = True
        Me.chkInfoEin.Checked = True
        Me.chkInfoEin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInfoEin.Location = New System.Drawing.Point(251, 496)
        Me.chkInfoEin.Name = "chkInfoEin"
        Me.chkInfoEin.Size = New System.Drawing.Size(90, 17)
        Me.chkInfoEin.TabIndex = 3
        Me.chkInfoEin.Text = "Editier Modus"
        Me.chkInfoEin.UseVisualStyleBackColor = True
        '
        'txtSprung
        '
        Me.txtSprung.Location = New System.Drawing.Point(369, 467)
        Me.txtSprung.Name = "txtSprung"
        Me.txtSprung.Size = New System.Drawing.Size(19, 20)
        Me.txtSprung.TabIndex = 22
        Me.txtSprung.Text = "5"
        '
        'cmdRight
        '
        Me.cmdRight.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdRight.Location = New System.Drawing.Point(394, 463)
        Me.cmdRight.Name = "cmdRight"
        Me.cmdRight.Size = New System.Drawing.Size(22, 22)
        Me.cmdRight.TabIndex = 21
        Me.cmdRight.Text = "4"
        Me.cmdRight.UseVisualStyleBackColor = True
        '
        'cmdLeft
        '
        Me.cmdLeft.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdLeft.Location = New System.Drawing.Point(338, 463)
        Me.cmdLeft.Name = "cmdLeft"
        Me.cmdLeft.Size = New System.Drawing.Size(22, 22)
        Me.cmdLeft.TabIndex = 20
        Me.cmdLeft.Text = "3"
        Me.cmdLeft.UseVisualStyleBackColor = True
        '
        'cmdDown
        '
        Me.cmdDown.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdDown.Location = New System.Drawing.Point(367, 491)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.Size = New System.Drawing.Size(22, 22)
        Me.cmdDown.TabIndex = 19
        Me.cmdDown.Text = "6"
        Me.cmdDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDown.UseVisualStyleBackColor = True
        '
        'cmdUp
        '
        Me.cmdUp.Font = New System.Drawing.Font("Webdings", 8.25!)
        Me.cmdUp.Location = New System.Drawing.Point(367, 439)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.Size = New System.Drawing.Size(22, 22)
        Me.cmdUp.TabIndex = 18
        Me.cmdUp.Text = "5"
        Me.cmdUp.UseVisualStyleBackColor = True
        '
        'cmdEND
        '
        Me.cmdEND.Location = New System.Drawing.Point(142, 490)
        Me.cmdEND.Name = "cmdEND"
        Me.cmdEND.Size = New System.Drawing.Size(103, 23)
        Me.cmdEND.TabIndex = 23
        Me.cmdEND.Text = "BEENDEN"
        Me.cmdEND.UseVisualStyleBackColor = True
        '
        'txtFrameSpace
        '
        Me.txtFrameSpace.Location = New System.Drawing.Point(216, 464)
        Me.txtFrameSpace.Name = "txtFrameSpace"
        Me.txtFrameSpace.Size = New System.Drawing.Size(29, 20)
        Me.txtFrameSpace.TabIndex = 24
        '
        'lblFramespace
        '
        Me.lblFramespace.AutoSize = True
        Me.lblFramespace.Location = New System.Drawing.Point(139, 468)
        Me.lblFramespace.Name = "lblFramespace"
        Me.lblFramespace.Size = New System.Drawing.Size(67, 13)
        Me.lblFramespace.TabIndex = 25
        Me.lblFramespace.Text = "FrameSpace"
        '
        'objShape
        '
        Me.objShape.BackColor = System.Drawing.Color.Transparent
        Me.objShape.BackgroundImage = CType(resources.GetObject("objShape.BackgroundImage"), System.Drawing.Image)
        Me.objShape.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.objShape.Location = New System.Drawing.Point(8, 12)
        Me.objShape.Name = "objShape"
        Me.objShape.Size = New System.Drawing.Size(70, 52)
        Me.objShape.TabIndex = 26
        Me.objShape.TabStop = False
        '
        'txtScale
        '
        Me.txtScale.Location = New System.Drawing.Point(216, 439)
        Me.txtScale.Name = "txtScale"
        Me.txtScale.Size = New System.Drawing.Size(29, 20)
        Me.txtScale.TabIndex = 27
        Me.txtScale.Text = "100"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(140, 444)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Scale"
        '
        'cmdScale
        '
        Me.cmdScale.Font = New System.Drawing.Font("Webdings", 8.25!)
        Me.cmdScale.Location = New System.Drawing.Point(251, 439)
        Me.cmdScale.Name = "cmdScale"
        Me.cmdScale.Size = New System.Drawing.Size(22, 22)
        Me.cmdScale.TabIndex = 29
        Me.cmdScale.Text = "5"
        Me.cmdScale.UseVisualStyleBackColor = True
        '
        'KeymapEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1071, 542)
        Me.Controls.Add(Me.cmdScale)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtScale)
        Me.Controls.Add(Me.objShape)
        Me.Controls.Add(Me.lblFramespace)
        Me.Controls.Add(Me.txtFrameSpace)
        Me.Controls.Add(Me.cmdEND)
        Me.Controls.Add(Me.txtSprung)
        Me.Controls.Add(Me.cmdRight)
        Me.Controls.Add(Me.cmdLeft)
        Me.Controls.Add(Me.cmdDown)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.chkInfoEin)
        Me.Controls.Add(Me.cmdLaden)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.cmdKeymapGenerieren)
        Me.Name = "KeymapEditor"
        Me.Text = "KeymapEditor"
        CType(Me.objShape, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdKeymapGenerieren As System.Windows.Forms.Button
    Friend WithEvents cmdSpeichern As System.Windows.Forms.Button
    Friend WithEvents cmdLaden As System.Windows.Forms.Button
    Friend WithEvents chkInfoEin As System.Windows.Forms.CheckBox
    Friend WithEvents txtSprung As System.Windows.Forms.TextBox
    Friend WithEvents cmdRight As System.Windows.Forms.Button
    Friend WithEvents cmdLeft As System.Windows.Forms.Button
    Friend WithEvents cmdDown As System.Windows.Forms.Button
    Friend WithEvents cmdUp As System.Windows.Forms.Button
    Friend WithEvents cmdEND As System.Windows.Forms.Button
    Friend WithEvents txtFrameSpace As System.Windows.Forms.TextBox
    Friend WithEvents lblFramespace As System.Windows.Forms.Label
    Friend WithEvents objShape As System.Windows.Forms.PictureBox
    Friend WithEvents txtScale As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdScale As System.Windows.Forms.Button
End Class
