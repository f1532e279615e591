<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clScore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(clScore))
        Me.sha = New System.Windows.Forms.PictureBox()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        CType(Me.sha, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sha
        '
        Me.sha.BackColor = System.Drawing.Color.Transparent
        Me.sha.BackgroundImage = CType(resources.GetObject("sha.BackgroundImage"), System.Drawing.Image)
        Me.sha.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.sha.Location = New System.Drawing.Point(0, 0)
        Me.sha.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.sha.Name = "sha"
        Me.sha.Size = New System.Drawing.Size(400, 123)
        Me.sha.TabIndex = 0
        Me.sha.TabStop = False
        '
        'txtText
        '
        Me.txtText.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.txtText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtText.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText.ForeColor = System.Drawing.Color.Black
        Me.txtText.Location = New System.Drawing.Point(76, 60)
        Me.txtText.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(254, 46)
        Me.txtText.TabIndex = 2
        Me.txtText.Text = "0"
        Me.txtText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(76, 18)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(254, 49)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "Titel"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'clScore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.txtText)
        Me.Controls.Add(Me.sha)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "clScore"
        Me.Size = New System.Drawing.Size(400, 123)
        CType(Me.sha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents sha As System.Windows.Forms.PictureBox
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class
