<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttivita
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
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim cmbReparto_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttivita))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.chkDisabilitata = New Janus.Windows.EditControls.UICheckBox
        Me.chkInProduzione = New Janus.Windows.EditControls.UICheckBox
        Me.btnCancella = New Janus.Windows.EditControls.UIButton
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.btnSalva = New Janus.Windows.EditControls.UIButton
        Me.chkVerificaColli = New Janus.Windows.EditControls.UICheckBox
        Me.SequenzaUpDown = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkProponiSempre = New Janus.Windows.EditControls.UICheckBox
        Me.chkRichiestaColli = New Janus.Windows.EditControls.UICheckBox
        Me.cmbReparto = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.lblNoteReparto = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblReparto = New System.Windows.Forms.Label
        Me.edNoteAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.edDescrAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edCodiceAttivita = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.lbcIDCliente = New System.Windows.Forms.Label
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.edNoteReparto = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.edDescrReparto = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edCodiceReparto = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.cmbReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanel0.Id = New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(586, 285), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlContainer
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(586, 285)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.chkDisabilitata)
        Me.uiPanel0Container.Controls.Add(Me.chkInProduzione)
        Me.uiPanel0Container.Controls.Add(Me.btnCancella)
        Me.uiPanel0Container.Controls.Add(Me.btnAnnulla)
        Me.uiPanel0Container.Controls.Add(Me.btnSalva)
        Me.uiPanel0Container.Controls.Add(Me.chkVerificaColli)
        Me.uiPanel0Container.Controls.Add(Me.SequenzaUpDown)
        Me.uiPanel0Container.Controls.Add(Me.Label8)
        Me.uiPanel0Container.Controls.Add(Me.chkProponiSempre)
        Me.uiPanel0Container.Controls.Add(Me.chkRichiestaColli)
        Me.uiPanel0Container.Controls.Add(Me.cmbReparto)
        Me.uiPanel0Container.Controls.Add(Me.lblNoteReparto)
        Me.uiPanel0Container.Controls.Add(Me.Label4)
        Me.uiPanel0Container.Controls.Add(Me.lblReparto)
        Me.uiPanel0Container.Controls.Add(Me.edNoteAttivita)
        Me.uiPanel0Container.Controls.Add(Me.lblDescrizione)
        Me.uiPanel0Container.Controls.Add(Me.edDescrAttivita)
        Me.uiPanel0Container.Controls.Add(Me.edCodiceAttivita)
        Me.uiPanel0Container.Controls.Add(Me.lblNote)
        Me.uiPanel0Container.Controls.Add(Me.lbcIDCliente)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(584, 283)
        Me.uiPanel0Container.TabIndex = 0
        '
        'chkDisabilitata
        '
        Me.chkDisabilitata.BackColor = System.Drawing.Color.Transparent
        Me.chkDisabilitata.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisabilitata.Location = New System.Drawing.Point(158, 110)
        Me.chkDisabilitata.Name = "chkDisabilitata"
        Me.chkDisabilitata.Size = New System.Drawing.Size(103, 23)
        Me.chkDisabilitata.TabIndex = 26
        Me.chkDisabilitata.Text = "Disabilitata"
        Me.chkDisabilitata.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkInProduzione
        '
        Me.chkInProduzione.BackColor = System.Drawing.Color.Transparent
        Me.chkInProduzione.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInProduzione.Location = New System.Drawing.Point(344, 83)
        Me.chkInProduzione.Name = "chkInProduzione"
        Me.chkInProduzione.Size = New System.Drawing.Size(107, 23)
        Me.chkInProduzione.TabIndex = 25
        Me.chkInProduzione.Text = "In Produzione"
        Me.chkInProduzione.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Image = My.Resources.Resources.DeleteHS
        Me.btnCancella.Location = New System.Drawing.Point(393, 245)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(84, 23)
        Me.btnCancella.TabIndex = 7
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(483, 245)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 23)
        Me.btnAnnulla.TabIndex = 6
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Image = My.Resources.Resources.saveHS
        Me.btnSalva.Location = New System.Drawing.Point(303, 245)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(84, 23)
        Me.btnSalva.TabIndex = 5
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'chkVerificaColli
        '
        Me.chkVerificaColli.BackColor = System.Drawing.Color.Transparent
        Me.chkVerificaColli.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVerificaColli.Location = New System.Drawing.Point(460, 115)
        Me.chkVerificaColli.Name = "chkVerificaColli"
        Me.chkVerificaColli.Size = New System.Drawing.Size(107, 23)
        Me.chkVerificaColli.TabIndex = 24
        Me.chkVerificaColli.Text = "VerificaColli"
        Me.chkVerificaColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'SequenzaUpDown
        '
        Me.SequenzaUpDown.Increment = 10
        Me.SequenzaUpDown.Location = New System.Drawing.Point(85, 84)
        Me.SequenzaUpDown.Maximum = 10000000
        Me.SequenzaUpDown.Minimum = -10000000
        Me.SequenzaUpDown.Name = "SequenzaUpDown"
        Me.SequenzaUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SequenzaUpDown.TabIndex = 22
        Me.SequenzaUpDown.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.SequenzaUpDown.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(13, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Sequenza:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkProponiSempre
        '
        Me.chkProponiSempre.BackColor = System.Drawing.Color.Transparent
        Me.chkProponiSempre.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProponiSempre.Location = New System.Drawing.Point(158, 81)
        Me.chkProponiSempre.Name = "chkProponiSempre"
        Me.chkProponiSempre.Size = New System.Drawing.Size(103, 23)
        Me.chkProponiSempre.TabIndex = 21
        Me.chkProponiSempre.Text = "Proponi Sempre"
        Me.chkProponiSempre.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkRichiestaColli
        '
        Me.chkRichiestaColli.BackColor = System.Drawing.Color.Transparent
        Me.chkRichiestaColli.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRichiestaColli.Location = New System.Drawing.Point(344, 115)
        Me.chkRichiestaColli.Name = "chkRichiestaColli"
        Me.chkRichiestaColli.Size = New System.Drawing.Size(107, 23)
        Me.chkRichiestaColli.TabIndex = 20
        Me.chkRichiestaColli.Text = " Richiedi Colli"
        Me.chkRichiestaColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'cmbReparto
        '
        cmbReparto_DesignTimeLayout.LayoutString = resources.GetString("cmbReparto_DesignTimeLayout.LayoutString")
        Me.cmbReparto.DesignTimeLayout = cmbReparto_DesignTimeLayout
        Me.cmbReparto.Location = New System.Drawing.Point(344, 16)
        Me.cmbReparto.Name = "cmbReparto"
        Me.cmbReparto.SelectedIndex = -1
        Me.cmbReparto.SelectedItem = Nothing
        Me.cmbReparto.Size = New System.Drawing.Size(228, 20)
        Me.cmbReparto.TabIndex = 17
        Me.cmbReparto.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.cmbReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblNoteReparto
        '
        Me.lblNoteReparto.AutoSize = True
        Me.lblNoteReparto.BackColor = System.Drawing.Color.Transparent
        Me.lblNoteReparto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoteReparto.Location = New System.Drawing.Point(88, 207)
        Me.lblNoteReparto.Name = "lblNoteReparto"
        Me.lblNoteReparto.Size = New System.Drawing.Size(22, 13)
        Me.lblNoteReparto.TabIndex = 16
        Me.lblNoteReparto.Text = "     "
        Me.lblNoteReparto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 207)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Note Reparto:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReparto
        '
        Me.lblReparto.AutoSize = True
        Me.lblReparto.BackColor = System.Drawing.Color.Transparent
        Me.lblReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReparto.Location = New System.Drawing.Point(282, 18)
        Me.lblReparto.Name = "lblReparto"
        Me.lblReparto.Size = New System.Drawing.Size(56, 13)
        Me.lblReparto.TabIndex = 11
        Me.lblReparto.Text = "Reparto:"
        Me.lblReparto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteAttivita
        '
        Me.edNoteAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteAttivita.BackColor = System.Drawing.Color.White
        Me.edNoteAttivita.Location = New System.Drawing.Point(85, 144)
        Me.edNoteAttivita.MaxLength = 255
        Me.edNoteAttivita.Multiline = True
        Me.edNoteAttivita.Name = "edNoteAttivita"
        Me.edNoteAttivita.Size = New System.Drawing.Size(487, 48)
        Me.edNoteAttivita.TabIndex = 3
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Location = New System.Drawing.Point(14, 53)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(65, 13)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Descrizione:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrAttivita
        '
        Me.edDescrAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrAttivita.BackColor = System.Drawing.Color.White
        Me.edDescrAttivita.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrAttivita.Location = New System.Drawing.Point(85, 49)
        Me.edDescrAttivita.MaxLength = 150
        Me.edDescrAttivita.Name = "edDescrAttivita"
        Me.edDescrAttivita.Size = New System.Drawing.Size(487, 20)
        Me.edDescrAttivita.TabIndex = 1
        Me.edDescrAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCodiceAttivita
        '
        Me.edCodiceAttivita.BackColor = System.Drawing.Color.White
        Me.edCodiceAttivita.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceAttivita.Location = New System.Drawing.Point(85, 14)
        Me.edCodiceAttivita.MaxLength = 20
        Me.edCodiceAttivita.Name = "edCodiceAttivita"
        Me.edCodiceAttivita.Size = New System.Drawing.Size(180, 21)
        Me.edCodiceAttivita.TabIndex = 0
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Location = New System.Drawing.Point(14, 144)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Note:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcIDCliente
        '
        Me.lbcIDCliente.AutoSize = True
        Me.lbcIDCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbcIDCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcIDCliente.Location = New System.Drawing.Point(14, 18)
        Me.lbcIDCliente.Name = "lbcIDCliente"
        Me.lbcIDCliente.Size = New System.Drawing.Size(47, 13)
        Me.lbcIDCliente.TabIndex = 0
        Me.lbcIDCliente.Text = "Codice:"
        Me.lbcIDCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'edNoteReparto
        '
        Me.edNoteReparto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteReparto.BackColor = System.Drawing.Color.White
        Me.edNoteReparto.Location = New System.Drawing.Point(77, 66)
        Me.edNoteReparto.MaxLength = 255
        Me.edNoteReparto.Multiline = True
        Me.edNoteReparto.Name = "edNoteReparto"
        Me.edNoteReparto.ReadOnly = True
        Me.edNoteReparto.Size = New System.Drawing.Size(498, 32)
        Me.edNoteReparto.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Descrizione:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrReparto
        '
        Me.edDescrReparto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrReparto.BackColor = System.Drawing.Color.White
        Me.edDescrReparto.Location = New System.Drawing.Point(77, 39)
        Me.edDescrReparto.MaxLength = 150
        Me.edDescrReparto.Name = "edDescrReparto"
        Me.edDescrReparto.Size = New System.Drawing.Size(498, 20)
        Me.edDescrReparto.TabIndex = 1
        '
        'edCodiceReparto
        '
        Me.edCodiceReparto.BackColor = System.Drawing.Color.White
        Me.edCodiceReparto.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Location = New System.Drawing.Point(77, 12)
        Me.edCodiceReparto.MaxLength = 20
        Me.edCodiceReparto.Name = "edCodiceReparto"
        Me.edCodiceReparto.ReadOnly = True
        Me.edCodiceReparto.Size = New System.Drawing.Size(180, 21)
        Me.edCodiceReparto.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Note:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Codice:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAttivita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 291)
        Me.Controls.Add(Me.uiPanel0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmAttivita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MODIFICA DATI ATTIVITA'"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        Me.uiPanel0Container.PerformLayout()
        CType(Me.cmbReparto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents lblReparto As System.Windows.Forms.Label
    Friend WithEvents edNoteAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edDescrAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCodiceAttivita As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lbcIDCliente As System.Windows.Forms.Label
    Friend WithEvents edNoteReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents edDescrReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCodiceReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblNoteReparto As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbReparto As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents SequenzaUpDown As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkProponiSempre As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkRichiestaColli As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkVerificaColli As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkInProduzione As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkDisabilitata As Janus.Windows.EditControls.UICheckBox
End Class
