<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInserisciColli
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
        Dim UiColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim gridColli_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInserisciColli))
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipmain = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipCollo = New Janus.Windows.UI.Dock.UIPanel
        Me.uipColloContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnScarica = New Janus.Windows.EditControls.UIButton
        Me.edColliTotali = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnInserisci = New Janus.Windows.EditControls.UIButton
        Me.btnModifica = New Janus.Windows.EditControls.UIButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancella = New Janus.Windows.EditControls.UIButton
        Me.edColli = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.lblNrColli = New System.Windows.Forms.Label
        Me.edCodice = New Janus.Windows.GridEX.EditControls.EditBox
        Me.uipLavoro = New Janus.Windows.UI.Dock.UIPanel
        Me.uipLavoroContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.Label3 = New System.Windows.Forms.Label
        Me.gridColli = New Janus.Windows.GridEX.GridEX
        Me.ColliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label5 = New System.Windows.Forms.Label
        Me.uipCommand = New Janus.Windows.UI.Dock.UIPanel
        Me.uipCommandContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblPassword = New System.Windows.Forms.Label
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edUtente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.btnOK = New Janus.Windows.EditControls.UIButton
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipmain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipmain.SuspendLayout()
        CType(Me.uipCollo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCollo.SuspendLayout()
        Me.uipColloContainer.SuspendLayout()
        CType(Me.uipLavoro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipLavoro.SuspendLayout()
        Me.uipLavoroContainer.SuspendLayout()
        CType(Me.gridColli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCommand.SuspendLayout()
        Me.uipCommandContainer.SuspendLayout()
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
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Default
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipmain.Id = New System.Guid("7ce737f2-cc9f-453d-bfbc-0f7a99fb7a2b")
        Me.uipmain.StaticGroup = True
        Me.uipCollo.Id = New System.Guid("a2f842f5-1945-4cc2-979a-f767e114a48d")
        Me.uipmain.Panels.Add(Me.uipCollo)
        Me.uipLavoro.Id = New System.Guid("8ddbb3ab-16dd-44cf-b29b-127b8bed29a4")
        Me.uipmain.Panels.Add(Me.uipLavoro)
        Me.uipCommand.Id = New System.Guid("6b811f1c-b6db-406b-a648-a2488433318b")
        Me.uipmain.Panels.Add(Me.uipCommand)
        Me.UiPanelManager1.Panels.Add(Me.uipmain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("7ce737f2-cc9f-453d-bfbc-0f7a99fb7a2b"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(570, 606), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("a2f842f5-1945-4cc2-979a-f767e114a48d"), New System.Guid("7ce737f2-cc9f-453d-bfbc-0f7a99fb7a2b"), 173, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("8ddbb3ab-16dd-44cf-b29b-127b8bed29a4"), New System.Guid("7ce737f2-cc9f-453d-bfbc-0f7a99fb7a2b"), 271, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("6b811f1c-b6db-406b-a648-a2488433318b"), New System.Guid("7ce737f2-cc9f-453d-bfbc-0f7a99fb7a2b"), 88, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("7ce737f2-cc9f-453d-bfbc-0f7a99fb7a2b"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a2f842f5-1945-4cc2-979a-f767e114a48d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("8ddbb3ab-16dd-44cf-b29b-127b8bed29a4"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("6b811f1c-b6db-406b-a648-a2488433318b"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("0cc9c00d-16bb-413d-a1d4-b8dc18a1651c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        UiColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        UiColorScheme1.Name = "Scheme0"
        UiColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        UiColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(UiColorScheme1)
        '
        'uipmain
        '
        Me.uipmain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipmain.Location = New System.Drawing.Point(3, 3)
        Me.uipmain.Name = "uipmain"
        Me.uipmain.Size = New System.Drawing.Size(570, 606)
        Me.uipmain.TabIndex = 4
        Me.uipmain.Text = "Panel 0"
        '
        'uipCollo
        '
        Me.uipCollo.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipCollo.InnerContainer = Me.uipColloContainer
        Me.uipCollo.Location = New System.Drawing.Point(0, 0)
        Me.uipCollo.Name = "uipCollo"
        Me.uipCollo.Size = New System.Drawing.Size(570, 195)
        Me.uipCollo.TabIndex = 4
        Me.uipCollo.Text = "Gestione collo"
        '
        'uipColloContainer
        '
        Me.uipColloContainer.Controls.Add(Me.lblDescrizione)
        Me.uipColloContainer.Controls.Add(Me.edDescrizione)
        Me.uipColloContainer.Controls.Add(Me.btnScarica)
        Me.uipColloContainer.Controls.Add(Me.edColliTotali)
        Me.uipColloContainer.Controls.Add(Me.Label2)
        Me.uipColloContainer.Controls.Add(Me.btnInserisci)
        Me.uipColloContainer.Controls.Add(Me.btnModifica)
        Me.uipColloContainer.Controls.Add(Me.Label1)
        Me.uipColloContainer.Controls.Add(Me.btnCancella)
        Me.uipColloContainer.Controls.Add(Me.edColli)
        Me.uipColloContainer.Controls.Add(Me.lblNrColli)
        Me.uipColloContainer.Controls.Add(Me.edCodice)
        Me.uipColloContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipColloContainer.Name = "uipColloContainer"
        Me.uipColloContainer.Size = New System.Drawing.Size(568, 171)
        Me.uipColloContainer.TabIndex = 0
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(11, 51)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(52, 14)
        Me.lblDescrizione.TabIndex = 21
        Me.lblDescrizione.Text = "Descriz.:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrizione
        '
        Me.edDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrizione.Location = New System.Drawing.Point(66, 43)
        Me.edDescrizione.Multiline = True
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(361, 62)
        Me.edDescrizione.TabIndex = 20
        Me.edDescrizione.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'btnScarica
        '
        Me.btnScarica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScarica.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScarica.Location = New System.Drawing.Point(444, 15)
        Me.btnScarica.Name = "btnScarica"
        Me.btnScarica.Size = New System.Drawing.Size(98, 25)
        Me.btnScarica.TabIndex = 1
        Me.btnScarica.Text = "Scarica"
        Me.btnScarica.Visible = False
        Me.btnScarica.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'edColliTotali
        '
        Me.edColliTotali.DecimalDigits = 0
        Me.edColliTotali.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edColliTotali.Location = New System.Drawing.Point(290, 117)
        Me.edColliTotali.Name = "edColliTotali"
        Me.edColliTotali.ReadOnly = True
        Me.edColliTotali.Size = New System.Drawing.Size(93, 23)
        Me.edColliTotali.TabIndex = 19
        Me.edColliTotali.TabStop = False
        Me.edColliTotali.Text = "0"
        Me.edColliTotali.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(239, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 14)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Totali :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnInserisci
        '
        Me.btnInserisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInserisci.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInserisci.Location = New System.Drawing.Point(444, 15)
        Me.btnInserisci.Name = "btnInserisci"
        Me.btnInserisci.Size = New System.Drawing.Size(98, 25)
        Me.btnInserisci.TabIndex = 1
        Me.btnInserisci.Text = "Inserisci"
        Me.btnInserisci.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnModifica
        '
        Me.btnModifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifica.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModifica.Location = New System.Drawing.Point(444, 82)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(98, 25)
        Me.btnModifica.TabIndex = 2
        Me.btnModifica.Text = "Modifica"
        Me.btnModifica.Visible = False
        Me.btnModifica.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 14)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Codice:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancella.Location = New System.Drawing.Point(444, 51)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(98, 25)
        Me.btnCancella.TabIndex = 3
        Me.btnCancella.Text = "Rimuovi"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'edColli
        '
        Me.edColli.BackColor = System.Drawing.Color.Yellow
        Me.edColli.DecimalDigits = 0
        Me.edColli.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edColli.Location = New System.Drawing.Point(109, 117)
        Me.edColli.Name = "edColli"
        Me.edColli.ReadOnly = True
        Me.edColli.Size = New System.Drawing.Size(93, 23)
        Me.edColli.TabIndex = 16
        Me.edColli.TabStop = False
        Me.edColli.Text = "0"
        Me.edColli.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblNrColli
        '
        Me.lblNrColli.AutoSize = True
        Me.lblNrColli.BackColor = System.Drawing.Color.Transparent
        Me.lblNrColli.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNrColli.Location = New System.Drawing.Point(35, 122)
        Me.lblNrColli.Name = "lblNrColli"
        Me.lblNrColli.Size = New System.Drawing.Size(47, 14)
        Me.lblNrColli.TabIndex = 15
        Me.lblNrColli.Text = "Inseriti:"
        Me.lblNrColli.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edCodice
        '
        Me.edCodice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edCodice.BackColor = System.Drawing.Color.Yellow
        Me.edCodice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodice.Location = New System.Drawing.Point(66, 15)
        Me.edCodice.Name = "edCodice"
        Me.edCodice.Size = New System.Drawing.Size(361, 22)
        Me.edCodice.TabIndex = 0
        Me.edCodice.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        '
        'uipLavoro
        '
        Me.uipLavoro.InnerContainer = Me.uipLavoroContainer
        Me.uipLavoro.Location = New System.Drawing.Point(0, 199)
        Me.uipLavoro.Name = "uipLavoro"
        Me.uipLavoro.Size = New System.Drawing.Size(570, 305)
        Me.uipLavoro.TabIndex = 4
        Me.uipLavoro.TabStop = False
        Me.uipLavoro.Text = "Lista colli"
        '
        'uipLavoroContainer
        '
        Me.uipLavoroContainer.Controls.Add(Me.Label3)
        Me.uipLavoroContainer.Controls.Add(Me.gridColli)
        Me.uipLavoroContainer.Controls.Add(Me.Label5)
        Me.uipLavoroContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipLavoroContainer.Name = "uipLavoroContainer"
        Me.uipLavoroContainer.Size = New System.Drawing.Size(568, 281)
        Me.uipLavoroContainer.TabIndex = 0
        Me.uipLavoroContainer.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Yellow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(8, 265)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 9)
        Me.Label3.TabIndex = 22
        '
        'gridColli
        '
        Me.gridColli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridColli.DataSource = Me.ColliBindingSource
        gridColli_DesignTimeLayout.LayoutString = resources.GetString("gridColli_DesignTimeLayout.LayoutString")
        Me.gridColli.DesignTimeLayout = gridColli_DesignTimeLayout
        Me.gridColli.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gridColli.GroupByBoxVisible = False
        Me.gridColli.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridColli.Location = New System.Drawing.Point(0, 0)
        Me.gridColli.Name = "gridColli"
        Me.gridColli.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.gridColli.RowFormatStyle.FontSize = 9.0!
        Me.gridColli.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowCurrentArrow
        Me.gridColli.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridColli.Size = New System.Drawing.Size(568, 257)
        Me.gridColli.TabIndex = 0
        Me.gridColli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridColli.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 263)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(253, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Colli Inseriti/Modificati o Scaricati  in questa finestra"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipCommand
        '
        Me.uipCommand.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipCommand.InnerContainer = Me.uipCommandContainer
        Me.uipCommand.Location = New System.Drawing.Point(0, 508)
        Me.uipCommand.Name = "uipCommand"
        Me.uipCommand.Size = New System.Drawing.Size(570, 98)
        Me.uipCommand.TabIndex = 4
        Me.uipCommand.Text = "Panel 0"
        '
        'uipCommandContainer
        '
        Me.uipCommandContainer.Controls.Add(Me.lblPassword)
        Me.uipCommandContainer.Controls.Add(Me.edPassword)
        Me.uipCommandContainer.Controls.Add(Me.edUtente)
        Me.uipCommandContainer.Controls.Add(Me.Label4)
        Me.uipCommandContainer.Controls.Add(Me.btnAnnulla)
        Me.uipCommandContainer.Controls.Add(Me.btnOK)
        Me.uipCommandContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipCommandContainer.Name = "uipCommandContainer"
        Me.uipCommandContainer.Size = New System.Drawing.Size(568, 96)
        Me.uipCommandContainer.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(28, 51)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(33, 14)
        Me.lblPassword.TabIndex = 29
        Me.lblPassword.Text = "Psw:"
        '
        'edPassword
        '
        Me.edPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPassword.Location = New System.Drawing.Point(75, 51)
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(363, 22)
        Me.edPassword.TabIndex = 1
        Me.edPassword.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        '
        'edUtente
        '
        Me.edUtente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edUtente.BackColor = System.Drawing.Color.White
        Me.edUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edUtente.Location = New System.Drawing.Point(75, 16)
        Me.edUtente.MaxLength = 255
        Me.edUtente.Name = "edUtente"
        Me.edUtente.Size = New System.Drawing.Size(363, 23)
        Me.edUtente.TabIndex = 0
        Me.edUtente.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Utente:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(462, 63)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 25)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Image = My.Resources.Resources.bottone_ok_24
        Me.btnOK.Location = New System.Drawing.Point(462, 23)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 32)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'frmInserisciColli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(576, 612)
        Me.ControlBox = False
        Me.Controls.Add(Me.uipmain)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInserisciColli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserisci Colli"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipmain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipmain.ResumeLayout(False)
        CType(Me.uipCollo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCollo.ResumeLayout(False)
        Me.uipColloContainer.ResumeLayout(False)
        Me.uipColloContainer.PerformLayout()
        CType(Me.uipLavoro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipLavoro.ResumeLayout(False)
        Me.uipLavoroContainer.ResumeLayout(False)
        Me.uipLavoroContainer.PerformLayout()
        CType(Me.gridColli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCommand.ResumeLayout(False)
        Me.uipCommandContainer.ResumeLayout(False)
        Me.uipCommandContainer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uipmain As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uipCollo As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipColloContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipLavoro As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipLavoroContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipCommand As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipCommandContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents edCodice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblNrColli As System.Windows.Forms.Label
    Friend WithEvents gridColli As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnModifica As Janus.Windows.EditControls.UIButton
    Friend WithEvents ColliBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnInserisci As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents edColliTotali As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnScarica As Janus.Windows.EditControls.UIButton
    Friend WithEvents edUtente As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents edColli As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
End Class
