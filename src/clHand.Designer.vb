<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clHand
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(clHand))
        Me.picHand = New System.Windows.Forms.PictureBox()
        Me.picHandFlächeLinks = New System.Windows.Forms.PictureBox()
        Me.picHandFlächeRechts = New System.Windows.Forms.PictureBox()
        CType(Me.picHand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHandFlächeLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHandFlächeRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picHand
        '
        Me.picHand.BackColor = System.Drawing.Color.Orange
        Me.picHand.BackgroundImage = CType(resources.GetObject("picHand.BackgroundImage"), System.Drawing.Image)
        Me.picHand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picHand.Location = New System.Drawing.Point(3, 0)
        Me.picHand.Name = "picHand"
        Me.picHand.Size = New System.Drawing.Size(149, 100)
        Me.picHand.TabIndex = 0
        Me.picHand.TabStop = False
        '
        'picHandFlächeLinks
        '
        Me.picHandFlächeLinks.BackColor = System.Drawing.Color.Transparent
        Me.picHandFlächeLinks.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picHandFlächeLinks.Location = New System.Drawing.Point(129, 269)
        Me.picHandFlächeLinks.Name = "picHandFlächeLinks"
        Me.picHandFlächeLinks.Size = New System.Drawing.Size(86, 82)
        Me.picHandFlächeLinks.TabIndex = 1
        Me.picHandFlächeLinks.TabStop = False
        Me.picHandFlächeLinks.Visible = False
        '
        'picHandFlächeRechts
        '
        Me.picHandFlächeRechts.BackColor = System.Drawing.Color.Transparent
        Me.picHandFlächeRechts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picHandFlächeRechts.Location = New System.Drawing.Point(485, 269)
        Me.picHandFlächeRechts.Name = "picHandFlächeRechts"
        Me.picHandFlächeRechts.Size = New System.Drawing.Size(86, 82)
        Me.picHandFlächeRechts.TabIndex = 2
        Me.picHandFlächeRechts.TabStop = False
        Me.picHandFlächeRechts.Visible = False
        '
        'clHand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Controls.Add(Me.picHandFlächeRechts)
        Me.Controls.Add(Me.picHandFlächeLinks)
        Me.Controls.Add(Me.picHand)
        Me.Name = "clHand"
        Me.Size = New System.Drawing.Size(697, 413)
        CType(Me.picHand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHandFlächeLinks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHandFlächeRechts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picHand As System.Windows.Forms.PictureBox
    Friend WithEvents picHandFlächeLinks As System.Windows.Forms.PictureBox
    Friend WithEvents picHandFlächeRechts As System.Windows.Forms.PictureBox

End Class
