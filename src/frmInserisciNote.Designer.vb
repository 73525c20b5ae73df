<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInserisciNote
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInserisciNote))
        Dim gridCommenti_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.gridCommenti = New Janus.Windows.GridEX.GridEX
        Me.lblNota = New System.Windows.Forms.Label
        Me.edNote = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.edUtente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnInserisci = New Janus.Windows.EditControls.UIButton
        Me.btnChiudi = New Janus.Windows.EditControls.UIButton
        CType(Me.gridCommenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridCommenti
        '
        Me.gridCommenti.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gridCommenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        gridCommenti_DesignTimeLayout.LayoutString = resources.GetString("gridCommenti_DesignTimeLayout.LayoutString")
        Me.gridCommenti.DesignTimeLayout = gridCommenti_DesignTimeLayout
        Me.gridCommenti.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridCommenti.Location = New System.Drawing.Point(12, 12)
        Me.gridCommenti.Name = "gridCommenti"
        Me.gridCommenti.Size = New System.Drawing.Size(576, 220)
        Me.gridCommenti.TabIndex = 0
        '
        'lblNota
        '
        Me.lblNota.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.lblNota.AutoSize = True
        Me.lblNota.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNota.Location = New System.Drawing.Point(12, 240)
        Me.lblNota.Name = "lblNota"
        Me.lblNota.Size = New System.Drawing.Size(110, 14)
        Me.lblNota.TabIndex = 1
        Me.lblNota.Text = "Nuovo commento:"
        '
        'edNote
        '
        Me.edNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNote.Location = New System.Drawing.Point(12, 258)
        Me.edNote.MaxLength = 500
        Me.edNote.Multiline = True
        Me.edNote.Name = "edNote"
        Me.edNote.Size = New System.Drawing.Size(576, 90)
        Me.edNote.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 362)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Utente:"
        '
        'edUtente
        '
        Me.edUtente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.edUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edUtente.Location = New System.Drawing.Point(66, 358)
        Me.edUtente.MaxLength = 255
        Me.edUtente.Name = "edUtente"
        Me.edUtente.Size = New System.Drawing.Size(250, 23)
        Me.edUtente.TabIndex = 4
        '
        'lblPassword
        '
        Me.lblPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(12, 391)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(33, 14)
        Me.lblPassword.TabIndex = 5
        Me.lblPassword.Text = "Psw:"
        '
        'edPassword
        '
        Me.edPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.edPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPassword.Location = New System.Drawing.Point(66, 387)
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(250, 22)
        Me.edPassword.TabIndex = 6
        '
        'btnInserisci
        '
        Me.btnInserisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInserisci.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.Location = New System.Drawing.Point(386, 420)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(98, 25)
        Me.btnInserisci.TabIndex = 7
        Me.btnInserisci.Text = "Inserisci"
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(490, 420)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(98, 25)
        Me.btnChiudi.TabIndex = 8
        Me.btnChiudi.Text = "Chiudi"
        '
        'frmInserisciNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(600, 457)
        Me.Controls.Add(Me.gridCommenti)
        Me.Controls.Add(Me.lblNota)
        Me.Controls.Add(Me.edNote)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.edUtente)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.edPassword)
        Me.Controls.Add(Me.btnInserisci)
        Me.Controls.Add(Me.btnChiudi)
        Me.MinimizeBox = False
        Me.Name = "frmInserisciNote"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Annotazioni"
        CType(Me.gridCommenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridCommenti As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblNota As System.Windows.Forms.Label
    Friend WithEvents edNote As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edUtente As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnInserisci As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnChiudi As Janus.Windows.EditControls.UIButton
End Class
