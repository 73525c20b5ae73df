<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambioStatoAttivita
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
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uipLavoro = New Janus.Windows.UI.Dock.UIPanel
        Me.uipLavoroContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblLavoro = New System.Windows.Forms.Label
        Me.uipCommand = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblPassword = New System.Windows.Forms.Label
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.btnSalva = New Janus.Windows.EditControls.UIButton
        Me.edUtente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.uipDatiAttivita = New Janus.Windows.UI.Dock.UIPanel
        Me.uipDatiAttivitaContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.cmbOperatore = New Janus.Windows.EditControls.UIComboBox
        Me.lblOperatorePreferenziale = New System.Windows.Forms.Label
        Me.lblAttivita = New System.Windows.Forms.Label
        Me.edNoteAmministrative = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.edMinuti = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.edOre = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.edColliScaricati = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.btnScaricaColli = New Janus.Windows.EditControls.UIButton
        Me.cmbStato = New Janus.Windows.EditControls.UIComboBox
        Me.btnInserisciColli = New Janus.Windows.EditControls.UIButton
        Me.lblNote = New System.Windows.Forms.Label
        Me.edNoteOperatore = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edColliCaricati = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbcIDCliente = New System.Windows.Forms.Label
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipLavoro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipLavoro.SuspendLayout()
        Me.uipLavoroContainer.SuspendLayout()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCommand.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.uipDatiAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipDatiAttivita.SuspendLayout()
        Me.uipDatiAttivitaContainer.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.uipLavoro.Id = New System.Guid("ce84df44-5885-49de-9770-bd7c00952530")
        Me.UiPanelManager1.Panels.Add(Me.uipLavoro)
        Me.uipCommand.Id = New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e")
        Me.UiPanelManager1.Panels.Add(Me.uipCommand)
        Me.uipDatiAttivita.Id = New System.Guid("e68191c2-94ba-4f48-bb05-36b758033f03")
        Me.UiPanelManager1.Panels.Add(Me.uipDatiAttivita)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("ce84df44-5885-49de-9770-bd7c00952530"), Janus.Windows.UI.Dock.PanelDockStyle.Top, New System.Drawing.Size(623, 92), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("e68191c2-94ba-4f48-bb05-36b758033f03"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(623, 541), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(623, 91), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("ce84df44-5885-49de-9770-bd7c00952530"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("e68191c2-94ba-4f48-bb05-36b758033f03"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uipLavoro
        '
        Me.uipLavoro.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipLavoro.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipLavoro.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipLavoro.InnerContainer = Me.uipLavoroContainer
        Me.uipLavoro.Location = New System.Drawing.Point(3, 3)
        Me.uipLavoro.Name = "uipLavoro"
        Me.uipLavoro.Size = New System.Drawing.Size(623, 92)
        Me.uipLavoro.TabIndex = 4
        Me.uipLavoro.TabStop = False
        Me.uipLavoro.Text = "Lavoro / Attività"
        '
        'uipLavoroContainer
        '
        Me.uipLavoroContainer.BackColor = System.Drawing.Color.PaleTurquoise
        Me.uipLavoroContainer.Controls.Add(Me.lblLavoro)
        Me.uipLavoroContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipLavoroContainer.Name = "uipLavoroContainer"
        Me.uipLavoroContainer.Size = New System.Drawing.Size(621, 86)
        Me.uipLavoroContainer.TabIndex = 0
        Me.uipLavoroContainer.TabStop = False
        '
        'lblLavoro
        '
        Me.lblLavoro.BackColor = System.Drawing.Color.Transparent
        Me.lblLavoro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLavoro.Location = New System.Drawing.Point(0, 0)
        Me.lblLavoro.Name = "lblLavoro"
        Me.lblLavoro.Size = New System.Drawing.Size(621, 86)
        Me.lblLavoro.TabIndex = 23
        Me.lblLavoro.Text = "LAVORO"
        Me.lblLavoro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'uipCommand
        '
        Me.uipCommand.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipCommand.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
        Me.uipCommand.InnerContainer = Me.uiPanel0Container
        Me.uipCommand.Location = New System.Drawing.Point(3, 636)
        Me.uipCommand.Name = "uipCommand"
        Me.uipCommand.Size = New System.Drawing.Size(623, 91)
        Me.uipCommand.TabIndex = 4
        Me.uipCommand.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.lblPassword)
        Me.uiPanel0Container.Controls.Add(Me.edPassword)
        Me.uiPanel0Container.Controls.Add(Me.btnAnnulla)
        Me.uiPanel0Container.Controls.Add(Me.btnSalva)
        Me.uiPanel0Container.Controls.Add(Me.edUtente)
        Me.uiPanel0Container.Controls.Add(Me.Label4)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 5)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(621, 85)
        Me.uiPanel0Container.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(24, 51)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(33, 14)
        Me.lblPassword.TabIndex = 27
        Me.lblPassword.Text = "Psw:"
        '
        'edPassword
        '
        Me.edPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPassword.Location = New System.Drawing.Point(75, 47)
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(371, 22)
        Me.edPassword.TabIndex = 1
        Me.edPassword.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(477, 47)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(103, 24)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.Image = My.Resources.Resources.bottone_ok_24
        Me.btnSalva.Location = New System.Drawing.Point(477, 10)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(103, 32)
        Me.btnSalva.TabIndex = 2
        Me.btnSalva.Text = "OK"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'edUtente
        '
        Me.edUtente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edUtente.BackColor = System.Drawing.Color.White
        Me.edUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edUtente.Location = New System.Drawing.Point(75, 15)
        Me.edUtente.MaxLength = 255
        Me.edUtente.Name = "edUtente"
        Me.edUtente.Size = New System.Drawing.Size(371, 23)
        Me.edUtente.TabIndex = 0
        Me.edUtente.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Utente:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipDatiAttivita
        '
        Me.uipDatiAttivita.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipDatiAttivita.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipDatiAttivita.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipDatiAttivita.InnerContainer = Me.uipDatiAttivitaContainer
        Me.uipDatiAttivita.Location = New System.Drawing.Point(3, 95)
        Me.uipDatiAttivita.Name = "uipDatiAttivita"
        Me.uipDatiAttivita.Size = New System.Drawing.Size(623, 541)
        Me.uipDatiAttivita.TabIndex = 4
        Me.uipDatiAttivita.Text = "Attività"
        '
        'uipDatiAttivitaContainer
        '
        Me.uipDatiAttivitaContainer.Controls.Add(Me.cmbOperatore)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.lblOperatorePreferenziale)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.lblAttivita)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.edNoteAmministrative)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.Label8)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.Label7)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.edMinuti)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.edOre)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.Label6)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.edColliScaricati)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.btnScaricaColli)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.cmbStato)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.btnInserisciColli)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.lblNote)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.edNoteOperatore)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.edColliCaricati)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.lblDescrizione)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.Label5)
        Me.uipDatiAttivitaContainer.Controls.Add(Me.lbcIDCliente)
        Me.uipDatiAttivitaContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipDatiAttivitaContainer.Name = "uipDatiAttivitaContainer"
        Me.uipDatiAttivitaContainer.Size = New System.Drawing.Size(621, 539)
        Me.uipDatiAttivitaContainer.TabIndex = 0
        '
        'cmbOperatore
        '
        Me.cmbOperatore.BorderStyle = Janus.Windows.UI.BorderStyle.Flat
        Me.cmbOperatore.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbOperatore.ControlAppearance.HoverBaseColor = System.Drawing.Color.Transparent
        Me.cmbOperatore.ControlAppearance.HoverBlend = 1.0!
        Me.cmbOperatore.ControlAppearance.HoverBlendColor = System.Drawing.SystemColors.Window
        Me.cmbOperatore.DropListFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperatore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperatore.Location = New System.Drawing.Point(186, 53)
        Me.cmbOperatore.Name = "cmbOperatore"
        Me.cmbOperatore.Size = New System.Drawing.Size(263, 21)
        Me.cmbOperatore.TabIndex = 29
        Me.cmbOperatore.TextAlignment = Janus.Windows.EditControls.TextAlignment.Near
        '
        'lblOperatorePreferenziale
        '
        Me.lblOperatorePreferenziale.BackColor = System.Drawing.Color.Transparent
        Me.lblOperatorePreferenziale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperatorePreferenziale.Location = New System.Drawing.Point(81, 53)
        Me.lblOperatorePreferenziale.Name = "lblOperatorePreferenziale"
        Me.lblOperatorePreferenziale.Size = New System.Drawing.Size(99, 19)
        Me.lblOperatorePreferenziale.TabIndex = 28
        Me.lblOperatorePreferenziale.Text = "Oper. Prefer.:"
        Me.lblOperatorePreferenziale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAttivita
        '
        Me.lblAttivita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAttivita.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblAttivita.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAttivita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttivita.Location = New System.Drawing.Point(47, 15)
        Me.lblAttivita.Name = "lblAttivita"
        Me.lblAttivita.Size = New System.Drawing.Size(527, 29)
        Me.lblAttivita.TabIndex = 21
        Me.lblAttivita.Text = "ATTIVITA'"
        Me.lblAttivita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'edNoteAmministrative
        '
        Me.edNoteAmministrative.AcceptsReturn = True
        Me.edNoteAmministrative.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteAmministrative.BackColor = System.Drawing.Color.White
        Me.edNoteAmministrative.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNoteAmministrative.Location = New System.Drawing.Point(74, 362)
        Me.edNoteAmministrative.MaxLength = 255
        Me.edNoteAmministrative.Multiline = True
        Me.edNoteAmministrative.Name = "edNoteAmministrative"
        Me.edNoteAmministrative.ReadOnly = True
        Me.edNoteAmministrative.Size = New System.Drawing.Size(506, 75)
        Me.edNoteAmministrative.TabIndex = 8
        Me.edNoteAmministrative.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 370)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 39)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Note Amministr.:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(287, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 14)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = ":"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edMinuti
        '
        Me.edMinuti.DecimalDigits = 0
        Me.edMinuti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edMinuti.Location = New System.Drawing.Point(304, 141)
        Me.edMinuti.MaxLength = 2
        Me.edMinuti.Name = "edMinuti"
        Me.edMinuti.Size = New System.Drawing.Size(53, 23)
        Me.edMinuti.TabIndex = 2
        Me.edMinuti.Text = "0"
        Me.edMinuti.Value = CType(0, Byte)
        Me.edMinuti.ValueType = Janus.Windows.GridEX.NumericEditValueType.Byte
        '
        'edOre
        '
        Me.edOre.DecimalDigits = 0
        Me.edOre.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edOre.Location = New System.Drawing.Point(228, 141)
        Me.edOre.MaxLength = 2
        Me.edOre.Name = "edOre"
        Me.edOre.Size = New System.Drawing.Size(53, 23)
        Me.edOre.TabIndex = 1
        Me.edOre.Text = "0"
        Me.edOre.Value = CType(0, Byte)
        Me.edOre.ValueType = Janus.Windows.GridEX.NumericEditValueType.Byte
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(282, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 14)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = " / "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edColliScaricati
        '
        Me.edColliScaricati.DecimalDigits = 0
        Me.edColliScaricati.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edColliScaricati.Location = New System.Drawing.Point(304, 184)
        Me.edColliScaricati.Name = "edColliScaricati"
        Me.edColliScaricati.Size = New System.Drawing.Size(53, 23)
        Me.edColliScaricati.TabIndex = 4
        Me.edColliScaricati.TabStop = False
        Me.edColliScaricati.Text = "0"
        Me.edColliScaricati.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnScaricaColli
        '
        Me.btnScaricaColli.Enabled = False
        Me.btnScaricaColli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScaricaColli.Location = New System.Drawing.Point(453, 184)
        Me.btnScaricaColli.Name = "btnScaricaColli"
        Me.btnScaricaColli.Size = New System.Drawing.Size(83, 23)
        Me.btnScaricaColli.TabIndex = 6
        Me.btnScaricaColli.Text = "Scarica"
        Me.btnScaricaColli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmbStato
        '
        Me.cmbStato.BorderStyle = Janus.Windows.UI.BorderStyle.Flat
        Me.cmbStato.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbStato.ControlAppearance.HoverBaseColor = System.Drawing.Color.Transparent
        Me.cmbStato.ControlAppearance.HoverBlend = 1.0!
        Me.cmbStato.ControlAppearance.HoverBlendColor = System.Drawing.SystemColors.Window
        Me.cmbStato.DropListFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStato.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStato.Location = New System.Drawing.Point(186, 101)
        Me.cmbStato.Name = "cmbStato"
        Me.cmbStato.Size = New System.Drawing.Size(263, 21)
        Me.cmbStato.TabIndex = 0
        Me.cmbStato.TextAlignment = Janus.Windows.EditControls.TextAlignment.Near
        '
        'btnInserisciColli
        '
        Me.btnInserisciColli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisciColli.Location = New System.Drawing.Point(366, 184)
        Me.btnInserisciColli.Name = "btnInserisciColli"
        Me.btnInserisciColli.Size = New System.Drawing.Size(83, 23)
        Me.btnInserisciColli.TabIndex = 5
        Me.btnInserisciColli.Text = "Carica"
        Me.btnInserisciColli.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(6, 231)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(67, 39)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Note Operatore:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteOperatore
        '
        Me.edNoteOperatore.AcceptsReturn = True
        Me.edNoteOperatore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteOperatore.BackColor = System.Drawing.Color.White
        Me.edNoteOperatore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNoteOperatore.Location = New System.Drawing.Point(75, 231)
        Me.edNoteOperatore.MaxLength = 255
        Me.edNoteOperatore.Multiline = True
        Me.edNoteOperatore.Name = "edNoteOperatore"
        Me.edNoteOperatore.Size = New System.Drawing.Size(506, 123)
        Me.edNoteOperatore.TabIndex = 7
        '
        'edColliCaricati
        '
        Me.edColliCaricati.DecimalDigits = 0
        Me.edColliCaricati.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edColliCaricati.Location = New System.Drawing.Point(228, 184)
        Me.edColliCaricati.Name = "edColliCaricati"
        Me.edColliCaricati.Size = New System.Drawing.Size(53, 23)
        Me.edColliCaricati.TabIndex = 3
        Me.edColliCaricati.TabStop = False
        Me.edColliCaricati.Text = "0"
        Me.edColliCaricati.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(135, 146)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(80, 14)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Ore di lavoro:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(135, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 14)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Stato:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcIDCliente
        '
        Me.lbcIDCliente.AutoSize = True
        Me.lbcIDCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbcIDCliente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcIDCliente.Location = New System.Drawing.Point(81, 189)
        Me.lbcIDCliente.Name = "lbcIDCliente"
        Me.lbcIDCliente.Size = New System.Drawing.Size(141, 14)
        Me.lbcIDCliente.TabIndex = 0
        Me.lbcIDCliente.Text = "N. colli Caricati/Scaricati :"
        Me.lbcIDCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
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
        'frmCambioStatoAttivita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(629, 730)
        Me.ControlBox = False
        Me.Controls.Add(Me.uipDatiAttivita)
        Me.Controls.Add(Me.uipCommand)
        Me.Controls.Add(Me.uipLavoro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCambioStatoAttivita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CAMBIO STATO ATTIVITA'"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipLavoro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipLavoro.ResumeLayout(False)
        Me.uipLavoroContainer.ResumeLayout(False)
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCommand.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        Me.uiPanel0Container.PerformLayout()
        CType(Me.uipDatiAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipDatiAttivita.ResumeLayout(False)
        Me.uipDatiAttivitaContainer.ResumeLayout(False)
        Me.uipDatiAttivitaContainer.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uipCommand As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents edNoteOperatore As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lbcIDCliente As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents edColliCaricati As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents edUtente As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents uipDatiAttivita As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipDatiAttivitaContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipLavoro As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipLavoroContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents lblAttivita As System.Windows.Forms.Label
    Friend WithEvents lblLavoro As System.Windows.Forms.Label
    Friend WithEvents btnInserisciColli As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmbStato As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents btnScaricaColli As Janus.Windows.EditControls.UIButton
    Friend WithEvents edColliScaricati As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents edMinuti As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents edOre As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents edNoteAmministrative As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblOperatorePreferenziale As System.Windows.Forms.Label
    Friend WithEvents cmbOperatore As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
End Class
