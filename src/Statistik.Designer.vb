<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Statistik
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Statistik))
        Me.lstStatistik = New System.Windows.Forms.ListBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblTitel = New System.Windows.Forms.Label()
        Me.cmdDrucken = New System.Windows.Forms.Button()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.cmdErgebnisseLoeschen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lstStatistik
        '
        Me.lstStatistik.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatistik.FormattingEnabled = True
        Me.lstStatistik.ItemHeight = 15
        Me.lstStatistik.Location = New System.Drawing.Point(12, 27)
        Me.lstStatistik.Name = "lstStatistik"
        Me.lstStatistik.Size = New System.Drawing.Size(750, 454)
        Me.lstStatistik.TabIndex = 3
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(629, 518)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(132, 26)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'lblTitel
        '
        Me.lblTitel.AutoSize = True
        Me.lblTitel.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitel.Location = New System.Drawing.Point(10, 0)
        Me.lblTitel.Name = "lblTitel"
        Me.lblTitel.Size = New System.Drawing.Size(179, 27)
        Me.lblTitel.TabIndex = 2
        Me.lblTitel.Text = "Meine Ergebnisse:"
        '
        'cmdDrucken
        '
        Me.cmdDrucken.Location = New System.Drawing.Point(162, 518)
        Me.cmdDrucken.Name = "cmdDrucken"
        Me.cmdDrucken.Size = New System.Drawing.Size(132, 26)
        Me.cmdDrucken.TabIndex = 2
        Me.cmdDrucken.Text = "Ergebnisse Drucken"
        Me.cmdDrucken.UseVisualStyleBackColor = True
        '
        'PrintDocument
        '
        Me.PrintDocument.DocumentName = "Dokument"
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(11, 518)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(132, 26)
        Me.cmdExport.TabIndex = 3
        Me.cmdExport.Text = "Ergebnisse Exportieren"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'cmdErgebnisseLoeschen
        '
        Me.cmdErgebnisseLoeschen.Location = New System.Drawing.Point(320, 518)
        Me.cmdErgebnisseLoeschen.Name = "cmdErgebnisseLoeschen"
        Me.cmdErgebnisseLoeschen.Size = New System.Drawing.Size(132, 26)
        Me.cmdErgebnisseLoeschen.TabIndex = 1
        Me.cmdErgebnisseLoeschen.Text = "Ergebnisse Löschen"
        Me.cmdErgebnisseLoeschen.UseVisualStyleBackColor = True
        '
        'Statistik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gold
        Me.ClientSize = New System.Drawing.Size(774, 554)
        Me.Controls.Add(Me.cmdErgebnisseLoeschen)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cmdDrucken)
        Me.Controls.Add(Me.lblTitel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lstStatistik)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Statistik"
        Me.Text = "Statistik"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstStatistik As System.Windows.Forms.ListBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblTitel As System.Windows.Forms.Label
    Friend WithEvents cmdDrucken As System.Windows.Forms.Button
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdErgebnisseLoeschen As System.Windows.Forms.Button
End Class
