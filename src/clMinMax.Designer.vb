<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clMinMax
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(clMinMax))
        Me.picMini = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.picNorm = New System.Windows.Forms.PictureBox()
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNorm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picMini
        '
        Me.picMini.Image = CType(resources.GetObject("picMini.Image"), System.Drawing.Image)
        Me.picMini.Location = New System.Drawing.Point(0, 0)
        Me.picMini.Name = "picMini"
        Me.picMini.Size = New System.Drawing.Size(34, 22)
        Me.picMini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMini.TabIndex = 4
        Me.picMini.TabStop = False
        '
        'picClose
        '
        Me.picClose.Image = My.Resources.Resources.close
        Me.picClose.Location = New System.Drawing.Point(71, 0)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(34, 22)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClose.TabIndex = 3
        Me.picClose.TabStop = False
        '
        'picNorm
        '
        Me.picNorm.Image = CType(resources.GetObject("picNorm.Image"), System.Drawing.Image)
        Me.picNorm.Location = New System.Drawing.Point(36, 0)
        Me.picNorm.Name = "picNorm"
        Me.picNorm.Size = New System.Drawing.Size(34, 22)
        Me.picNorm.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picNorm.TabIndex = 5
        Me.picNorm.TabStop = False
        '
        'clMinMax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.picNorm)
        Me.Controls.Add(Me.picMini)
        Me.Controls.Add(Me.picClose)
        Me.Name = "clMinMax"
        Me.Size = New System.Drawing.Size(107, 24)
        CType(Me.picMini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNorm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picMini As System.Windows.Forms.PictureBox
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents picNorm As System.Windows.Forms.PictureBox

End Class
