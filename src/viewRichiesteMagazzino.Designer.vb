<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewRichiesteMagazzino
    Inherits StatoAttivita.viewBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it in the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewRichiesteMagazzino))
        Dim grdMovimenti_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim grdEsporta_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.uiTab = New Janus.Windows.UI.Tab.UITab
        Me.uiTabRichiesta = New Janus.Windows.UI.Tab.UITabPage
        Me.chkScaduto = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.edGiacenza = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.edQta = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.cmdConferma = New Janus.Windows.EditControls.UIButton
        Me.cmbUM = New Janus.Windows.EditControls.UIComboBox
        Me.edNote = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edBarcode = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnCercaArticolo = New Janus.Windows.EditControls.UIButton
        Me.edCodice = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblUM = New System.Windows.Forms.Label
        Me.lblGiacenza = New System.Windows.Forms.Label
        Me.lblQuantita = New System.Windows.Forms.Label
        Me.lblNote = New System.Windows.Forms.Label
        Me.lblBarcode = New System.Windows.Forms.Label
        Me.lblDescrizione = New System.Windows.Forms.Label
        Me.lblArticolo = New System.Windows.Forms.Label
        Me.uiTabControllo = New Janus.Windows.UI.Tab.UITabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.ccEliminaMovimenti = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.btnEliminaFinoA = New Janus.Windows.EditControls.UIButton
        Me.btnElimina = New Janus.Windows.EditControls.UIButton
        Me.grdMovimenti = New Janus.Windows.GridEX.GridEX
        Me.edRichiesteArticolo = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.uiTabEsporta = New Janus.Windows.UI.Tab.UITabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnAcquisisci = New Janus.Windows.EditControls.UIButton
        Me.grdEsporta = New Janus.Windows.GridEX.GridEX
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.uiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTab.SuspendLayout()
        Me.uiTabRichiesta.SuspendLayout()
        Me.uiTabControllo.SuspendLayout()
        CType(Me.grdMovimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTabEsporta.SuspendLayout()
        CType(Me.grdEsporta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Never
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Redock
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Dotted
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseTabForeColor
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelProva)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(1002, 627), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Size = New System.Drawing.Size(1002, 627)
        Me.uiPanelProva.Text = "Richieste Materiale"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.uiTab)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(1000, 603)
        '
        'uiTab
        '
        Me.uiTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiTab.Location = New System.Drawing.Point(0, 0)
        Me.uiTab.Name = "uiTab"
        Me.uiTab.PanelFormatStyle.FontBold = Janus.Windows.UI.TriState.True
        Me.uiTab.Size = New System.Drawing.Size(1000, 603)
        Me.uiTab.TabIndex = 0
        Me.uiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabRichiesta, Me.uiTabControllo, Me.uiTabEsporta})
        Me.uiTab.TabsStateStyles.FormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uiTab.TabsStateStyles.SelectedFormatStyle.FontBold = Janus.Windows.UI.TriState.False
        Me.uiTab.TabStripFormatStyle.FontBold = Janus.Windows.UI.TriState.False
        Me.uiTab.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiTabRichiesta
        '
        Me.uiTabRichiesta.Controls.Add(Me.chkScaduto)
        Me.uiTabRichiesta.Controls.Add(Me.Label2)
        Me.uiTabRichiesta.Controls.Add(Me.edGiacenza)
        Me.uiTabRichiesta.Controls.Add(Me.edQta)
        Me.uiTabRichiesta.Controls.Add(Me.cmdConferma)
        Me.uiTabRichiesta.Controls.Add(Me.cmbUM)
        Me.uiTabRichiesta.Controls.Add(Me.edNote)
        Me.uiTabRichiesta.Controls.Add(Me.edBarcode)
        Me.uiTabRichiesta.Controls.Add(Me.edDescrizione)
        Me.uiTabRichiesta.Controls.Add(Me.btnCercaArticolo)
        Me.uiTabRichiesta.Controls.Add(Me.edCodice)
        Me.uiTabRichiesta.Controls.Add(Me.lblUM)
        Me.uiTabRichiesta.Controls.Add(Me.lblGiacenza)
        Me.uiTabRichiesta.Controls.Add(Me.lblQuantita)
        Me.uiTabRichiesta.Controls.Add(Me.lblNote)
        Me.uiTabRichiesta.Controls.Add(Me.lblBarcode)
        Me.uiTabRichiesta.Controls.Add(Me.lblDescrizione)
        Me.uiTabRichiesta.Controls.Add(Me.lblArticolo)
        Me.uiTabRichiesta.Key = "Richiedi"
        Me.uiTabRichiesta.Location = New System.Drawing.Point(1, 24)
        Me.uiTabRichiesta.Name = "uiTabRichiesta"
        Me.uiTabRichiesta.Size = New System.Drawing.Size(998, 578)
        Me.uiTabRichiesta.TabStop = True
        Me.uiTabRichiesta.Text = "Richiedi"
        '
        'chkScaduto
        '
        Me.chkScaduto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkScaduto.BackColor = System.Drawing.Color.Transparent
        Me.chkScaduto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkScaduto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkScaduto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkScaduto.Location = New System.Drawing.Point(180, 409)
        Me.chkScaduto.Name = "chkScaduto"
        Me.chkScaduto.Size = New System.Drawing.Size(142, 17)
        Me.chkScaduto.TabIndex = 40
        Me.chkScaduto.Text = "Art. Scaduto"
        Me.chkScaduto.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(450, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 19)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Richiedi Materiale"
        '
        'edGiacenza
        '
        Me.edGiacenza.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.edGiacenza.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.edGiacenza.DecimalDigits = 1
        Me.edGiacenza.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edGiacenza.Location = New System.Drawing.Point(247, 362)
        Me.edGiacenza.Name = "edGiacenza"
        Me.edGiacenza.ReadOnly = True
        Me.edGiacenza.Size = New System.Drawing.Size(154, 27)
        Me.edGiacenza.TabIndex = 38
        Me.edGiacenza.TabStop = False
        Me.edGiacenza.Text = "0,0"
        Me.edGiacenza.Value = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.edGiacenza.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.OfficeSilver2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'edQta
        '
        Me.edQta.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.edQta.DecimalDigits = 1
        Me.edQta.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edQta.Location = New System.Drawing.Point(247, 318)
        Me.edQta.Name = "edQta"
        Me.edQta.Size = New System.Drawing.Size(154, 27)
        Me.edQta.TabIndex = 28
        Me.edQta.Text = "0,0"
        Me.edQta.Value = New Decimal(New Integer() {0, 0, 0, 65536})
        Me.edQta.VisualStyleManager = Me.VisualStyleManager1
        '
        'cmdConferma
        '
        Me.cmdConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdConferma.Image = Global.StatoAttivita.My.Resources.Resources.Nuova_Bolla_32_32
        Me.cmdConferma.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.cmdConferma.ImageSize = New System.Drawing.Size(32, 32)
        Me.cmdConferma.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Bottom
        Me.cmdConferma.Location = New System.Drawing.Point(752, 476)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(70, 62)
        Me.cmdConferma.TabIndex = 30
        Me.cmdConferma.Text = "Conferma"
        Me.cmdConferma.VisualStyleManager = Me.VisualStyleManager1
        '
        'cmbUM
        '
        Me.cmbUM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbUM.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmbUM.BorderStyle = Janus.Windows.UI.BorderStyle.Sunken
        Me.cmbUM.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbUM.Location = New System.Drawing.Point(615, 163)
        Me.cmbUM.Name = "cmbUM"
        Me.cmbUM.Size = New System.Drawing.Size(207, 23)
        Me.cmbUM.TabIndex = 37
        Me.cmbUM.VisualStyleManager = Me.VisualStyleManager1
        '
        'edNote
        '
        Me.edNote.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.edNote.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNote.Location = New System.Drawing.Point(247, 205)
        Me.edNote.MaxLength = 255
        Me.edNote.Multiline = True
        Me.edNote.Name = "edNote"
        Me.edNote.Size = New System.Drawing.Size(575, 94)
        Me.edNote.TabIndex = 26
        Me.edNote.VisualStyleManager = Me.VisualStyleManager1
        '
        'edBarcode
        '
        Me.edBarcode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.edBarcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edBarcode.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edBarcode.Location = New System.Drawing.Point(246, 163)
        Me.edBarcode.Name = "edBarcode"
        Me.edBarcode.Size = New System.Drawing.Size(155, 23)
        Me.edBarcode.TabIndex = 36
        Me.edBarcode.VisualStyleManager = Me.VisualStyleManager1
        '
        'edDescrizione
        '
        Me.edDescrizione.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.edDescrizione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.edDescrizione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrizione.Location = New System.Drawing.Point(246, 123)
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(576, 23)
        Me.edDescrizione.TabIndex = 35
        Me.edDescrizione.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnCercaArticolo
        '
        Me.btnCercaArticolo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCercaArticolo.Icon = CType(resources.GetObject("btnCercaArticolo.Icon"), System.Drawing.Icon)
        Me.btnCercaArticolo.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnCercaArticolo.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCercaArticolo.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Bottom
        Me.btnCercaArticolo.Location = New System.Drawing.Point(772, 73)
        Me.btnCercaArticolo.Name = "btnCercaArticolo"
        Me.btnCercaArticolo.Size = New System.Drawing.Size(50, 35)
        Me.btnCercaArticolo.TabIndex = 24
        Me.btnCercaArticolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCodice
        '
        Me.edCodice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.edCodice.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodice.Location = New System.Drawing.Point(247, 78)
        Me.edCodice.Name = "edCodice"
        Me.edCodice.Size = New System.Drawing.Size(518, 27)
        Me.edCodice.TabIndex = 21
        Me.edCodice.Text = "<Inserisci Codice Articolo>"
        Me.edCodice.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblUM
        '
        Me.lblUM.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblUM.AutoSize = True
        Me.lblUM.BackColor = System.Drawing.Color.Transparent
        Me.lblUM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUM.Location = New System.Drawing.Point(484, 167)
        Me.lblUM.Name = "lblUM"
        Me.lblUM.Size = New System.Drawing.Size(125, 14)
        Me.lblUM.TabIndex = 34
        Me.lblUM.Text = "Unità di misura (Acq.)"
        '
        'lblGiacenza
        '
        Me.lblGiacenza.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblGiacenza.AutoSize = True
        Me.lblGiacenza.BackColor = System.Drawing.Color.Transparent
        Me.lblGiacenza.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiacenza.Location = New System.Drawing.Point(177, 371)
        Me.lblGiacenza.Name = "lblGiacenza"
        Me.lblGiacenza.Size = New System.Drawing.Size(54, 14)
        Me.lblGiacenza.TabIndex = 31
        Me.lblGiacenza.Text = "Giacenza"
        '
        'lblQuantita
        '
        Me.lblQuantita.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblQuantita.AutoSize = True
        Me.lblQuantita.BackColor = System.Drawing.Color.Transparent
        Me.lblQuantita.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantita.Location = New System.Drawing.Point(177, 325)
        Me.lblQuantita.Name = "lblQuantita"
        Me.lblQuantita.Size = New System.Drawing.Size(54, 14)
        Me.lblQuantita.TabIndex = 29
        Me.lblQuantita.Text = "Quantità"
        '
        'lblNote
        '
        Me.lblNote.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(177, 205)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(34, 14)
        Me.lblNote.TabIndex = 27
        Me.lblNote.Text = "Note"
        '
        'lblBarcode
        '
        Me.lblBarcode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblBarcode.AutoSize = True
        Me.lblBarcode.BackColor = System.Drawing.Color.Transparent
        Me.lblBarcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarcode.Location = New System.Drawing.Point(177, 167)
        Me.lblBarcode.Name = "lblBarcode"
        Me.lblBarcode.Size = New System.Drawing.Size(51, 14)
        Me.lblBarcode.TabIndex = 25
        Me.lblBarcode.Text = "Barcode"
        '
        'lblDescrizione
        '
        Me.lblDescrizione.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(177, 127)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(67, 14)
        Me.lblDescrizione.TabIndex = 23
        Me.lblDescrizione.Text = "Descrizione"
        '
        'lblArticolo
        '
        Me.lblArticolo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblArticolo.AutoSize = True
        Me.lblArticolo.BackColor = System.Drawing.Color.Transparent
        Me.lblArticolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArticolo.Location = New System.Drawing.Point(177, 84)
        Me.lblArticolo.Name = "lblArticolo"
        Me.lblArticolo.Size = New System.Drawing.Size(48, 14)
        Me.lblArticolo.TabIndex = 22
        Me.lblArticolo.Text = "Articolo"
        '
        'uiTabControllo
        '
        Me.uiTabControllo.Controls.Add(Me.Label3)
        Me.uiTabControllo.Controls.Add(Me.ccEliminaMovimenti)
        Me.uiTabControllo.Controls.Add(Me.btnEliminaFinoA)
        Me.uiTabControllo.Controls.Add(Me.btnElimina)
        Me.uiTabControllo.Controls.Add(Me.grdMovimenti)
        Me.uiTabControllo.Controls.Add(Me.edRichiesteArticolo)
        Me.uiTabControllo.Controls.Add(Me.Label1)
        Me.uiTabControllo.Key = "Controlla"
        Me.uiTabControllo.Location = New System.Drawing.Point(1, 24)
        Me.uiTabControllo.Name = "uiTabControllo"
        Me.uiTabControllo.Size = New System.Drawing.Size(998, 578)
        Me.uiTabControllo.TabStop = True
        Me.uiTabControllo.Text = "Controlla "
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(376, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(247, 19)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Controlla Richieste Materiale"
        '
        'ccEliminaMovimenti
        '
        Me.ccEliminaMovimenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ccEliminaMovimenti.DropDownCalendar.Name = ""
        Me.ccEliminaMovimenti.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccEliminaMovimenti.Location = New System.Drawing.Point(341, 492)
        Me.ccEliminaMovimenti.Name = "ccEliminaMovimenti"
        Me.ccEliminaMovimenti.Size = New System.Drawing.Size(106, 21)
        Me.ccEliminaMovimenti.TabIndex = 18
        Me.ccEliminaMovimenti.TodayButtonText = "Oggi"
        Me.ccEliminaMovimenti.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccEliminaMovimenti.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEliminaFinoA
        '
        Me.btnEliminaFinoA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEliminaFinoA.Image = Global.StatoAttivita.My.Resources.Resources.gomma
        Me.btnEliminaFinoA.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Near
        Me.btnEliminaFinoA.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnEliminaFinoA.Location = New System.Drawing.Point(133, 475)
        Me.btnEliminaFinoA.Name = "btnEliminaFinoA"
        Me.btnEliminaFinoA.Size = New System.Drawing.Size(325, 55)
        Me.btnEliminaFinoA.TabIndex = 17
        Me.btnEliminaFinoA.Text = "  Elimina tutte le richieste fino alla data  "
        Me.btnEliminaFinoA.TextHorizontalAlignment = Janus.Windows.EditControls.TextAlignment.Far
        Me.btnEliminaFinoA.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnElimina
        '
        Me.btnElimina.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnElimina.Image = Global.StatoAttivita.My.Resources.Resources.gomma
        Me.btnElimina.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnElimina.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnElimina.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Bottom
        Me.btnElimina.Location = New System.Drawing.Point(795, 475)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(70, 55)
        Me.btnElimina.TabIndex = 16
        Me.btnElimina.Text = "Elimina selezionata"
        Me.btnElimina.VisualStyleManager = Me.VisualStyleManager1
        '
        'grdMovimenti
        '
        Me.grdMovimenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdMovimenti.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdMovimenti.BorderStyle = Janus.Windows.GridEX.BorderStyle.FixedSingle
        Me.grdMovimenti.BuiltInTextsData = resources.GetString("grdMovimenti.BuiltInTextsData")
        Me.grdMovimenti.ColumnAutoResize = True
        grdMovimenti_DesignTimeLayout.LayoutString = resources.GetString("grdMovimenti_DesignTimeLayout.LayoutString")
        Me.grdMovimenti.DesignTimeLayout = grdMovimenti_DesignTimeLayout
        Me.grdMovimenti.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdMovimenti.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdMovimenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMovimenti.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.grdMovimenti.GroupByBoxVisible = False
        Me.grdMovimenti.Location = New System.Drawing.Point(133, 113)
        Me.grdMovimenti.Name = "grdMovimenti"
        Me.grdMovimenti.Size = New System.Drawing.Size(732, 339)
        Me.grdMovimenti.TabIndex = 15
        Me.grdMovimenti.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.grdMovimenti.VisualStyleManager = Me.VisualStyleManager1
        '
        'edRichiesteArticolo
        '
        Me.edRichiesteArticolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edRichiesteArticolo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edRichiesteArticolo.Location = New System.Drawing.Point(216, 66)
        Me.edRichiesteArticolo.Name = "edRichiesteArticolo"
        Me.edRichiesteArticolo.Size = New System.Drawing.Size(625, 27)
        Me.edRichiesteArticolo.TabIndex = 14
        Me.edRichiesteArticolo.Text = "<Inserisci Codice Articolo>"
        Me.edRichiesteArticolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(146, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 14)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Articolo"
        '
        'uiTabEsporta
        '
        Me.uiTabEsporta.Controls.Add(Me.Label4)
        Me.uiTabEsporta.Controls.Add(Me.btnAcquisisci)
        Me.uiTabEsporta.Controls.Add(Me.grdEsporta)
        Me.uiTabEsporta.Key = "Esporta"
        Me.uiTabEsporta.Location = New System.Drawing.Point(1, 24)
        Me.uiTabEsporta.Name = "uiTabEsporta"
        Me.uiTabEsporta.Size = New System.Drawing.Size(998, 578)
        Me.uiTabEsporta.TabStop = True
        Me.uiTabEsporta.Text = "Esporta"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(376, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(234, 19)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Esporta Richieste Materiale"
        '
        'btnAcquisisci
        '
        Me.btnAcquisisci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAcquisisci.Image = Global.StatoAttivita.My.Resources.Resources.bottone_ok_24
        Me.btnAcquisisci.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnAcquisisci.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnAcquisisci.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Bottom
        Me.btnAcquisisci.Location = New System.Drawing.Point(795, 475)
        Me.btnAcquisisci.Name = "btnAcquisisci"
        Me.btnAcquisisci.Size = New System.Drawing.Size(70, 55)
        Me.btnAcquisisci.TabIndex = 16
        Me.btnAcquisisci.Text = "Esporta Richieste"
        Me.btnAcquisisci.VisualStyleManager = Me.VisualStyleManager1
        '
        'grdEsporta
        '
        Me.grdEsporta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEsporta.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.grdEsporta.BorderStyle = Janus.Windows.GridEX.BorderStyle.FixedSingle
        Me.grdEsporta.BuiltInTextsData = resources.GetString("grdEsporta.BuiltInTextsData")
        Me.grdEsporta.ColumnAutoResize = True
        grdEsporta_DesignTimeLayout.LayoutString = resources.GetString("grdEsporta_DesignTimeLayout.LayoutString")
        Me.grdEsporta.DesignTimeLayout = grdEsporta_DesignTimeLayout
        Me.grdEsporta.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdEsporta.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdEsporta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdEsporta.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.grdEsporta.GroupByBoxVisible = False
        Me.grdEsporta.Location = New System.Drawing.Point(133, 64)
        Me.grdEsporta.Name = "grdEsporta"
        Me.grdEsporta.Size = New System.Drawing.Size(732, 387)
        Me.grdEsporta.TabIndex = 15
        Me.grdEsporta.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.grdEsporta.VisualStyleManager = Me.VisualStyleManager1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'viewRichiesteMagazzino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "viewRichiesteMagazzino"
        Me.Size = New System.Drawing.Size(1008, 633)
        Me.Controls.SetChildIndex(Me.uiPanelProva, 0)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.uiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTab.ResumeLayout(False)
        Me.uiTabRichiesta.ResumeLayout(False)
        Me.uiTabRichiesta.PerformLayout()
        Me.uiTabControllo.ResumeLayout(False)
        Me.uiTabControllo.PerformLayout()
        CType(Me.grdMovimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTabEsporta.ResumeLayout(False)
        Me.uiTabEsporta.PerformLayout()
        CType(Me.grdEsporta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabRichiesta As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents uiTabControllo As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents uiTabEsporta As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents edGiacenza As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents edQta As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents cmdConferma As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmbUM As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents edNote As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edBarcode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnCercaArticolo As Janus.Windows.EditControls.UIButton
    Friend WithEvents edCodice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblUM As System.Windows.Forms.Label
    Friend WithEvents lblGiacenza As System.Windows.Forms.Label
    Friend WithEvents lblQuantita As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblBarcode As System.Windows.Forms.Label
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents lblArticolo As System.Windows.Forms.Label
    Friend WithEvents ccEliminaMovimenti As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents btnEliminaFinoA As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnElimina As Janus.Windows.EditControls.UIButton
    Friend WithEvents grdMovimenti As Janus.Windows.GridEX.GridEX
    Friend WithEvents edRichiesteArticolo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAcquisisci As Janus.Windows.EditControls.UIButton
    Friend WithEvents grdEsporta As Janus.Windows.GridEX.GridEX
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkScaduto As System.Windows.Forms.CheckBox
End Class
