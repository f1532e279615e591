<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveAsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SaveAsForm))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.lblÜbungstextname = New System.Windows.Forms.Label
        Me.txtTextName = New System.Windows.Forms.TextBox
        Me.lblTitel = New System.Windows.Forms.Label
        Me.lstTexte = New System.Windows.Forms.TreeView
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.lblÜbungstextgruppe = New System.Windows.Forms.Label
        Me.txtÜbungstextgruppe = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(297, 182)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Abbruch"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(403, 182)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(81, 22)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "Speichern"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblÜbungstextname
        '
        Me.lblÜbungstextname.AutoSize = True
        Me.lblÜbungstextname.Location = New System.Drawing.Point(294, 140)
        Me.lblÜbungstextname.Name = "lblÜbungstextname"
        Me.lblÜbungstextname.Size = New System.Drawing.Size(90, 13)
        Me.lblÜbungstextname.TabIndex = 9
        Me.lblÜbungstextname.Text = "Übungstextname:"
        '
        'txtTextName
        '
        Me.txtTextName.Location = New System.Drawing.Point(297, 156)
        Me.txtTextName.Name = "txtTextName"
        Me.txtTextName.Size = New System.Drawing.Size(187, 20)
        Me.txtTextName.TabIndex = 1
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.Location = New System.Drawing.Point(7, 12)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(69, 13)
        Me.lblTitel.TabIndex = 7
        Me.lblTitel.Text = "Speichern in:"
        '
        'lstTexte
        '
        Me.lstTexte.ImageIndex = 0
        Me.lstTexte.ImageList = Me.ImageList
        Me.lstTexte.Location = New System.Drawing.Point(93, 12)
        Me.lstTexte.Name = "lstTexte"
        Me.lstTexte.SelectedImageIndex = 0
        Me.lstTexte.Size = New System.Drawing.Size(179, 197)
        Me.lstTexte.TabIndex = 0
        Me.lstTexte.TabStop = False
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblÜbungstextgruppe
        '
        Me.lblÜbungstextgruppe.AutoSize = True
        Me.lblÜbungstextgruppe.Location = New System.Drawing.Point(294, 9)
        Me.lblÜbungstextgruppe.Name = "lblÜbungstextgruppe"
        Me.lblÜbungstextgruppe.Size = New System.Drawing.Size(97, 13)
        Me.lblÜbungstextgruppe.TabIndex = 13
        Me.lblÜbungstextgruppe.Text = "Übungstextgruppe:"
        '
        'txtÜbungstextgruppe
        '
        Me.txtÜbungstextgruppe.BackColor = System.Drawing.SystemColors.Menu
        Me.txtÜbungstextgruppe.Location = New System.Drawing.Point(297, 25)
        Me.txtÜbungstextgruppe.Name = "txtÜbungstextgruppe"
        Me.txtÜbungstextgruppe.Size = New System.Drawing.Size(187, 20)
        Me.txtÜbungstextgruppe.TabIndex = 12
        '
        'SaveAsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 217)
        Me.Controls.Add(Me.lblÜbungstextgruppe)
        Me.Controls.Add(Me.txtÜbungstextgruppe)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lblÜbungstextname)
        Me.Controls.Add(Me.txtTextName)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.lstTexte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SaveAsForm"
        Me.Text = "Übungstext speichern"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblÜbungstextname As System.Windows.Forms.Label
    Friend WithEvents txtTextName As System.Windows.Forms.TextBox
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents lstTexte As System.Windows.Forms.TreeView
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents lblÜbungstextgruppe As System.Windows.Forms.Label
    Friend WithEvents txtÜbungstextgruppe As System.Windows.Forms.TextBox
End Class
