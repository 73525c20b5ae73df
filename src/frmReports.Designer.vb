<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReports
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.documento = New System.Drawing.Printing.PrintDocument
        Me.anteprima = New System.Windows.Forms.PrintPreviewControl
        Me.pnlComandi = New System.Windows.Forms.Panel
        Me.btnStampa = New Janus.Windows.EditControls.UIButton
        Me.btnChiudi = New Janus.Windows.EditControls.UIButton
        Me.btnPrecedente = New Janus.Windows.EditControls.UIButton
        Me.btnSuccessiva = New Janus.Windows.EditControls.UIButton
        Me.pnlComandi.SuspendLayout()
        Me.SuspendLayout()
        '
        'anteprima
        '
        Me.anteprima.Dock = System.Windows.Forms.DockStyle.Fill
        Me.anteprima.Document = Me.documento
        Me.anteprima.Name = "anteprima"
        Me.anteprima.TabIndex = 0
        Me.anteprima.UseAntiAlias = True
        Me.anteprima.Zoom = 1.0R
        '
        'pnlComandi
        '
        Me.pnlComandi.Controls.Add(Me.btnStampa)
        Me.pnlComandi.Controls.Add(Me.btnChiudi)
        Me.pnlComandi.Controls.Add(Me.btnPrecedente)
        Me.pnlComandi.Controls.Add(Me.btnSuccessiva)
        Me.pnlComandi.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlComandi.Name = "pnlComandi"
        Me.pnlComandi.Size = New System.Drawing.Size(900, 40)
        Me.pnlComandi.TabIndex = 1
        '
        'btnStampa
        '
        Me.btnStampa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStampa.Location = New System.Drawing.Point(8, 8)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(98, 25)
        Me.btnStampa.TabIndex = 0
        Me.btnStampa.Text = "Stampa"
        '
        'btnChiudi
        '
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(112, 8)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(98, 25)
        Me.btnChiudi.TabIndex = 1
        Me.btnChiudi.Text = "Chiudi"
        '
        'btnPrecedente
        '
        Me.btnPrecedente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrecedente.Location = New System.Drawing.Point(232, 8)
        Me.btnPrecedente.Name = "btnPrecedente"
        Me.btnPrecedente.Size = New System.Drawing.Size(40, 25)
        Me.btnPrecedente.TabIndex = 2
        Me.btnPrecedente.Text = "<"
        '
        'btnSuccessiva
        '
        Me.btnSuccessiva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuccessiva.Location = New System.Drawing.Point(278, 8)
        Me.btnSuccessiva.Name = "btnSuccessiva"
        Me.btnSuccessiva.Size = New System.Drawing.Size(40, 25)
        Me.btnSuccessiva.TabIndex = 3
        Me.btnSuccessiva.Text = ">"
        '
        'frmReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(900, 900)
        Me.Controls.Add(Me.anteprima)
        Me.Controls.Add(Me.pnlComandi)
        Me.MinimizeBox = False
        Me.Name = "frmReports"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa lavoro"
        Me.pnlComandi.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents anteprima As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents pnlComandi As System.Windows.Forms.Panel
    Friend WithEvents btnStampa As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnChiudi As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnPrecedente As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSuccessiva As Janus.Windows.EditControls.UIButton
End Class
