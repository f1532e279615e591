Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OnlineUpdateStart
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OnlineUpdateStart))
    Me.lblGeduld = New System.Windows.Forms.Label
    Me.lblTitel = New System.Windows.Forms.Label
    Me.cmdCancel = New System.Windows.Forms.Button
    Me.ProgressBar = New System.Windows.Forms.ProgressBar
    Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker
    Me.Timer = New System.Windows.Forms.Timer(Me.components)
    Me.SuspendLayout()
    '
    'lblGeduld
    '
    Me.lblGeduld.AutoSize = True
    Me.lblGeduld.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblGeduld.Location = New System.Drawing.Point(12, 36)
    Me.lblGeduld.Name = "lblGeduld"
    Me.lblGeduld.Size = New System.Drawing.Size(128, 20)
    Me.lblGeduld.TabIndex = 7
    Me.lblGeduld.Text = "Bitte um Geduld."
    '
    'lblTitel
    '
    Me.lblTitel.AutoSize = True
    Me.lblTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTitel.Location = New System.Drawing.Point(12, 9)
    Me.lblTitel.Name = "lblTitel"
    Me.lblTitel.Size = New System.Drawing.Size(214, 20)
    Me.lblTitel.TabIndex = 6
    Me.lblTitel.Text = "Updates werden gesucht."
    '
    'cmdCancel
    '
    Me.cmdCancel.Location = New System.Drawing.Point(311, 52)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(73, 25)
    Me.cmdCancel.TabIndex = 0
    Me.cmdCancel.Text = "Abbrechen"
    Me.cmdCancel.UseVisualStyleBackColor = True
    '
    'ProgressBar
    '
    Me.ProgressBar.Location = New System.Drawing.Point(12, 96)
    Me.ProgressBar.Name = "ProgressBar"
    Me.ProgressBar.Size = New System.Drawing.Size(372, 23)
    Me.ProgressBar.TabIndex = 4
    '
    'BackgroundWorker
    '
    Me.BackgroundWorker.WorkerSupportsCancellation = True
    '
    'OnlineUpdateStart
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(396, 130)
    Me.Controls.Add(Me.lblGeduld)
    Me.Controls.Add(Me.lblTitel)
    Me.Controls.Add(Me.cmdCancel)
    Me.Controls.Add(Me.ProgressBar)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "OnlineUpdateStart"
    Me.Text = "Online Update"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents lblGeduld As System.Windows.Forms.Label
  Friend WithEvents lblTitel As System.Windows.Forms.Label
  Friend WithEvents cmdCancel As System.Windows.Forms.Button
  Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
  Friend WithEvents BackgroundWorker As System.ComponentModel.BackgroundWorker
  Friend WithEvents Timer As System.Windows.Forms.Timer
End Class
