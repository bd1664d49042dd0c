<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelezionaColonne
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelezionaColonne))
        Me.lvSelezionaColonna = New System.Windows.Forms.ListView
        Me.lvSelezionaColonna_Nome = New System.Windows.Forms.ColumnHeader
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSeleziona = New System.Windows.Forms.Button
        Me.btnAnnulla = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvSelezionaColonna
        '
        Me.lvSelezionaColonna.CheckBoxes = True
        Me.lvSelezionaColonna.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvSelezionaColonna_Nome})
        Me.lvSelezionaColonna.Location = New System.Drawing.Point(13, 13)
        Me.lvSelezionaColonna.Name = "lvSelezionaColonna"
        Me.lvSelezionaColonna.Size = New System.Drawing.Size(267, 206)
        Me.lvSelezionaColonna.TabIndex = 0
        Me.lvSelezionaColonna.UseCompatibleStateImageBehavior = False
        Me.lvSelezionaColonna.View = System.Windows.Forms.View.Details
        '
        'lvSelezionaColonna_Nome
        '
        Me.lvSelezionaColonna_Nome.Text = "Colonna"
        Me.lvSelezionaColonna_Nome.Width = 235
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Magenta
        Me.ImageList1.Images.SetKeyName(0, "OK.bmp")
        Me.ImageList1.Images.SetKeyName(1, "BuilderDialog_delete.bmp")
        '
        'btnSeleziona
        '
        Me.btnSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleziona.ImageIndex = 0
        Me.btnSeleziona.ImageList = Me.ImageList1
        Me.btnSeleziona.Location = New System.Drawing.Point(12, 225)
        Me.btnSeleziona.Name = "btnSeleziona"
        Me.btnSeleziona.Size = New System.Drawing.Size(89, 29)
        Me.btnSeleziona.TabIndex = 2
        Me.btnSeleziona.Text = "Seleziona"
        Me.btnSeleziona.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleziona.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSeleziona.UseVisualStyleBackColor = True
        '
        'btnAnnulla
        '
        Me.btnAnnulla.ImageIndex = 1
        Me.btnAnnulla.ImageList = Me.ImageList1
        Me.btnAnnulla.Location = New System.Drawing.Point(191, 225)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(89, 29)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'FrmSelezionaColonne
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnAnnulla)
        Me.Controls.Add(Me.btnSeleziona)
        Me.Controls.Add(Me.lvSelezionaColonna)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "FrmSelezionaColonne"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona le colonne da stampare"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvSelezionaColonna As System.Windows.Forms.ListView
    Friend WithEvents lvSelezionaColonna_Nome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnSeleziona As System.Windows.Forms.Button
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button

End Class
