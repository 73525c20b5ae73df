<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreaEtichette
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uipOperatore = New Janus.Windows.UI.Dock.UIPanel
        Me.uipOperatoreContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblPassword = New System.Windows.Forms.Label
        Me.edUtente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.btnCrea = New Janus.Windows.EditControls.UIButton
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblCliente = New System.Windows.Forms.Label
        Me.lblNome = New System.Windows.Forms.Label
        Me.lblCommessa = New System.Windows.Forms.Label
        Me.edQuantita = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipOperatore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipOperatore.SuspendLayout()
        Me.uipOperatoreContainer.SuspendLayout()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipOperatore.Id = New System.Guid("e2d8dedb-b0fd-4e24-b3f5-290a8bbbfec6")
        Me.UiPanelManager1.Panels.Add(Me.uipOperatore)
        Me.uiPanel0.Id = New System.Guid("a831e920-0abb-456b-ba5f-cb761e8e7a9f")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("a831e920-0abb-456b-ba5f-cb761e8e7a9f"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(588, 237), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("e2d8dedb-b0fd-4e24-b3f5-290a8bbbfec6"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(588, 111), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a831e920-0abb-456b-ba5f-cb761e8e7a9f"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("e2d8dedb-b0fd-4e24-b3f5-290a8bbbfec6"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uipOperatore
        '
        Me.uipOperatore.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipOperatore.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlArea
        Me.uipOperatore.InnerContainer = Me.uipOperatoreContainer
        Me.uipOperatore.Location = New System.Drawing.Point(3, 240)
        Me.uipOperatore.Name = "uipOperatore"
        Me.uipOperatore.Size = New System.Drawing.Size(588, 111)
        Me.uipOperatore.TabIndex = 4
        Me.uipOperatore.Text = "Panel 1"
        '
        'uipOperatoreContainer
        '
        Me.uipOperatoreContainer.Controls.Add(Me.lblPassword)
        Me.uipOperatoreContainer.Controls.Add(Me.edUtente)
        Me.uipOperatoreContainer.Controls.Add(Me.Label4)
        Me.uipOperatoreContainer.Controls.Add(Me.edPassword)
        Me.uipOperatoreContainer.Controls.Add(Me.btnAnnulla)
        Me.uipOperatoreContainer.Controls.Add(Me.btnCrea)
        Me.uipOperatoreContainer.Location = New System.Drawing.Point(1, 5)
        Me.uipOperatoreContainer.Name = "uipOperatoreContainer"
        Me.uipOperatoreContainer.Size = New System.Drawing.Size(586, 105)
        Me.uipOperatoreContainer.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(14, 49)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(33, 14)
        Me.lblPassword.TabIndex = 25
        Me.lblPassword.Text = "Psw:"
        '
        'edUtente
        '
        Me.edUtente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edUtente.BackColor = System.Drawing.Color.White
        Me.edUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edUtente.Location = New System.Drawing.Point(57, 13)
        Me.edUtente.MaxLength = 255
        Me.edUtente.Name = "edUtente"
        Me.edUtente.Size = New System.Drawing.Size(369, 23)
        Me.edUtente.TabIndex = 0
        Me.edUtente.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edUtente.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Utente:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edPassword
        '
        Me.edPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPassword.Location = New System.Drawing.Point(57, 43)
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(369, 22)
        Me.edPassword.TabIndex = 1
        Me.edPassword.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edPassword.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(455, 72)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(103, 25)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnCrea
        '
        Me.btnCrea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCrea.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCrea.Image = My.Resources.Resources.barcode
        Me.btnCrea.ImageSize = New System.Drawing.Size(48, 32)
        Me.btnCrea.Location = New System.Drawing.Point(455, 13)
        Me.btnCrea.Name = "btnCrea"
        Me.btnCrea.Size = New System.Drawing.Size(103, 48)
        Me.btnCrea.TabIndex = 2
        Me.btnCrea.Text = "Crea"
        Me.btnCrea.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnCrea.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlArea
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(588, 237)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.lblCliente)
        Me.uiPanel0Container.Controls.Add(Me.lblNome)
        Me.uiPanel0Container.Controls.Add(Me.lblCommessa)
        Me.uiPanel0Container.Controls.Add(Me.edQuantita)
        Me.uiPanel0Container.Controls.Add(Me.Label2)
        Me.uiPanel0Container.Controls.Add(Me.lblDescrizione)
        Me.uiPanel0Container.Controls.Add(Me.edDescrizione)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(586, 235)
        Me.uiPanel0Container.TabIndex = 0
        '
        'lblCliente
        '
        Me.lblCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(13, 38)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(537, 19)
        Me.lblCliente.TabIndex = 26
        Me.lblCliente.Text = "CLIENTE"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNome
        '
        Me.lblNome.AutoSize = True
        Me.lblNome.BackColor = System.Drawing.Color.Transparent
        Me.lblNome.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.Location = New System.Drawing.Point(188, 45)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(34, 13)
        Me.lblNome.TabIndex = 23
        Me.lblNome.Text = "Nome"
        '
        'lblCommessa
        '
        Me.lblCommessa.BackColor = System.Drawing.Color.Transparent
        Me.lblCommessa.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommessa.Location = New System.Drawing.Point(13, 11)
        Me.lblCommessa.Name = "lblCommessa"
        Me.lblCommessa.Size = New System.Drawing.Size(537, 19)
        Me.lblCommessa.TabIndex = 25
        Me.lblCommessa.Text = "COMMESSA"
        Me.lblCommessa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'edQuantita
        '
        Me.edQuantita.DecimalDigits = 0
        Me.edQuantita.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edQuantita.Location = New System.Drawing.Point(124, 89)
        Me.edQuantita.Name = "edQuantita"
        Me.edQuantita.Size = New System.Drawing.Size(93, 27)
        Me.edQuantita.TabIndex = 0
        Me.edQuantita.Text = "0"
        Me.edQuantita.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.edQuantita.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Quantita :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(56, 138)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(52, 14)
        Me.lblDescrizione.TabIndex = 23
        Me.lblDescrizione.Text = "Descriz.:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrizione
        '
        Me.edDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrizione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrizione.Location = New System.Drawing.Point(124, 138)
        Me.edDescrizione.MaxLength = 80
        Me.edDescrizione.Multiline = True
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(342, 39)
        Me.edDescrizione.TabIndex = 1
        Me.edDescrizione.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.edDescrizione.VisualStyleManager = Me.VisualStyleManager1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmCreaEtichette
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 354)
        Me.ControlBox = False
        Me.Controls.Add(Me.uiPanel0)
        Me.Controls.Add(Me.uipOperatore)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCreaEtichette"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Crea Etichette"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipOperatore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipOperatore.ResumeLayout(False)
        Me.uipOperatoreContainer.ResumeLayout(False)
        Me.uipOperatoreContainer.PerformLayout()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        Me.uiPanel0Container.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edQuantita As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents uipOperatore As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipOperatoreContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents edUtente As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCrea As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents lblCommessa As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents lblNome As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
End Class
