<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clTextLine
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
        Me.txtLeft = New System.Windows.Forms.RichTextBox()
        Me.txtMid = New System.Windows.Forms.RichTextBox()
        Me.txtRight = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'txtLeft
        '
        Me.txtLeft.BackColor = System.Drawing.Color.White
        Me.txtLeft.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLeft.Location = New System.Drawing.Point(0, 0)
        Me.txtLeft.Multiline = False
        Me.txtLeft.Name = "txtLeft"
        Me.txtLeft.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtLeft.Size = New System.Drawing.Size(280, 33)
        Me.txtLeft.TabIndex = 0
        Me.txtLeft.TabStop = False
        Me.txtLeft.Text = ""
        '
        'txtMid
        '
        Me.txtMid.BackColor = System.Drawing.Color.Gold
        Me.txtMid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMid.Location = New System.Drawing.Point(280, 0)
        Me.txtMid.Multiline = False
        Me.txtMid.Name = "txtMid"
        Me.txtMid.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtMid.Size = New System.Drawing.Size(33, 33)
        Me.txtMid.TabIndex = 1
        Me.txtMid.TabStop = False
        Me.txtMid.Text = ""
        '
        'txtRight
        '
        Me.txtRight.BackColor = System.Drawing.Color.White
        Me.txtRight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRight.Location = New System.Drawing.Point(313, 0)
        Me.txtRight.Multiline = False
        Me.txtRight.Name = "txtRight"
        Me.txtRight.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtRight.Size = New System.Drawing.Size(387, 33)
        Me.txtRight.TabIndex = 2
        Me.txtRight.TabStop = False
        Me.txtRight.Text = ""
        '
        'clTextLine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.txtRight)
        Me.Controls.Add(Me.txtMid)
        Me.Controls.Add(Me.txtLeft)
        Me.Name = "clTextLine"
        Me.Size = New System.Drawing.Size(700, 33)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtLeft As System.Windows.Forms.RichTextBox
    Friend WithEvents txtMid As System.Windows.Forms.RichTextBox
    Friend WithEvents txtRight As System.Windows.Forms.RichTextBox

End Class
