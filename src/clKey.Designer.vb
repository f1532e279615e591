<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clKey
   Inherits System.Windows.Forms.UserControl

   'UserControl overrides dispose to clean up the component list.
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
      Me.PicKey = New System.Windows.Forms.PictureBox
      Me.grpEdit = New System.Windows.Forms.GroupBox
      Me.radPink = New System.Windows.Forms.RadioButton
      Me.radGreen = New System.Windows.Forms.RadioButton
      Me.radYel = New System.Windows.Forms.RadioButton
      Me.radGray = New System.Windows.Forms.RadioButton
      Me.radBlue = New System.Windows.Forms.RadioButton
      Me.txtSprung = New System.Windows.Forms.TextBox
      Me.cmdEntfernen = New System.Windows.Forms.Button
      Me.cmdLaden = New System.Windows.Forms.Button
      Me.cmdOK = New System.Windows.Forms.Button
      Me.cmdRight = New System.Windows.Forms.Button
      Me.cmdLeft = New System.Windows.Forms.Button
      Me.cmdDown = New System.Windows.Forms.Button
      Me.cmdUp = New System.Windows.Forms.Button
      Me.Label4 = New System.Windows.Forms.Label
      Me.txtBild = New System.Windows.Forms.TextBox
      Me.Label3 = New System.Windows.Forms.Label
      Me.txtBreite = New System.Windows.Forms.TextBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.txtHöhe = New System.Windows.Forms.TextBox
      Me.Label1 = New System.Windows.Forms.Label
      Me.txtTextEdit = New System.Windows.Forms.TextBox
      Me.GroupBox1 = New System.Windows.Forms.GroupBox
      Me.radRight = New System.Windows.Forms.RadioButton
      Me.radLeft = New System.Windows.Forms.RadioButton
      Me.txtText = New System.Windows.Forms.Label
      Me.txtNummer = New System.Windows.Forms.Label
      Me.shaKey = New System.Windows.Forms.PictureBox
      CType(Me.PicKey, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.grpEdit.SuspendLayout()
      Me.GroupBox1.SuspendLayout()
      CType(Me.shaKey, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'PicKey
      '
      Me.PicKey.Location = New System.Drawing.Point(3, 3)
      Me.PicKey.Name = "PicKey"
      Me.PicKey.Size = New System.Drawing.Size(79, 70)
      Me.PicKey.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
      Me.PicKey.TabIndex = 0
      Me.PicKey.TabStop = False
      '
      'grpEdit
      '
      Me.grpEdit.Controls.Add(Me.radPink)
      Me.grpEdit.Controls.Add(Me.radGreen)
      Me.grpEdit.Controls.Add(Me.radYel)
      Me.grpEdit.Controls.Add(Me.radGray)
      Me.grpEdit.Controls.Add(Me.radBlue)
      Me.grpEdit.Controls.Add(Me.txtSprung)
      Me.grpEdit.Controls.Add(Me.cmdEntfernen)
      Me.grpEdit.Controls.Add(Me.cmdLaden)
      Me.grpEdit.Controls.Add(Me.cmdOK)
      Me.grpEdit.Controls.Add(Me.cmdRight)
      Me.grpEdit.Controls.Add(Me.cmdLeft)
      Me.grpEdit.Controls.Add(Me.cmdDown)
      Me.grpEdit.Controls.Add(Me.cmdUp)
      Me.grpEdit.Controls.Add(Me.Label4)
      Me.grpEdit.Controls.Add(Me.txtBild)
      Me.grpEdit.Controls.Add(Me.Label3)
      Me.grpEdit.Controls.Add(Me.txtBreite)
      Me.grpEdit.Controls.Add(Me.Label2)
      Me.grpEdit.Controls.Add(Me.txtHöhe)
      Me.grpEdit.Controls.Add(Me.Label1)
      Me.grpEdit.Controls.Add(Me.txtTextEdit)
      Me.grpEdit.Controls.Add(Me.GroupBox1)
      Me.grpEdit.Location = New System.Drawing.Point(128, 3)
      Me.grpEdit.Name = "grpEdit"
      Me.grpEdit.Size = New System.Drawing.Size(253, 185)
      Me.grpEdit.TabIndex = 4
      Me.grpEdit.TabStop = False
      Me.grpEdit.Text = "EDITKEY"
      Me.grpEdit.Visible = False
      '
      'radPink
      '
      Me.radPink.AutoSize = True
      Me.radPink.BackColor = System.Drawing.Color.LightCoral
      Me.radPink.Location = New System.Drawing.Point(203, 162)
      Me.radPink.Name = "radPink"
      Me.radPink.Size = New System.Drawing.Size(44, 17)
      Me.radPink.TabIndex = 22
      Me.radPink.TabStop = True
      Me.radPink.Text = "Ros"
      Me.radPink.UseVisualStyleBackColor = False
      '
      'radGreen
      '
      Me.radGreen.AutoSize = True
      Me.radGreen.BackColor = System.Drawing.Color.Lime
      Me.radGreen.Location = New System.Drawing.Point(107, 162)
      Me.radGreen.Name = "radGreen"
      Me.radGreen.Size = New System.Drawing.Size(42, 17)
      Me.radGreen.TabIndex = 21
      Me.radGreen.TabStop = True
      Me.radGreen.Text = "Grü"
      Me.radGreen.UseVisualStyleBackColor = False
      '
      'radYel
      '
      Me.radYel.AutoSize = True
      Me.radYel.BackColor = System.Drawing.Color.Yellow
      Me.radYel.Location = New System.Drawing.Point(156, 162)
      Me.radYel.Name = "radYel"
      Me.radYel.Size = New System.Drawing.Size(41, 17)
      Me.radYel.TabIndex = 20
      Me.radYel.TabStop = True
      Me.radYel.Text = "Gel"
      Me.radYel.UseVisualStyleBackColor = False
      '
      'radGray
      '
      Me.radGray.AutoSize = True
      Me.radGray.BackColor = System.Drawing.Color.Silver
      Me.radGray.Location = New System.Drawing.Point(59, 162)
      Me.radGray.Name = "radGray"
      Me.radGray.Size = New System.Drawing.Size(42, 17)
      Me.radGray.TabIndex = 19
      Me.radGray.TabStop = True
      Me.radGray.Text = "Gra"
      Me.radGray.UseVisualStyleBackColor = False
      '
      'radBlue
      '
      Me.radBlue.AutoSize = True
      Me.radBlue.BackColor = System.Drawing.Color.CornflowerBlue
      Me.radBlue.Location = New System.Drawing.Point(14, 162)
      Me.radBlue.Name = "radBlue"
      Me.radBlue.Size = New System.Drawing.Size(40, 17)
      Me.radBlue.TabIndex = 18
      Me.radBlue.TabStop = True
      Me.radBlue.Text = "Bla"
      Me.radBlue.UseVisualStyleBackColor = False
      '
      'txtSprung
      '
      Me.txtSprung.Location = New System.Drawing.Point(193, 33)
      Me.txtSprung.Name = "txtSprung"
      Me.txtSprung.Size = New System.Drawing.Size(19, 20)
      Me.txtSprung.TabIndex = 17
      Me.txtSprung.Text = "5"
      '
      'cmdEntfernen
      '
      Me.cmdEntfernen.Location = New System.Drawing.Point(192, 104)
      Me.cmdEntfernen.Name = "cmdEntfernen"
      Me.cmdEntfernen.Size = New System.Drawing.Size(49, 20)
      Me.cmdEntfernen.TabIndex = 16
      Me.cmdEntfernen.Text = "Entf."
      Me.cmdEntfernen.UseVisualStyleBackColor = True
      '
      'cmdLaden
      '
      Me.cmdLaden.Location = New System.Drawing.Point(163, 104)
      Me.cmdLaden.Name = "cmdLaden"
      Me.cmdLaden.Size = New System.Drawing.Size(22, 20)
      Me.cmdLaden.TabIndex = 15
      Me.cmdLaden.Text = "L"
      Me.cmdLaden.UseVisualStyleBackColor = True
      '
      'cmdOK
      '
      Me.cmdOK.Location = New System.Drawing.Point(163, 130)
      Me.cmdOK.Name = "cmdOK"
      Me.cmdOK.Size = New System.Drawing.Size(78, 20)
      Me.cmdOK.TabIndex = 14
      Me.cmdOK.Text = "OK"
      Me.cmdOK.UseVisualStyleBackColor = True
      '
      'cmdRight
      '
      Me.cmdRight.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
      Me.cmdRight.Location = New System.Drawing.Point(217, 30)
      Me.cmdRight.Name = "cmdRight"
      Me.cmdRight.Size = New System.Drawing.Size(22, 22)
      Me.cmdRight.TabIndex = 11
      Me.cmdRight.Text = "4"
      Me.cmdRight.UseVisualStyleBackColor = True
      '
      'cmdLeft
      '
      Me.cmdLeft.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
      Me.cmdLeft.Location = New System.Drawing.Point(164, 30)
      Me.cmdLeft.Name = "cmdLeft"
      Me.cmdLeft.Size = New System.Drawing.Size(22, 22)
      Me.cmdLeft.TabIndex = 10
      Me.cmdLeft.Text = "3"
      Me.cmdLeft.UseVisualStyleBackColor = True
      '
      'cmdDown
      '
      Me.cmdDown.Font = New System.Drawing.Font("Webdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
      Me.cmdDown.Location = New System.Drawing.Point(192, 53)
      Me.cmdDown.Name = "cmdDown"
      Me.cmdDown.Size = New System.Drawing.Size(22, 22)
      Me.cmdDown.TabIndex = 9
      Me.cmdDown.Text = "6"
      Me.cmdDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
      Me.cmdDown.UseVisualStyleBackColor = True
      '
      'cmdUp
      '
      Me.cmdUp.Font = New System.Drawing.Font("Webdings", 8.25!)
      Me.cmdUp.Location = New System.Drawing.Point(192, 10)
      Me.cmdUp.Name = "cmdUp"
      Me.cmdUp.Size = New System.Drawing.Size(22, 22)
      Me.cmdUp.TabIndex = 8
      Me.cmdUp.Text = "5"
      Me.cmdUp.UseVisualStyleBackColor = True
      '
      'Label4
      '
      Me.Label4.AutoSize = True
      Me.Label4.Location = New System.Drawing.Point(13, 108)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(24, 13)
      Me.Label4.TabIndex = 7
      Me.Label4.Text = "Bild"
      '
      'txtBild
      '
      Me.txtBild.Location = New System.Drawing.Point(66, 105)
      Me.txtBild.Name = "txtBild"
      Me.txtBild.Size = New System.Drawing.Size(83, 20)
      Me.txtBild.TabIndex = 6
      '
      'Label3
      '
      Me.Label3.AutoSize = True
      Me.Label3.Location = New System.Drawing.Point(13, 82)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(34, 13)
      Me.Label3.TabIndex = 5
      Me.Label3.Text = "Breite"
      '
      'txtBreite
      '
      Me.txtBreite.Location = New System.Drawing.Point(66, 78)
      Me.txtBreite.Name = "txtBreite"
      Me.txtBreite.Size = New System.Drawing.Size(83, 20)
      Me.txtBreite.TabIndex = 4
      '
      'Label2
      '
      Me.Label2.AutoSize = True
      Me.Label2.Location = New System.Drawing.Point(13, 56)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(33, 13)
      Me.Label2.TabIndex = 3
      Me.Label2.Text = "Höhe"
      '
      'txtHöhe
      '
      Me.txtHöhe.Location = New System.Drawing.Point(66, 53)
      Me.txtHöhe.Name = "txtHöhe"
      Me.txtHöhe.Size = New System.Drawing.Size(83, 20)
      Me.txtHöhe.TabIndex = 2
      '
      'Label1
      '
      Me.Label1.AutoSize = True
      Me.Label1.Location = New System.Drawing.Point(13, 30)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(28, 13)
      Me.Label1.TabIndex = 1
      Me.Label1.Text = "Text"
      '
      'txtTextEdit
      '
      Me.txtTextEdit.Location = New System.Drawing.Point(66, 27)
      Me.txtTextEdit.Name = "txtTextEdit"
      Me.txtTextEdit.Size = New System.Drawing.Size(83, 20)
      Me.txtTextEdit.TabIndex = 0
      '
      'GroupBox1
      '
      Me.GroupBox1.Controls.Add(Me.radRight)
      Me.GroupBox1.Controls.Add(Me.radLeft)
      Me.GroupBox1.Location = New System.Drawing.Point(161, 71)
      Me.GroupBox1.Name = "GroupBox1"
      Me.GroupBox1.Size = New System.Drawing.Size(79, 28)
      Me.GroupBox1.TabIndex = 23
      Me.GroupBox1.TabStop = False
      '
      'radRight
      '
      Me.radRight.AutoSize = True
      Me.radRight.Location = New System.Drawing.Point(43, 9)
      Me.radRight.Name = "radRight"
      Me.radRight.Size = New System.Drawing.Size(33, 17)
      Me.radRight.TabIndex = 1
      Me.radRight.TabStop = True
      Me.radRight.Text = "R"
      Me.radRight.UseVisualStyleBackColor = True
      '
      'radLeft
      '
      Me.radLeft.AutoSize = True
      Me.radLeft.Location = New System.Drawing.Point(5, 8)
      Me.radLeft.Name = "radLeft"
      Me.radLeft.Size = New System.Drawing.Size(31, 17)
      Me.radLeft.TabIndex = 0
      Me.radLeft.TabStop = True
      Me.radLeft.Text = "L"
      Me.radLeft.UseVisualStyleBackColor = True
      '
      'txtText
      '
      Me.txtText.AutoSize = True
      Me.txtText.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.txtText.Location = New System.Drawing.Point(28, 3)
      Me.txtText.Name = "txtText"
      Me.txtText.Size = New System.Drawing.Size(19, 13)
      Me.txtText.TabIndex = 15
      Me.txtText.Text = "----"
      Me.txtText.Visible = False
      '
      'txtNummer
      '
      Me.txtNummer.AutoSize = True
      Me.txtNummer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.txtNummer.Location = New System.Drawing.Point(3, 3)
      Me.txtNummer.Name = "txtNummer"
      Me.txtNummer.Size = New System.Drawing.Size(19, 13)
      Me.txtNummer.TabIndex = 16
      Me.txtNummer.Text = "----"
      Me.txtNummer.Visible = False
      '
      'shaKey
      '
      Me.shaKey.BackColor = System.Drawing.Color.Red
      Me.shaKey.Location = New System.Drawing.Point(0, 0)
      Me.shaKey.Name = "shaKey"
      Me.shaKey.Size = New System.Drawing.Size(91, 78)
      Me.shaKey.TabIndex = 24
      Me.shaKey.TabStop = False
      '
      'clKey
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
      Me.Controls.Add(Me.txtNummer)
      Me.Controls.Add(Me.txtText)
      Me.Controls.Add(Me.PicKey)
      Me.Controls.Add(Me.shaKey)
      Me.Controls.Add(Me.grpEdit)
      Me.Name = "clKey"
      Me.Size = New System.Drawing.Size(392, 191)
      CType(Me.PicKey, System.ComponentModel.ISupportInitialize).EndInit()
      Me.grpEdit.ResumeLayout(False)
      Me.grpEdit.PerformLayout()
      Me.GroupBox1.ResumeLayout(False)
      Me.GroupBox1.PerformLayout()
      CType(Me.shaKey, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents PicKey As System.Windows.Forms.PictureBox
   Friend WithEvents grpEdit As System.Windows.Forms.GroupBox
   Friend WithEvents Label4 As System.Windows.Forms.Label
   Friend WithEvents txtBild As System.Windows.Forms.TextBox
   Friend WithEvents Label3 As System.Windows.Forms.Label
   Friend WithEvents txtBreite As System.Windows.Forms.TextBox
   Friend WithEvents Label2 As System.Windows.Forms.Label
   Friend WithEvents txtHöhe As System.Windows.Forms.TextBox
   Friend WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents txtTextEdit As System.Windows.Forms.TextBox
   Friend WithEvents cmdRight As System.Windows.Forms.Button
   Friend WithEvents cmdLeft As System.Windows.Forms.Button
   Friend WithEvents cmdDown As System.Windows.Forms.Button
   Friend WithEvents cmdUp As System.Windows.Forms.Button
   Friend WithEvents cmdOK As System.Windows.Forms.Button
   Friend WithEvents txtText As System.Windows.Forms.Label
   Friend WithEvents txtNummer As System.Windows.Forms.Label
   Friend WithEvents cmdLaden As System.Windows.Forms.Button
   Friend WithEvents cmdEntfernen As System.Windows.Forms.Button
   Friend WithEvents txtSprung As System.Windows.Forms.TextBox
   Friend WithEvents radGray As System.Windows.Forms.RadioButton
   Friend WithEvents radBlue As System.Windows.Forms.RadioButton
   Friend WithEvents radPink As System.Windows.Forms.RadioButton
   Friend WithEvents radGreen As System.Windows.Forms.RadioButton
   Friend WithEvents radYel As System.Windows.Forms.RadioButton
   Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
   Friend WithEvents radRight As System.Windows.Forms.RadioButton
   Friend WithEvents radLeft As System.Windows.Forms.RadioButton
   Friend WithEvents shaKey As System.Windows.Forms.PictureBox

End Class
