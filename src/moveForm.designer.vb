<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class moveForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(moveForm))
        Me.lstTexte = New System.Windows.Forms.TreeView()
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.lblVerschieben = New System.Windows.Forms.Label()
        Me.txtTextName = New System.Windows.Forms.TextBox()
        Me.lblNamen = New System.Windows.Forms.Label()
        Me.cmdMove = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstTexte
        '
        Me.lstTexte.ImageIndex = 2
        Me.lstTexte.ImageList = Me.ImageList
        Me.lstTexte.Location = New System.Drawing.Point(89, 22)
        Me.lstTexte.Name = "lstTexte"
        Me.lstTexte.SelectedImageIndex = 3
        Me.lstTexte.Size = New System.Drawing.Size(179, 197)
        Me.lstTexte.TabIndex = 0
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblVerschieben
        '
        Me.lblVerschieben.AutoSize = True
        Me.lblVerschieben.Location = New System.Drawing.Point(3, 22)
        Me.lblVerschieben.Name = "lblVerschieben"
        Me.lblVerschieben.Size = New System.Drawing.Size(80, 13)
        Me.lblVerschieben.TabIndex = 1
        Me.lblVerschieben.Text = "Verschieben in:"
        '
        'txtTextName
        '
        Me.txtTextName.Location = New System.Drawing.Point(293, 166)
        Me.txtTextName.Name = "txtTextName"
        Me.txtTextName.Size = New System.Drawing.Size(187, 20)
        Me.txtTextName.TabIndex = 1
        '
        'lblNamen
        '
        Me.lblNamen.AutoSize = True
        Me.lblNamen.Location = New System.Drawing.Point(290, 150)
        Me.lblNamen.Name = "lblNamen"
        Me.lblNamen.Size = New System.Drawing.Size(100, 13)
        Me.lblNamen.TabIndex = 3
        Me.lblNamen.Text = "Namen verwenden:"
        '
        'cmdMove
        '
        Me.cmdMove.Location = New System.Drawing.Point(399, 192)
        Me.cmdMove.Name = "cmdMove"
        Me.cmdMove.Size = New System.Drawing.Size(81, 22)
        Me.cmdMove.TabIndex = 3
        Me.cmdMove.Text = "Verschieben"
        Me.cmdMove.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(293, 192)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Abbruch"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'moveForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 226)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdMove)
        Me.Controls.Add(Me.lblNamen)
        Me.Controls.Add(Me.txtTextName)
        Me.Controls.Add(Me.lblVerschieben)
        Me.Controls.Add(Me.lstTexte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "moveForm"
        Me.Text = "Text verschieben"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstTexte As System.Windows.Forms.TreeView
    Friend WithEvents lblVerschieben As System.Windows.Forms.Label
    Friend WithEvents txtTextName As System.Windows.Forms.TextBox
    Friend WithEvents lblNamen As System.Windows.Forms.Label
    Friend WithEvents cmdMove As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
End Class
