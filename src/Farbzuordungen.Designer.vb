<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Farbzuordungen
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
        Me.lblBlue = New System.Windows.Forms.Label()
        Me.txtBlue = New System.Windows.Forms.RichTextBox()
        Me.lblGray = New System.Windows.Forms.Label()
        Me.txtGray = New System.Windows.Forms.RichTextBox()
        Me.lblGreen = New System.Windows.Forms.Label()
        Me.txtGreen = New System.Windows.Forms.RichTextBox()
        Me.lblYellow = New System.Windows.Forms.Label()
        Me.txtYellow = New System.Windows.Forms.RichTextBox()
        Me.lblPink = New System.Windows.Forms.Label()
        Me.txtPink = New System.Windows.Forms.RichTextBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblBlue
        '
        Me.lblBlue.Location = New System.Drawing.Point(12, 16)
        Me.lblBlue.Name = "lblBlue"
        Me.lblBlue.Size = New System.Drawing.Size(70, 20)
        Me.lblBlue.TabIndex = 0
        Me.lblBlue.Text = "Blau"
        '
        'txtBlue
        '
        Me.txtBlue.BackColor = System.Drawing.Color.DimGray
        Me.txtBlue.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlue.Location = New System.Drawing.Point(88, 12)
        Me.txtBlue.Name = "txtBlue"
        Me.txtBlue.ReadOnly = True
        Me.txtBlue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtBlue.Size = New System.Drawing.Size(420, 52)
        Me.txtBlue.TabIndex = 1
        Me.txtBlue.Text = ""
        '
        'lblGray
        '
        Me.lblGray.Location = New System.Drawing.Point(12, 74)
        Me.lblGray.Name = "lblGray"
        Me.lblGray.Size = New System.Drawing.Size(70, 20)
        Me.lblGray.TabIndex = 2
        Me.lblGray.Text = "Grau"
        '
        'txtGray
        '
        Me.txtGray.BackColor = System.Drawing.Color.DimGray
        Me.txtGray.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGray.Location = New System.Drawing.Point(88, 70)
        Me.txtGray.Name = "txtGray"
        Me.txtGray.ReadOnly = True
        Me.txtGray.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtGray.Size = New System.Drawing.Size(420, 52)
        Me.txtGray.TabIndex = 3
        Me.txtGray.Text = ""
        '
        'lblGreen
        '
        Me.lblGreen.Location = New System.Drawing.Point(12, 132)
        Me.lblGreen.Name = "lblGreen"
        Me.lblGreen.Size = New System.Drawing.Size(70, 20)
        Me.lblGreen.TabIndex = 4
        Me.lblGreen.Text = "Grün"
        '
        'txtGreen
        '
        Me.txtGreen.BackColor = System.Drawing.Color.DimGray
        Me.txtGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGreen.Location = New System.Drawing.Point(88, 128)
        Me.txtGreen.Name = "txtGreen"
        Me.txtGreen.ReadOnly = True
        Me.txtGreen.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtGreen.Size = New System.Drawing.Size(420, 52)
        Me.txtGreen.TabIndex = 5
        Me.txtGreen.Text = ""
        '
        'lblYellow
        '
        Me.lblYellow.Location = New System.Drawing.Point(12, 190)
        Me.lblYellow.Name = "lblYellow"
        Me.lblYellow.Size = New System.Drawing.Size(70, 20)
        Me.lblYellow.TabIndex = 6
        Me.lblYellow.Text = "Gelb"
        '
        'txtYellow
        '
        Me.txtYellow.BackColor = System.Drawing.Color.DimGray
        Me.txtYellow.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYellow.Location = New System.Drawing.Point(88, 186)
        Me.txtYellow.Name = "txtYellow"
        Me.txtYellow.ReadOnly = True
        Me.txtYellow.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtYellow.Size = New System.Drawing.Size(420, 52)
        Me.txtYellow.TabIndex = 7
        Me.txtYellow.Text = ""
        '
        'lblPink
        '
        Me.lblPink.Location = New System.Drawing.Point(12, 248)
        Me.lblPink.Name = "lblPink"
        Me.lblPink.Size = New System.Drawing.Size(70, 20)
        Me.lblPink.TabIndex = 8
        Me.lblPink.Text = "Rosa"
        '
        'txtPink
        '
        Me.txtPink.BackColor = System.Drawing.Color.DimGray
        Me.txtPink.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPink.Location = New System.Drawing.Point(88, 244)
        Me.txtPink.Name = "txtPink"
        Me.txtPink.ReadOnly = True
        Me.txtPink.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtPink.Size = New System.Drawing.Size(420, 52)
        Me.txtPink.TabIndex = 9
        Me.txtPink.Text = ""
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(408, 304)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 28)
        Me.cmdClose.TabIndex = 10
        Me.cmdClose.Text = "Schließen"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Farbzuordungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(520, 344)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtBlue)
        Me.Controls.Add(Me.lblBlue)
        Me.Controls.Add(Me.txtGray)
        Me.Controls.Add(Me.lblGray)
        Me.Controls.Add(Me.txtGreen)
        Me.Controls.Add(Me.lblGreen)
        Me.Controls.Add(Me.txtYellow)
        Me.Controls.Add(Me.lblYellow)
        Me.Controls.Add(Me.txtPink)
        Me.Controls.Add(Me.lblPink)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Farbzuordungen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Farbzuordnung"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblBlue As System.Windows.Forms.Label
    Friend WithEvents txtBlue As System.Windows.Forms.RichTextBox
    Friend WithEvents lblGray As System.Windows.Forms.Label
    Friend WithEvents txtGray As System.Windows.Forms.RichTextBox
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents txtGreen As System.Windows.Forms.RichTextBox
    Friend WithEvents lblYellow As System.Windows.Forms.Label
    Friend WithEvents txtYellow As System.Windows.Forms.RichTextBox
    Friend WithEvents lblPink As System.Windows.Forms.Label
    Friend WithEvents txtPink As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
