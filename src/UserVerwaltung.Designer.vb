<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserVerwaltung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserVerwaltung))
        Me.cmdNewUser = New System.Windows.Forms.Button
        Me.lblTitel = New System.Windows.Forms.Label
        Me.lstUser = New System.Windows.Forms.ListView
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdDelUser = New System.Windows.Forms.Button
        Me.grpUser = New System.Windows.Forms.GroupBox
        Me.cmdBildandern = New System.Windows.Forms.Button
        Me.cmdDelUserHigh = New System.Windows.Forms.Button
        Me.grpAllUser = New System.Windows.Forms.GroupBox
        Me.cmdDelAllStat = New System.Windows.Forms.Button
        Me.cmdDelAllHigh = New System.Windows.Forms.Button
        Me.cmdDelAllUser = New System.Windows.Forms.Button
        Me.cmdEnd = New System.Windows.Forms.Button
        Me.grpUser.SuspendLayout()
        Me.grpAllUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdNewUser
        '
        Me.cmdNewUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewUser.Location = New System.Drawing.Point(6, 21)
        Me.cmdNewUser.Name = "cmdNewUser"
        Me.cmdNewUser.Size = New System.Drawing.Size(219, 35)
        Me.cmdNewUser.TabIndex = 1
        Me.cmdNewUser.Text = "Neu"
        Me.cmdNewUser.UseVisualStyleBackColor = True
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.Location = New System.Drawing.Point(7, 16)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(230, 25)
        Me.lblTitel.TabIndex = 10
        Me.lblTitel.Text = "Wähle einen Namen:"
        '
        'lstUser
        '
        Me.lstUser.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstUser.LargeImageList = Me.ImageList
        Me.lstUser.Location = New System.Drawing.Point(12, 49)
        Me.lstUser.Name = "lstUser"
        Me.lstUser.Size = New System.Drawing.Size(518, 379)
        Me.lstUser.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstUser.TabIndex = 0
        Me.lstUser.UseCompatibleStateImageBehavior = False
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(35, 35)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdDelUser
        '
        Me.cmdDelUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelUser.Location = New System.Drawing.Point(6, 99)
        Me.cmdDelUser.Name = "cmdDelUser"
        Me.cmdDelUser.Size = New System.Drawing.Size(219, 35)
        Me.cmdDelUser.TabIndex = 3
        Me.cmdDelUser.Text = "Löschen"
        Me.cmdDelUser.UseVisualStyleBackColor = True
        '
        'grpUser
        '
        Me.grpUser.Controls.Add(Me.cmdBildandern)
        Me.grpUser.Controls.Add(Me.cmdDelUserHigh)
        Me.grpUser.Controls.Add(Me.cmdNewUser)
        Me.grpUser.Controls.Add(Me.cmdDelUser)
        Me.grpUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUser.ForeColor = System.Drawing.Color.Black
        Me.grpUser.Location = New System.Drawing.Point(536, 49)
        Me.grpUser.Name = "grpUser"
        Me.grpUser.Size = New System.Drawing.Size(231, 190)
        Me.grpUser.TabIndex = 15
        Me.grpUser.TabStop = False
        Me.grpUser.Text = "Gewählter Benutzer"
        '
        'cmdBildandern
        '
        Me.cmdBildandern.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBildandern.Location = New System.Drawing.Point(6, 60)
        Me.cmdBildandern.Name = "cmdBildandern"
        Me.cmdBildandern.Size = New System.Drawing.Size(219, 35)
        Me.cmdBildandern.TabIndex = 2
        Me.cmdBildandern.Text = "Bild ändern"
        Me.cmdBildandern.UseVisualStyleBackColor = True
        '
        'cmdDelUserHigh
        '
        Me.cmdDelUserHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelUserHigh.Location = New System.Drawing.Point(6, 139)
        Me.cmdDelUserHigh.Name = "cmdDelUserHigh"
        Me.cmdDelUserHigh.Size = New System.Drawing.Size(219, 35)
        Me.cmdDelUserHigh.TabIndex = 4
        Me.cmdDelUserHigh.Text = "Ergebnisse löschen"
        Me.cmdDelUserHigh.UseVisualStyleBackColor = True
        '
        'grpAllUser
        '
        Me.grpAllUser.Controls.Add(Me.cmdDelAllStat)
        Me.grpAllUser.Controls.Add(Me.cmdDelAllHigh)
        Me.grpAllUser.Controls.Add(Me.cmdDelAllUser)
        Me.grpAllUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAllUser.ForeColor = System.Drawing.Color.Black
        Me.grpAllUser.Location = New System.Drawing.Point(536, 245)
        Me.grpAllUser.Name = "grpAllUser"
        Me.grpAllUser.Size = New System.Drawing.Size(231, 142)
        Me.grpAllUser.TabIndex = 16
        Me.grpAllUser.TabStop = False
        Me.grpAllUser.Text = "Alle Benutzer"
        '
        'cmdDelAllStat
        '
        Me.cmdDelAllStat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelAllStat.Location = New System.Drawing.Point(6, 103)
        Me.cmdDelAllStat.Name = "cmdDelAllStat"
        Me.cmdDelAllStat.Size = New System.Drawing.Size(219, 35)
        Me.cmdDelAllStat.TabIndex = 7
        Me.cmdDelAllStat.Text = "Ergebnisse löschen"
        Me.cmdDelAllStat.UseVisualStyleBackColor = True
        '
        'cmdDelAllHigh
        '
        Me.cmdDelAllHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelAllHigh.Location = New System.Drawing.Point(5, 62)
        Me.cmdDelAllHigh.Name = "cmdDelAllHigh"
        Me.cmdDelAllHigh.Size = New System.Drawing.Size(219, 35)
        Me.cmdDelAllHigh.TabIndex = 6
        Me.cmdDelAllHigh.Text = "Highscores löschen"
        Me.cmdDelAllHigh.UseVisualStyleBackColor = True
        '
        'cmdDelAllUser
        '
        Me.cmdDelAllUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelAllUser.Location = New System.Drawing.Point(6, 21)
        Me.cmdDelAllUser.Name = "cmdDelAllUser"
        Me.cmdDelAllUser.Size = New System.Drawing.Size(219, 35)
        Me.cmdDelAllUser.TabIndex = 5
        Me.cmdDelAllUser.Text = "Löschen"
        Me.cmdDelAllUser.UseVisualStyleBackColor = True
        '
        'cmdEnd
        '
        Me.cmdEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnd.Location = New System.Drawing.Point(542, 393)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(219, 35)
        Me.cmdEnd.TabIndex = 8
        Me.cmdEnd.Text = "Beenden"
        Me.cmdEnd.UseVisualStyleBackColor = True
        '
        'UserVerwaltung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(772, 449)
        Me.Controls.Add(Me.cmdEnd)
        Me.Controls.Add(Me.grpAllUser)
        Me.Controls.Add(Me.grpUser)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.lstUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserVerwaltung"
        Me.Text = "Benutzer Verwaltung"
        Me.grpUser.ResumeLayout(False)
        Me.grpAllUser.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdNewUser As System.Windows.Forms.Button
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents lstUser As System.Windows.Forms.ListView
    Friend WithEvents cmdDelUser As System.Windows.Forms.Button
    Friend WithEvents grpUser As System.Windows.Forms.GroupBox
    Friend WithEvents grpAllUser As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDelAllHigh As System.Windows.Forms.Button
    Friend WithEvents cmdDelAllUser As System.Windows.Forms.Button
    Public WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents cmdEnd As System.Windows.Forms.Button
    Friend WithEvents cmdBildandern As System.Windows.Forms.Button
    Friend WithEvents cmdDelUserHigh As System.Windows.Forms.Button
    Friend WithEvents cmdDelAllStat As System.Windows.Forms.Button
End Class
