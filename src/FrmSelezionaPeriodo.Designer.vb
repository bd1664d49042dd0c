<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelezionaPeriodo
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDataDal As System.Windows.Forms.Label
    Friend WithEvents dtpDataDal As System.Windows.Forms.DateTimePicker

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents dtpDataAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDataAl As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button

    'NOTA: La procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelezionaPeriodo))
        Me.lblDataDal = New System.Windows.Forms.Label
        Me.dtpDataDal = New System.Windows.Forms.DateTimePicker
        Me.dtpDataAl = New System.Windows.Forms.DateTimePicker
        Me.lblDataAl = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnSeleziona = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblDataDal
        '
        Me.lblDataDal.AutoSize = True
        Me.lblDataDal.Location = New System.Drawing.Point(12, 9)
        Me.lblDataDal.Name = "lblDataDal"
        Me.lblDataDal.Size = New System.Drawing.Size(23, 13)
        Me.lblDataDal.TabIndex = 0
        Me.lblDataDal.Text = "Dal"
        '
        'dtpDataDal
        '
        Me.dtpDataDal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataDal.Location = New System.Drawing.Point(15, 25)
        Me.dtpDataDal.Name = "dtpDataDal"
        Me.dtpDataDal.Size = New System.Drawing.Size(98, 20)
        Me.dtpDataDal.TabIndex = 2
        '
        'dtpDataAl
        '
        Me.dtpDataAl.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataAl.Location = New System.Drawing.Point(129, 25)
        Me.dtpDataAl.Name = "dtpDataAl"
        Me.dtpDataAl.Size = New System.Drawing.Size(98, 20)
        Me.dtpDataAl.TabIndex = 3
        '
        'lblDataAl
        '
        Me.lblDataAl.AutoSize = True
        Me.lblDataAl.Location = New System.Drawing.Point(126, 9)
        Me.lblDataAl.Name = "lblDataAl"
        Me.lblDataAl.Size = New System.Drawing.Size(15, 13)
        Me.lblDataAl.TabIndex = 1
        Me.lblDataAl.Text = "al"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList1.Images.SetKeyName(0, "OK.bmp")
        Me.ImageList1.Images.SetKeyName(1, "BuilderDialog_delete.bmp")
        '
        'btnAnnulla
        '
        Me.btnAnnulla.ImageIndex = 1
        Me.btnAnnulla.ImageList = Me.ImageList1
        Me.btnAnnulla.Location = New System.Drawing.Point(136, 66)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(89, 29)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'btnSeleziona
        '
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.ImageIndex = 0
        Me.btnSeleziona.ImageList = Me.ImageList1
        Me.btnSeleziona.Location = New System.Drawing.Point(15, 66)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(89, 29)
        Me.btnSeleziona.TabIndex = 4
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSeleziona.UseVisualStyleBackColor = True
        '
        'FrmSelezionaPeriodo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(237, 102)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnSeleziona)
        Me.Controls.Add(Me.lblDataAl)
        Me.Controls.Add(Me.dtpDataAl)
        Me.Controls.Add(Me.dtpDataDal)
        Me.Controls.Add(Me.lblDataDal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSelezionaPeriodo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Periodo"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
