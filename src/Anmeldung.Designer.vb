<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Anmeldung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Anmeldung))
        Me.lstUser = New System.Windows.Forms.ListView
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.tblTitel = New System.Windows.Forms.Label
        Me.cmdNewUser = New System.Windows.Forms.Button
        Me.cmdLetzteÜbung = New System.Windows.Forms.Button
        Me.cmdLoadMain = New System.Windows.Forms.Button
        Me.cmdAdminLogin = New System.Windows.Forms.Button
        Me.cmdEnd = New System.Windows.Forms.Button
        Me.cmdChBild = New System.Windows.Forms.Button
        Me.picMyImage = New System.Windows.Forms.PictureBox
        Me.lblDaten = New System.Windows.Forms.Label
        Me.txtMeinName = New System.Windows.Forms.RichTextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtFilter = New System.Windows.Forms.TextBox
        CType(Me.picMyImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstUser
        '
        Me.lstUser.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstUser.LargeImageList = Me.ImageList
        Me.lstUser.Location = New System.Drawing.Point(13, 53)
        Me.lstUser.Name = "lstUser"
        Me.lstUser.Size = New System.Drawing.Size(514, 313)
        Me.lstUser.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstUser.TabIndex = 0
        Me.lstUser.UseCompatibleStateImageBehavior = False
        '
        'ImageList
        '
        Me.ImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList.ImageSize = New System.Drawing.Size(80, 80)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'tblTitel
        '
        Me.tblTitel.AutoSize = True
        Me.tblTitel.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblTitel.Location = New System.Drawing.Point(8, 13)
        Me.tblTitel.Name = "tblTitel"
        Me.tblTitel.Size = New System.Drawing.Size(239, 30)
        Me.tblTitel.TabIndex = 1
        Me.tblTitel.Text = "Wähle Deinen Namen:"
        '
        'cmdNewUser
        '
        Me.cmdNewUser.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewUser.Location = New System.Drawing.Point(531, 117)
        Me.cmdNewUser.Name = "cmdNewUser"
        Me.cmdNewUser.Size = New System.Drawing.Size(225, 35)
        Me.cmdNewUser.TabIndex = 1
        Me.cmdNewUser.Text = "Neuen Namen eingeben"
        Me.cmdNewUser.UseVisualStyleBackColor = True
        '
        'cmdLetzteÜbung
        '
        Me.cmdLetzteÜbung.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLetzteÜbung.Location = New System.Drawing.Point(531, 212)
        Me.cmdLetzteÜbung.Name = "cmdLetzteÜbung"
        Me.cmdLetzteÜbung.Size = New System.Drawing.Size(225, 61)
        Me.cmdLetzteÜbung.TabIndex = 3
        Me.cmdLetzteÜbung.Text = "Meine letzte Übung starten"
        Me.cmdLetzteÜbung.UseVisualStyleBackColor = True
        '
        'cmdLoadMain
        '
        Me.cmdLoadMain.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadMain.Location = New System.Drawing.Point(531, 290)
        Me.cmdLoadMain.Name = "cmdLoadMain"
        Me.cmdLoadMain.Size = New System.Drawing.Size(225, 35)
        Me.cmdLoadMain.TabIndex = 4
        Me.cmdLoadMain.Text = "Trainermenü"
        Me.cmdLoadMain.UseVisualStyleBackColor = True
        '
        'cmdAdminLogin
        '
        Me.cmdAdminLogin.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdminLogin.Location = New System.Drawing.Point(531, 341)
        Me.cmdAdminLogin.Name = "cmdAdminLogin"
        Me.cmdAdminLogin.Size = New System.Drawing.Size(109, 25)
        Me.cmdAdminLogin.TabIndex = 5
        Me.cmdAdminLogin.Text = "Admin Login"
        Me.cmdAdminLogin.UseVisualStyleBackColor = True
        '
        'cmdEnd
        '
        Me.cmdEnd.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnd.Location = New System.Drawing.Point(651, 341)
        Me.cmdEnd.Name = "cmdEnd"
        Me.cmdEnd.Size = New System.Drawing.Size(105, 25)
        Me.cmdEnd.TabIndex = 6
        Me.cmdEnd.Text = "Beenden"
        Me.cmdEnd.UseVisualStyleBackColor = True
        '
        'cmdChBild
        '
        Me.cmdChBild.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChBild.Location = New System.Drawing.Point(531, 162)
        Me.cmdChBild.Name = "cmdChBild"
        Me.cmdChBild.Size = New System.Drawing.Size(225, 25)
        Me.cmdChBild.TabIndex = 2
        Me.cmdChBild.Text = "Mein Bild ändern"
        Me.cmdChBild.UseVisualStyleBackColor = True
        '
        'picMyImage
        '
        Me.picMyImage.BackColor = System.Drawing.Color.Orange
        Me.picMyImage.BackgroundImage = CType(resources.GetObject("picMyImage.BackgroundImage"), System.Drawing.Image)
        Me.picMyImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMyImage.Location = New System.Drawing.Point(692, 55)
        Me.picMyImage.Name = "picMyImage"
        Me.picMyImage.Size = New System.Drawing.Size(59, 52)
        Me.picMyImage.TabIndex = 26
        Me.picMyImage.TabStop = False
        Me.picMyImage.Visible = False
        '
        'lblDaten
        '
        Me.lblDaten.AutoSize = True
        Me.lblDaten.BackColor = System.Drawing.Color.Orange
        Me.lblDaten.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaten.Location = New System.Drawing.Point(533, 56)
        Me.lblDaten.Name = "lblDaten"
        Me.lblDaten.Size = New System.Drawing.Size(86, 19)
        Me.lblDaten.TabIndex = 28
        Me.lblDaten.Text = "Ausgewählt:"
        Me.lblDaten.Visible = False
        '
        'txtMeinName
        '
        Me.txtMeinName.BackColor = System.Drawing.Color.Orange
        Me.txtMeinName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMeinName.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtMeinName.Location = New System.Drawing.Point(536, 78)
        Me.txtMeinName.Name = "txtMeinName"
        Me.txtMeinName.ReadOnly = True
        Me.txtMeinName.Size = New System.Drawing.Size(213, 28)
        Me.txtMeinName.TabIndex = 29
        Me.txtMeinName.Text = ""
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Orange
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(531, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(223, 57)
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'txtFilter
        '
        Me.txtFilter.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilter.Location = New System.Drawing.Point(253, 17)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(274, 30)
        Me.txtFilter.TabIndex = 0
        '
        'Anmeldung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(762, 382)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.picMyImage)
        Me.Controls.Add(Me.txtMeinName)
        Me.Controls.Add(Me.lblDaten)
        Me.Controls.Add(Me.cmdChBild)
        Me.Controls.Add(Me.cmdEnd)
        Me.Controls.Add(Me.cmdAdminLogin)
        Me.Controls.Add(Me.cmdLoadMain)
        Me.Controls.Add(Me.cmdLetzteÜbung)
        Me.Controls.Add(Me.cmdNewUser)
        Me.Controls.Add(Me.tblTitel)
        Me.Controls.Add(Me.lstUser)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Anmeldung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anmeldung"
        CType(Me.picMyImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstUser As System.Windows.Forms.ListView
    Friend WithEvents tblTitel As System.Windows.Forms.Label
    Public WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents cmdNewUser As System.Windows.Forms.Button
    Friend WithEvents cmdLetzteÜbung As System.Windows.Forms.Button
    Friend WithEvents cmdLoadMain As System.Windows.Forms.Button
    Friend WithEvents cmdAdminLogin As System.Windows.Forms.Button
    Friend WithEvents cmdEnd As System.Windows.Forms.Button
    Friend WithEvents cmdChBild As System.Windows.Forms.Button
    Friend WithEvents picMyImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblDaten As System.Windows.Forms.Label
    Friend WithEvents txtMeinName As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
End Class
