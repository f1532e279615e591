<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clAB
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
        Me.lblTitel = New System.Windows.Forms.Label()
        Me.chkDruck = New System.Windows.Forms.CheckBox()
        Me.picVorschau = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.picVorschau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.Location = New System.Drawing.Point(8, 9)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(27, 13)
        Me.lblTitel.TabIndex = 2
        Me.lblTitel.Text = "Titel"
        '
        'chkDruck
        '
        Me.chkDruck.AutoSize = True
        Me.chkDruck.Location = New System.Drawing.Point(11, 151)
        Me.chkDruck.Name = "chkDruck"
        Me.chkDruck.Size = New System.Drawing.Size(55, 17)
        Me.chkDruck.TabIndex = 3
        Me.chkDruck.Text = "Druck"
        Me.chkDruck.UseVisualStyleBackColor = True
        '
        'picVorschau
        '
        Me.picVorschau.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picVorschau.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picVorschau.Location = New System.Drawing.Point(10, 24)
        Me.picVorschau.Name = "picVorschau"
        Me.picVorschau.Size = New System.Drawing.Size(90, 121)
        Me.picVorschau.TabIndex = 1
        Me.picVorschau.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 165)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'clAB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.Controls.Add(Me.chkDruck)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.picVorschau)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "clAB"
        Me.Size = New System.Drawing.Size(110, 165)
        CType(Me.picVorschau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picVorschau As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents chkDruck As System.Windows.Forms.CheckBox

End Class
