<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStato
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblStato As System.Windows.Forms.Label

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblAvanzamento As System.Windows.Forms.Label

    'NOTA: La procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblStato = New System.Windows.Forms.Label
        Me.lblAvanzamento = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblStato
        '
        Me.lblStato.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStato.Location = New System.Drawing.Point(12, 9)
        Me.lblStato.Name = "lblStato"
        Me.lblStato.Size = New System.Drawing.Size(268, 23)
        Me.lblStato.TabIndex = 0
        Me.lblStato.Text = "Label1"
        Me.lblStato.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAvanzamento
        '
        Me.lblAvanzamento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvanzamento.ForeColor = System.Drawing.Color.Maroon
        Me.lblAvanzamento.Location = New System.Drawing.Point(12, 42)
        Me.lblAvanzamento.Name = "lblAvanzamento"
        Me.lblAvanzamento.Size = New System.Drawing.Size(268, 23)
        Me.lblAvanzamento.TabIndex = 1
        Me.lblAvanzamento.Text = "Label2"
        Me.lblAvanzamento.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FrmStato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 78)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAvanzamento)
        Me.Controls.Add(Me.lblStato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmStato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stato"
        Me.ResumeLayout(False)

    End Sub
End Class
