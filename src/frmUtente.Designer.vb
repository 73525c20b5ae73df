<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtente
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtente))
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.btnCancella = New Janus.Windows.EditControls.UIButton
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.btnSalva = New Janus.Windows.EditControls.UIButton
        Me.UiTabUtente = New Janus.Windows.UI.Tab.UITab
        Me.uiTabDatiUtente = New Janus.Windows.UI.Tab.UITabPage
        Me.edCodice = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkInChiaro = New Janus.Windows.EditControls.UICheckBox
        Me.chkDisabilitato = New Janus.Windows.EditControls.UICheckBox
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX
        Me.comboTipo = New Janus.Windows.EditControls.UIComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.edNome = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edConfermaPsw = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblConfermaPsw = New System.Windows.Forms.Label
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.UiTabUtente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabUtente.SuspendLayout()
        Me.uiTabDatiUtente.SuspendLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.uiPanel0.Id = New System.Guid("6e1459d6-ab46-45ce-9f85-522ff2a5a3b2")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("6e1459d6-ab46-45ce-9f85-522ff2a5a3b2"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(586, 470), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("6e1459d6-ab46-45ce-9f85-522ff2a5a3b2"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseTabForm
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(586, 470)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.btnCancella)
        Me.uiPanel0Container.Controls.Add(Me.btnAnnulla)
        Me.uiPanel0Container.Controls.Add(Me.btnSalva)
        Me.uiPanel0Container.Controls.Add(Me.UiTabUtente)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(584, 468)
        Me.uiPanel0Container.TabIndex = 0
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Image = Global.StatoAttivita.My.Resources.Resources.DeleteHS
        Me.btnCancella.Location = New System.Drawing.Point(387, 438)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(84, 23)
        Me.btnCancella.TabIndex = 1
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(477, 438)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 23)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Image = Global.StatoAttivita.My.Resources.Resources.saveHS
        Me.btnSalva.Location = New System.Drawing.Point(297, 438)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(84, 23)
        Me.btnSalva.TabIndex = 0
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'UiTabUtente
        '
        Me.UiTabUtente.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiTabUtente.Location = New System.Drawing.Point(0, 0)
        Me.UiTabUtente.Name = "UiTabUtente"
        Me.UiTabUtente.Size = New System.Drawing.Size(584, 424)
        Me.UiTabUtente.TabIndex = 3
        Me.UiTabUtente.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabDatiUtente})
        Me.UiTabUtente.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2007
        '
        'uiTabDatiUtente
        '
        Me.uiTabDatiUtente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiTabDatiUtente.Controls.Add(Me.edCodice)
        Me.uiTabDatiUtente.Controls.Add(Me.Label1)
        Me.uiTabDatiUtente.Controls.Add(Me.chkInChiaro)
        Me.uiTabDatiUtente.Controls.Add(Me.chkDisabilitato)
        Me.uiTabDatiUtente.Controls.Add(Me.gridAttivita)
        Me.uiTabDatiUtente.Controls.Add(Me.comboTipo)
        Me.uiTabDatiUtente.Controls.Add(Me.Label10)
        Me.uiTabDatiUtente.Controls.Add(Me.edNome)
        Me.uiTabDatiUtente.Controls.Add(Me.edPassword)
        Me.uiTabDatiUtente.Controls.Add(Me.Label15)
        Me.uiTabDatiUtente.Controls.Add(Me.Label13)
        Me.uiTabDatiUtente.Controls.Add(Me.PictureBox1)
        Me.uiTabDatiUtente.Controls.Add(Me.Label12)
        Me.uiTabDatiUtente.Controls.Add(Me.Label11)
        Me.uiTabDatiUtente.Controls.Add(Me.Label2)
        Me.uiTabDatiUtente.Controls.Add(Me.edDescrizione)
        Me.uiTabDatiUtente.Controls.Add(Me.edConfermaPsw)
        Me.uiTabDatiUtente.Controls.Add(Me.Label4)
        Me.uiTabDatiUtente.Controls.Add(Me.Label7)
        Me.uiTabDatiUtente.Controls.Add(Me.lblConfermaPsw)
        Me.uiTabDatiUtente.Location = New System.Drawing.Point(1, 21)
        Me.uiTabDatiUtente.Name = "uiTabDatiUtente"
        Me.uiTabDatiUtente.Size = New System.Drawing.Size(582, 402)
        Me.uiTabDatiUtente.TabStop = True
        Me.uiTabDatiUtente.Text = "Utente"
        '
        'edCodice
        '
        Me.edCodice.BackColor = System.Drawing.Color.White
        Me.edCodice.Location = New System.Drawing.Point(125, 132)
        Me.edCodice.MaxLength = 150
        Me.edCodice.Name = "edCodice"
        Me.edCodice.Size = New System.Drawing.Size(399, 20)
        Me.edCodice.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(67, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Codice:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInChiaro
        '
        Me.chkInChiaro.BackColor = System.Drawing.Color.Transparent
        Me.chkInChiaro.Location = New System.Drawing.Point(340, 158)
        Me.chkInChiaro.Name = "chkInChiaro"
        Me.chkInChiaro.Size = New System.Drawing.Size(104, 23)
        Me.chkInChiaro.TabIndex = 22
        Me.chkInChiaro.Text = "Mostra in chiaro"
        '
        'chkDisabilitato
        '
        Me.chkDisabilitato.BackColor = System.Drawing.Color.Transparent
        Me.chkDisabilitato.Location = New System.Drawing.Point(340, 18)
        Me.chkDisabilitato.Name = "chkDisabilitato"
        Me.chkDisabilitato.Size = New System.Drawing.Size(104, 23)
        Me.chkDisabilitato.TabIndex = 21
        Me.chkDisabilitato.Text = "Disabilitato"
        '
        'gridAttivita
        '
        Me.gridAttivita.ColumnAutoResize = True
        GridEXLayout1.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = GridEXLayout1
        Me.gridAttivita.EmptyRows = True
        Me.gridAttivita.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridAttivita.GroupByBoxVisible = False
        Me.gridAttivita.Location = New System.Drawing.Point(11, 248)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.Size = New System.Drawing.Size(549, 140)
        Me.gridAttivita.TabIndex = 5
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'comboTipo
        '
        Me.comboTipo.Location = New System.Drawing.Point(125, 106)
        Me.comboTipo.Name = "comboTipo"
        Me.comboTipo.Size = New System.Drawing.Size(180, 20)
        Me.comboTipo.TabIndex = 2
        Me.comboTipo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(68, 110)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Tipologia :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNome
        '
        Me.edNome.BackColor = System.Drawing.Color.White
        Me.edNome.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNome.Location = New System.Drawing.Point(125, 21)
        Me.edNome.MaxLength = 20
        Me.edNome.Name = "edNome"
        Me.edNome.Size = New System.Drawing.Size(180, 20)
        Me.edNome.TabIndex = 0
        '
        'edPassword
        '
        Me.edPassword.BackColor = System.Drawing.Color.White
        Me.edPassword.Location = New System.Drawing.Point(125, 158)
        Me.edPassword.MaxLength = 150
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(180, 20)
        Me.edPassword.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(11, 79)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(550, 1)
        Me.Label15.TabIndex = 18
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(11, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(550, 1)
        Me.Label13.TabIndex = 16
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.StatoAttivita.My.Resources.Resources.Operatore_32
        Me.PictureBox1.Location = New System.Drawing.Point(11, 24)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 221)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(121, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Filtro per Attivita"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 16)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Accesso"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(59, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descrizione:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrizione
        '
        Me.edDescrizione.BackColor = System.Drawing.Color.White
        Me.edDescrizione.Location = New System.Drawing.Point(125, 47)
        Me.edDescrizione.MaxLength = 150
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(399, 20)
        Me.edDescrizione.TabIndex = 1
        '
        'edConfermaPsw
        '
        Me.edConfermaPsw.BackColor = System.Drawing.Color.White
        Me.edConfermaPsw.Location = New System.Drawing.Point(125, 184)
        Me.edConfermaPsw.MaxLength = 150
        Me.edConfermaPsw.Name = "edConfermaPsw"
        Me.edConfermaPsw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edConfermaPsw.Size = New System.Drawing.Size(180, 20)
        Me.edConfermaPsw.TabIndex = 4
        Me.edConfermaPsw.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(67, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(59, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Nome:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblConfermaPsw
        '
        Me.lblConfermaPsw.AutoSize = True
        Me.lblConfermaPsw.BackColor = System.Drawing.Color.Transparent
        Me.lblConfermaPsw.Location = New System.Drawing.Point(67, 188)
        Me.lblConfermaPsw.Name = "lblConfermaPsw"
        Me.lblConfermaPsw.Size = New System.Drawing.Size(58, 13)
        Me.lblConfermaPsw.TabIndex = 2
        Me.lblConfermaPsw.Text = "Conferma :"
        Me.lblConfermaPsw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblConfermaPsw.Visible = False
        '
        'frmUtente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 476)
        Me.Controls.Add(Me.uiPanel0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmUtente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MODIFICA DATI UTENTE"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.UiTabUtente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabUtente.ResumeLayout(False)
        Me.uiTabDatiUtente.ResumeLayout(False)
        Me.uiTabDatiUtente.PerformLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiTabUtente As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabDatiUtente As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents edNome As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edConfermaPsw As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblConfermaPsw As System.Windows.Forms.Label
    Friend WithEvents comboTipo As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gridAttivita As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkDisabilitato As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkInChiaro As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents edCodice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
