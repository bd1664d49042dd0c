Imports C1.Win.C1Input
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImpostaValore
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImpostaValore))
        Me.lblValore = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.btnSeleziona = New System.Windows.Forms.Button
        Me.neditValore = New C1.Win.C1Input.C1NumericEdit
        CType(Me.neditValore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblValore
        '
        Me.lblValore.AutoSize = True
        Me.lblValore.Location = New System.Drawing.Point(12, 15)
        Me.lblValore.Name = "lblValore"
        Me.lblValore.Size = New System.Drawing.Size(64, 13)
        Me.lblValore.TabIndex = 0
        Me.lblValore.Text = "Valore bene"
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
        Me.btnAnnulla.Location = New System.Drawing.Point(136, 45)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(89, 29)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'btnSeleziona
        '
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.ImageIndex = 0
        Me.btnSeleziona.ImageList = Me.ImageList1
        Me.btnSeleziona.Location = New System.Drawing.Point(15, 45)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(89, 29)
        Me.btnSeleziona.TabIndex = 2
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSeleziona.UseVisualStyleBackColor = True
        '
        'neditValore
        '
        Me.neditValore.DropDownFormAlign = DropDownFormAlignmentEnum.Far
        Me.neditValore.FormatType = FormatTypeEnum.NumericEdit
        Me.neditValore.Location = New System.Drawing.Point(106, 12)
        Me.neditValore.Name = "neditValore"
        Me.neditValore.Size = New System.Drawing.Size(119, 20)
        Me.neditValore.TabIndex = 1
        Me.neditValore.Tag = Nothing
        Me.neditValore.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.neditValore.VisibleButtons = Global.C1.Win.C1Input.DropDownControlButtonFlags.DropDown
        '
        'FrmImpostaValore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(237, 81)
        Me.Controls.Add(Me.neditValore)
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnSeleziona)
        Me.Controls.Add(Me.lblValore)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmImpostaValore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imposta valore bene"
        CType(Me.neditValore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblValore As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button
    Friend WithEvents neditValore As C1.Win.C1Input.C1NumericEdit
End Class
