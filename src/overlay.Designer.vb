<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class overlay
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(overlay))
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.pgBar = New System.Windows.Forms.ProgressBar()
        Me.timAusblenden = New System.Windows.Forms.Timer(Me.components)
        Me.timEinblenden = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'txtText
        '
        Me.txtText.BackColor = System.Drawing.Color.Gold
        Me.txtText.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtText.Font = New System.Drawing.Font("Comic Sans MS", 30.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText.Location = New System.Drawing.Point(0, 374)
        Me.txtText.Name = "txtText"
        Me.txtText.ReadOnly = True
        Me.txtText.Size = New System.Drawing.Size(623, 65)
        Me.txtText.TabIndex = 0
        Me.txtText.TabStop = False
        Me.txtText.UseWaitCursor = True
        '
        'pgBar
        '
        Me.pgBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pgBar.Location = New System.Drawing.Point(0, 356)
        Me.pgBar.Name = "pgBar"
        Me.pgBar.Size = New System.Drawing.Size(623, 18)
        Me.pgBar.TabIndex = 0
        Me.pgBar.UseWaitCursor = True
        '
        'timEinblenden
        '
        Me.timEinblenden.Interval = 200
        '
        'overlay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(623, 439)
        Me.Controls.Add(Me.pgBar)
        Me.Controls.Add(Me.txtText)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "overlay"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TransparencyKey = System.Drawing.Color.Orange
        Me.UseWaitCursor = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    Friend WithEvents pgBar As System.Windows.Forms.ProgressBar
    Public WithEvents timAusblenden As System.Windows.Forms.Timer
    Friend WithEvents timEinblenden As System.Windows.Forms.Timer
End Class
