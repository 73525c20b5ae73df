<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostazioni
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
        Me.uiPanelBottom = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanelBottomContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.UiButtonAnnulla = New Janus.Windows.EditControls.UIButton
        Me.UiConferma = New Janus.Windows.EditControls.UIButton
        Me.uiImpostazioni = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uiGenerali = New Janus.Windows.UI.Dock.UIPanel
        Me.uiGeneraliContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.chkEsportaDettaglioStatistica = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtExportStatisticaPath = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtMesiMuda = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMesiStatistica = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtMesiLavori = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtSeparatoreEtichetteColli = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtStampanteEtichetteColli = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtSecCambioUtente = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtFilesARCHPath = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtSecRefreshLavori = New System.Windows.Forms.TextBox
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtMUDAPath = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkDefaultUser = New System.Windows.Forms.CheckBox
        Me.txtFilesSRCPath = New System.Windows.Forms.TextBox
        Me.uiMagazzino = New Janus.Windows.UI.Dock.UIPanel
        Me.uiMagazzinoContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
        Me.chkFiltroValidita = New System.Windows.Forms.CheckBox
        Me.chkFiltroTipoArticolo = New System.Windows.Forms.CheckBox
        Me.chkScaricoAutomatico = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkFiltroDeposito = New System.Windows.Forms.CheckBox
        Me.txtStampaEtichette = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtOutputMagazzino = New System.Windows.Forms.TextBox
        Me.txtCodiceFiltroDeposito = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtStampaA4 = New System.Windows.Forms.TextBox
        Me.uiConnessioni = New Janus.Windows.UI.Dock.UIPanel
        Me.uiConnessioniContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtCnnPrincipale = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtCnnImagingPro = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCnnLog = New System.Windows.Forms.TextBox
        Me.chkLogFile = New System.Windows.Forms.CheckBox
        Me.chkLogSQL = New System.Windows.Forms.CheckBox
        Me.uiAggiornamento = New Janus.Windows.UI.Dock.UIPanel
        Me.uiAggiornamentoContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.UiGroupBox6 = New Janus.Windows.EditControls.UIGroupBox
        Me.btnCercaAggiornamento = New Janus.Windows.EditControls.UIButton
        Me.txtPingUpdate = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtURLUpdate = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelBottom.SuspendLayout()
        Me.uiPanelBottomContainer.SuspendLayout()
        CType(Me.uiImpostazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiImpostazioni.SuspendLayout()
        CType(Me.uiGenerali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiGenerali.SuspendLayout()
        Me.uiGeneraliContainer.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.uiMagazzino, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiMagazzino.SuspendLayout()
        Me.uiMagazzinoContainer.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.uiConnessioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiConnessioni.SuspendLayout()
        Me.uiConnessioniContainer.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.uiAggiornamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiAggiornamento.SuspendLayout()
        Me.uiAggiornamentoContainer.SuspendLayout()
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.CaptionVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlClientArea
        Me.uiPanelBottom.Id = New System.Guid("bb877043-bb79-4475-907c-362cb50fac50")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelBottom)
        Me.uiImpostazioni.Id = New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5")
        Me.uiImpostazioni.StaticGroup = True
        Me.uiGenerali.Id = New System.Guid("f8ca18e4-a905-4498-8205-3652ade4782a")
        Me.uiImpostazioni.Panels.Add(Me.uiGenerali)
        Me.uiMagazzino.Id = New System.Guid("a28dacf0-623b-4c42-941f-9a8358be2d36")
        Me.uiImpostazioni.Panels.Add(Me.uiMagazzino)
        Me.uiConnessioni.Id = New System.Guid("8b4b2e01-eb98-4a62-9f75-4edc13a4a5b7")
        Me.uiImpostazioni.Panels.Add(Me.uiConnessioni)
        Me.uiAggiornamento.Id = New System.Guid("4cc9663b-942f-4ec3-8700-a059913216ab")
        Me.uiImpostazioni.Panels.Add(Me.uiAggiornamento)
        Me.UiPanelManager1.Panels.Add(Me.uiImpostazioni)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("bb877043-bb79-4475-907c-362cb50fac50"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(788, 46), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5"), Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(788, 430), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f8ca18e4-a905-4498-8205-3652ade4782a"), New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("a28dacf0-623b-4c42-941f-9a8358be2d36"), New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("8b4b2e01-eb98-4a62-9f75-4edc13a4a5b7"), New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("4cc9663b-942f-4ec3-8700-a059913216ab"), New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5"), -1, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("bb877043-bb79-4475-907c-362cb50fac50"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("aedf51ca-31a7-44ec-8e83-dcd50c2a60d6"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("03e206b2-134e-403e-a13f-bc62e609a3a5"), Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("8b4b2e01-eb98-4a62-9f75-4edc13a4a5b7"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f8ca18e4-a905-4498-8205-3652ade4782a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a28dacf0-623b-4c42-941f-9a8358be2d36"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("620f9398-999d-4c55-bd75-516069ed3d28"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("bc2d3574-4503-4aa3-86d8-f60ed4526926"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("998ec545-0176-45c0-a2a8-61118154e39a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("75724db5-7de7-46df-9f9c-abe3bc9f4900"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("32d9f142-f3c4-4013-a33e-c9fb18488c9e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("9763b93b-2f3d-420f-a3c6-23f9a4445b4a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("bdb8ebb4-0d2c-4be4-8c9a-9e04ba989b88"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("7d3f16ee-4d8d-4f7c-bb84-d2b197c4d644"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("4cc9663b-942f-4ec3-8700-a059913216ab"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelBottom
        '
        Me.uiPanelBottom.AllowResize = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelBottom.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelBottom.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlClientArea
        Me.uiPanelBottom.InnerContainer = Me.uiPanelBottomContainer
        Me.uiPanelBottom.Location = New System.Drawing.Point(3, 433)
        Me.uiPanelBottom.Name = "uiPanelBottom"
        Me.uiPanelBottom.Size = New System.Drawing.Size(788, 46)
        Me.uiPanelBottom.TabIndex = 4
        Me.uiPanelBottom.Text = "Bottom"
        '
        'uiPanelBottomContainer
        '
        Me.uiPanelBottomContainer.Controls.Add(Me.UiButtonAnnulla)
        Me.uiPanelBottomContainer.Controls.Add(Me.UiConferma)
        Me.uiPanelBottomContainer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.uiPanelBottomContainer.Location = New System.Drawing.Point(1, 5)
        Me.uiPanelBottomContainer.Name = "uiPanelBottomContainer"
        Me.uiPanelBottomContainer.Size = New System.Drawing.Size(786, 40)
        Me.uiPanelBottomContainer.TabIndex = 0
        '
        'UiButtonAnnulla
        '
        Me.UiButtonAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiButtonAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UiButtonAnnulla.Location = New System.Drawing.Point(684, 6)
        Me.UiButtonAnnulla.Name = "UiButtonAnnulla"
        Me.UiButtonAnnulla.Size = New System.Drawing.Size(96, 29)
        Me.UiButtonAnnulla.TabIndex = 1
        Me.UiButtonAnnulla.Text = "Annulla"
        Me.UiButtonAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.WindowsVista
        '
        'UiConferma
        '
        Me.UiConferma.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UiConferma.Location = New System.Drawing.Point(582, 6)
        Me.UiConferma.Name = "UiConferma"
        Me.UiConferma.Size = New System.Drawing.Size(96, 29)
        Me.UiConferma.TabIndex = 0
        Me.UiConferma.Text = "Conferma"
        Me.UiConferma.VisualStyle = Janus.Windows.UI.VisualStyle.WindowsVista
        '
        'uiImpostazioni
        '
        Me.uiImpostazioni.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiImpostazioni.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiImpostazioni.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiImpostazioni.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed
        Me.uiImpostazioni.Location = New System.Drawing.Point(3, 3)
        Me.uiImpostazioni.Name = "uiImpostazioni"
        Me.uiImpostazioni.SelectedPanel = Me.uiGenerali
        Me.uiImpostazioni.Size = New System.Drawing.Size(788, 430)
        Me.uiImpostazioni.TabIndex = 4
        Me.uiImpostazioni.Text = "Impostazioni"
        '
        'uiGenerali
        '
        Me.uiGenerali.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiGenerali.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiGenerali.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiGenerali.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlClientArea
        Me.uiGenerali.InnerContainer = Me.uiGeneraliContainer
        Me.uiGenerali.Location = New System.Drawing.Point(0, 0)
        Me.uiGenerali.Name = "uiGenerali"
        Me.uiGenerali.Size = New System.Drawing.Size(788, 411)
        Me.uiGenerali.TabIndex = 4
        Me.uiGenerali.Text = "Generale"
        '
        'uiGeneraliContainer
        '
        Me.uiGeneraliContainer.Controls.Add(Me.UiGroupBox2)
        Me.uiGeneraliContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiGeneraliContainer.Name = "uiGeneraliContainer"
        Me.uiGeneraliContainer.Size = New System.Drawing.Size(786, 410)
        Me.uiGeneraliContainer.TabIndex = 0
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox2.Controls.Add(Me.chkEsportaDettaglioStatistica)
        Me.UiGroupBox2.Controls.Add(Me.Label18)
        Me.UiGroupBox2.Controls.Add(Me.txtExportStatisticaPath)
        Me.UiGroupBox2.Controls.Add(Me.Label19)
        Me.UiGroupBox2.Controls.Add(Me.txtMesiMuda)
        Me.UiGroupBox2.Controls.Add(Me.Label17)
        Me.UiGroupBox2.Controls.Add(Me.txtMesiStatistica)
        Me.UiGroupBox2.Controls.Add(Me.Label13)
        Me.UiGroupBox2.Controls.Add(Me.txtMesiLavori)
        Me.UiGroupBox2.Controls.Add(Me.Label12)
        Me.UiGroupBox2.Controls.Add(Me.txtSeparatoreEtichetteColli)
        Me.UiGroupBox2.Controls.Add(Me.Label11)
        Me.UiGroupBox2.Controls.Add(Me.txtStampanteEtichetteColli)
        Me.UiGroupBox2.Controls.Add(Me.Label10)
        Me.UiGroupBox2.Controls.Add(Me.Label4)
        Me.UiGroupBox2.Controls.Add(Me.txtSecCambioUtente)
        Me.UiGroupBox2.Controls.Add(Me.Label16)
        Me.UiGroupBox2.Controls.Add(Me.txtFilesARCHPath)
        Me.UiGroupBox2.Controls.Add(Me.Label37)
        Me.UiGroupBox2.Controls.Add(Me.txtSecRefreshLavori)
        Me.UiGroupBox2.Controls.Add(Me.Label90)
        Me.UiGroupBox2.Controls.Add(Me.Label39)
        Me.UiGroupBox2.Controls.Add(Me.txtMUDAPath)
        Me.UiGroupBox2.Controls.Add(Me.Label8)
        Me.UiGroupBox2.Controls.Add(Me.Label7)
        Me.UiGroupBox2.Controls.Add(Me.chkDefaultUser)
        Me.UiGroupBox2.Controls.Add(Me.txtFilesSRCPath)
        Me.UiGroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(770, 391)
        Me.UiGroupBox2.TabIndex = 54
        Me.UiGroupBox2.Text = "Generali"
        '
        'chkEsportaDettaglioStatistica
        '
        Me.chkEsportaDettaglioStatistica.AutoSize = True
        Me.chkEsportaDettaglioStatistica.BackColor = System.Drawing.Color.Transparent
        Me.chkEsportaDettaglioStatistica.Location = New System.Drawing.Point(392, 292)
        Me.chkEsportaDettaglioStatistica.Name = "chkEsportaDettaglioStatistica"
        Me.chkEsportaDettaglioStatistica.Size = New System.Drawing.Size(156, 17)
        Me.chkEsportaDettaglioStatistica.TabIndex = 117
        Me.chkEsportaDettaglioStatistica.Text = "Esporta Dettaglio Statistica"
        Me.chkEsportaDettaglioStatistica.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(13, 313)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(268, 20)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "(Cartella di esportazione dei dati statistici)"
        '
        'txtExportStatisticaPath
        '
        Me.txtExportStatisticaPath.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExportStatisticaPath.Location = New System.Drawing.Point(16, 290)
        Me.txtExportStatisticaPath.Name = "txtExportStatisticaPath"
        Me.txtExportStatisticaPath.Size = New System.Drawing.Size(339, 21)
        Me.txtExportStatisticaPath.TabIndex = 115
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(16, 275)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(117, 13)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "Statistiche Path Export"
        '
        'txtMesiMuda
        '
        Me.txtMesiMuda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesiMuda.Location = New System.Drawing.Point(588, 223)
        Me.txtMesiMuda.Name = "txtMesiMuda"
        Me.txtMesiMuda.Size = New System.Drawing.Size(81, 21)
        Me.txtMesiMuda.TabIndex = 113
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(585, 208)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(154, 13)
        Me.Label17.TabIndex = 112
        Me.Label17.Text = "Mesi archivio MUDA visualizzati"
        '
        'txtMesiStatistica
        '
        Me.txtMesiStatistica.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesiStatistica.Location = New System.Drawing.Point(588, 290)
        Me.txtMesiStatistica.Name = "txtMesiStatistica"
        Me.txtMesiStatistica.Size = New System.Drawing.Size(81, 21)
        Me.txtMesiStatistica.TabIndex = 111
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(585, 275)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(145, 13)
        Me.Label13.TabIndex = 110
        Me.Label13.Text = "Mesi dati statistici visualizzati"
        '
        'txtMesiLavori
        '
        Me.txtMesiLavori.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesiLavori.Location = New System.Drawing.Point(591, 150)
        Me.txtMesiLavori.Name = "txtMesiLavori"
        Me.txtMesiLavori.Size = New System.Drawing.Size(81, 21)
        Me.txtMesiLavori.TabIndex = 109
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(588, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(151, 13)
        Me.Label12.TabIndex = 108
        Me.Label12.Text = "Mesi archivio lavori visualizzati"
        '
        'txtSeparatoreEtichetteColli
        '
        Me.txtSeparatoreEtichetteColli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeparatoreEtichetteColli.Location = New System.Drawing.Point(282, 358)
        Me.txtSeparatoreEtichetteColli.Name = "txtSeparatoreEtichetteColli"
        Me.txtSeparatoreEtichetteColli.Size = New System.Drawing.Size(72, 21)
        Me.txtSeparatoreEtichetteColli.TabIndex = 107
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(282, 342)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 13)
        Me.Label11.TabIndex = 106
        Me.Label11.Text = "Separatore per Etichette Colli"
        '
        'txtStampanteEtichetteColli
        '
        Me.txtStampanteEtichetteColli.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStampanteEtichetteColli.Location = New System.Drawing.Point(15, 358)
        Me.txtStampanteEtichetteColli.Name = "txtStampanteEtichetteColli"
        Me.txtStampanteEtichetteColli.Size = New System.Drawing.Size(211, 21)
        Me.txtStampanteEtichetteColli.TabIndex = 105
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(15, 342)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(146, 13)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "Stampante per Etichette Colli"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(189, 13)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Percorso cartella Destinazione Allegati"
        '
        'txtSecCambioUtente
        '
        Me.txtSecCambioUtente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecCambioUtente.Location = New System.Drawing.Point(19, 149)
        Me.txtSecCambioUtente.Name = "txtSecCambioUtente"
        Me.txtSecCambioUtente.Size = New System.Drawing.Size(84, 21)
        Me.txtSecCambioUtente.TabIndex = 102
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(16, 135)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(205, 13)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "Intervallo cambio utente a Default in sec."
        '
        'txtFilesARCHPath
        '
        Me.txtFilesARCHPath.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilesARCHPath.Location = New System.Drawing.Point(18, 97)
        Me.txtFilesARCHPath.Name = "txtFilesARCHPath"
        Me.txtFilesARCHPath.Size = New System.Drawing.Size(721, 21)
        Me.txtFilesARCHPath.TabIndex = 100
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Gray
        Me.Label37.Location = New System.Drawing.Point(16, 173)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(275, 29)
        Me.Label37.TabIndex = 98
        Me.Label37.Text = "( Intervallo di inattività dell'utente dopo il quale si abilita l'utente Default)"
        '
        'txtSecRefreshLavori
        '
        Me.txtSecRefreshLavori.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecRefreshLavori.Location = New System.Drawing.Point(394, 151)
        Me.txtSecRefreshLavori.Name = "txtSecRefreshLavori"
        Me.txtSecRefreshLavori.Size = New System.Drawing.Size(81, 21)
        Me.txtSecRefreshLavori.TabIndex = 82
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Location = New System.Drawing.Point(391, 137)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(191, 13)
        Me.Label90.TabIndex = 81
        Me.Label90.Text = "Intervallo aggiornamento lavori in sec."
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(15, 245)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(268, 20)
        Me.Label39.TabIndex = 78
        Me.Label39.Text = "(Cartella di esportazione del file XLS Muda)"
        '
        'txtMUDAPath
        '
        Me.txtMUDAPath.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMUDAPath.Location = New System.Drawing.Point(17, 223)
        Me.txtMUDAPath.Name = "txtMUDAPath"
        Me.txtMUDAPath.Size = New System.Drawing.Size(339, 21)
        Me.txtMUDAPath.TabIndex = 32
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(17, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Muda Path Export"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(15, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Percorso cartella Sorgenti Allegati"
        '
        'chkDefaultUser
        '
        Me.chkDefaultUser.AutoSize = True
        Me.chkDefaultUser.BackColor = System.Drawing.Color.Transparent
        Me.chkDefaultUser.Location = New System.Drawing.Point(292, 151)
        Me.chkDefaultUser.Name = "chkDefaultUser"
        Me.chkDefaultUser.Size = New System.Drawing.Size(83, 17)
        Me.chkDefaultUser.TabIndex = 36
        Me.chkDefaultUser.Text = "DefaultUser"
        Me.chkDefaultUser.UseVisualStyleBackColor = False
        '
        'txtFilesSRCPath
        '
        Me.txtFilesSRCPath.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilesSRCPath.Location = New System.Drawing.Point(18, 41)
        Me.txtFilesSRCPath.Name = "txtFilesSRCPath"
        Me.txtFilesSRCPath.Size = New System.Drawing.Size(721, 21)
        Me.txtFilesSRCPath.TabIndex = 33
        '
        'uiMagazzino
        '
        Me.uiMagazzino.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiMagazzino.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlClientArea
        Me.uiMagazzino.InnerContainer = Me.uiMagazzinoContainer
        Me.uiMagazzino.Location = New System.Drawing.Point(0, 0)
        Me.uiMagazzino.Name = "uiMagazzino"
        Me.uiMagazzino.Size = New System.Drawing.Size(788, 411)
        Me.uiMagazzino.TabIndex = 4
        Me.uiMagazzino.Text = "Magazzino"
        '
        'uiMagazzinoContainer
        '
        Me.uiMagazzinoContainer.Controls.Add(Me.UiGroupBox3)
        Me.uiMagazzinoContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiMagazzinoContainer.Name = "uiMagazzinoContainer"
        Me.uiMagazzinoContainer.Size = New System.Drawing.Size(786, 410)
        Me.uiMagazzinoContainer.TabIndex = 0
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox3.Controls.Add(Me.chkFiltroValidita)
        Me.UiGroupBox3.Controls.Add(Me.chkFiltroTipoArticolo)
        Me.UiGroupBox3.Controls.Add(Me.chkScaricoAutomatico)
        Me.UiGroupBox3.Controls.Add(Me.Label6)
        Me.UiGroupBox3.Controls.Add(Me.chkFiltroDeposito)
        Me.UiGroupBox3.Controls.Add(Me.txtStampaEtichette)
        Me.UiGroupBox3.Controls.Add(Me.Label24)
        Me.UiGroupBox3.Controls.Add(Me.txtOutputMagazzino)
        Me.UiGroupBox3.Controls.Add(Me.txtCodiceFiltroDeposito)
        Me.UiGroupBox3.Controls.Add(Me.Label14)
        Me.UiGroupBox3.Controls.Add(Me.Label5)
        Me.UiGroupBox3.Controls.Add(Me.txtStampaA4)
        Me.UiGroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(764, 391)
        Me.UiGroupBox3.TabIndex = 72
        Me.UiGroupBox3.Text = "Magazzino"
        '
        'chkFiltroValidita
        '
        Me.chkFiltroValidita.BackColor = System.Drawing.Color.Transparent
        Me.chkFiltroValidita.Location = New System.Drawing.Point(58, 180)
        Me.chkFiltroValidita.Name = "chkFiltroValidita"
        Me.chkFiltroValidita.Size = New System.Drawing.Size(198, 36)
        Me.chkFiltroValidita.TabIndex = 149
        Me.chkFiltroValidita.Text = "Filtra per Validità"
        Me.chkFiltroValidita.UseVisualStyleBackColor = False
        '
        'chkFiltroTipoArticolo
        '
        Me.chkFiltroTipoArticolo.BackColor = System.Drawing.Color.Transparent
        Me.chkFiltroTipoArticolo.Location = New System.Drawing.Point(58, 149)
        Me.chkFiltroTipoArticolo.Name = "chkFiltroTipoArticolo"
        Me.chkFiltroTipoArticolo.Size = New System.Drawing.Size(198, 36)
        Me.chkFiltroTipoArticolo.TabIndex = 148
        Me.chkFiltroTipoArticolo.Text = "Filtra per Tipo Articolo"
        Me.chkFiltroTipoArticolo.UseVisualStyleBackColor = False
        '
        'chkScaricoAutomatico
        '
        Me.chkScaricoAutomatico.BackColor = System.Drawing.Color.Transparent
        Me.chkScaricoAutomatico.Location = New System.Drawing.Point(62, 17)
        Me.chkScaricoAutomatico.Name = "chkScaricoAutomatico"
        Me.chkScaricoAutomatico.Size = New System.Drawing.Size(198, 36)
        Me.chkScaricoAutomatico.TabIndex = 147
        Me.chkScaricoAutomatico.Text = "Scarico Automatico"
        Me.chkScaricoAutomatico.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(56, 328)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 13)
        Me.Label6.TabIndex = 146
        Me.Label6.Text = "Stampante per foglio A4"
        '
        'chkFiltroDeposito
        '
        Me.chkFiltroDeposito.BackColor = System.Drawing.Color.Transparent
        Me.chkFiltroDeposito.Location = New System.Drawing.Point(58, 117)
        Me.chkFiltroDeposito.Name = "chkFiltroDeposito"
        Me.chkFiltroDeposito.Size = New System.Drawing.Size(198, 36)
        Me.chkFiltroDeposito.TabIndex = 145
        Me.chkFiltroDeposito.Text = "Filtra per Deposito"
        Me.chkFiltroDeposito.UseVisualStyleBackColor = False
        '
        'txtStampaEtichette
        '
        Me.txtStampaEtichette.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStampaEtichette.Location = New System.Drawing.Point(56, 301)
        Me.txtStampaEtichette.Name = "txtStampaEtichette"
        Me.txtStampaEtichette.Size = New System.Drawing.Size(211, 21)
        Me.txtStampaEtichette.TabIndex = 92
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(56, 285)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(124, 13)
        Me.Label24.TabIndex = 91
        Me.Label24.Text = "Stampante per Etichette"
        '
        'txtOutputMagazzino
        '
        Me.txtOutputMagazzino.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutputMagazzino.Location = New System.Drawing.Point(62, 86)
        Me.txtOutputMagazzino.Name = "txtOutputMagazzino"
        Me.txtOutputMagazzino.Size = New System.Drawing.Size(608, 21)
        Me.txtOutputMagazzino.TabIndex = 65
        '
        'txtCodiceFiltroDeposito
        '
        Me.txtCodiceFiltroDeposito.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodiceFiltroDeposito.Location = New System.Drawing.Point(285, 126)
        Me.txtCodiceFiltroDeposito.Name = "txtCodiceFiltroDeposito"
        Me.txtCodiceFiltroDeposito.Size = New System.Drawing.Size(211, 21)
        Me.txtCodiceFiltroDeposito.TabIndex = 67
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(282, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 13)
        Me.Label14.TabIndex = 64
        Me.Label14.Text = "Codice Filtro Deposito"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(62, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Path esportazione"
        '
        'txtStampaA4
        '
        Me.txtStampaA4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStampaA4.Location = New System.Drawing.Point(56, 344)
        Me.txtStampaA4.Name = "txtStampaA4"
        Me.txtStampaA4.Size = New System.Drawing.Size(211, 21)
        Me.txtStampaA4.TabIndex = 71
        '
        'uiConnessioni
        '
        Me.uiConnessioni.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiConnessioni.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiConnessioni.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiConnessioni.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlClientArea
        Me.uiConnessioni.InnerContainer = Me.uiConnessioniContainer
        Me.uiConnessioni.Location = New System.Drawing.Point(0, 0)
        Me.uiConnessioni.Name = "uiConnessioni"
        Me.uiConnessioni.Size = New System.Drawing.Size(788, 411)
        Me.uiConnessioni.TabIndex = 4
        Me.uiConnessioni.Text = "Connessioni"
        '
        'uiConnessioniContainer
        '
        Me.uiConnessioniContainer.Controls.Add(Me.UiGroupBox1)
        Me.uiConnessioniContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiConnessioniContainer.Name = "uiConnessioniContainer"
        Me.uiConnessioniContainer.Size = New System.Drawing.Size(786, 410)
        Me.uiConnessioniContainer.TabIndex = 0
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox1.Controls.Add(Me.Label27)
        Me.UiGroupBox1.Controls.Add(Me.txtCnnPrincipale)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.Label28)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.Label26)
        Me.UiGroupBox1.Controls.Add(Me.txtCnnImagingPro)
        Me.UiGroupBox1.Controls.Add(Me.Label25)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.txtCnnLog)
        Me.UiGroupBox1.Controls.Add(Me.chkLogFile)
        Me.UiGroupBox1.Controls.Add(Me.chkLogSQL)
        Me.UiGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(764, 391)
        Me.UiGroupBox1.TabIndex = 53
        Me.UiGroupBox1.Text = "Connessioni"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Gray
        Me.Label27.Location = New System.Drawing.Point(18, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(327, 13)
        Me.Label27.TabIndex = 39
        Me.Label27.Text = "( Stringa di connessione per il collegamento al database principale )"
        '
        'txtCnnPrincipale
        '
        Me.txtCnnPrincipale.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnnPrincipale.Location = New System.Drawing.Point(20, 47)
        Me.txtCnnPrincipale.Name = "txtCnnPrincipale"
        Me.txtCnnPrincipale.Size = New System.Drawing.Size(726, 21)
        Me.txtCnnPrincipale.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(18, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(143, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Stringa Connessione Attivita"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(12, 342)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(255, 13)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "( Check per abilitare i log nelle possibili destinazioni )"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 245)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Stringa di connessione Log"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Gray
        Me.Label26.Location = New System.Drawing.Point(18, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(331, 13)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "( Stringa di connessione per il collegamento al gestionale ImaginPro)"
        '
        'txtCnnImagingPro
        '
        Me.txtCnnImagingPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnnImagingPro.Location = New System.Drawing.Point(21, 126)
        Me.txtCnnImagingPro.Name = "txtCnnImagingPro"
        Me.txtCnnImagingPro.Size = New System.Drawing.Size(725, 21)
        Me.txtCnnImagingPro.TabIndex = 27
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(12, 285)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(169, 13)
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "( Stringa di connessione per i log )"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(18, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(171, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Stringa di connessione ImagingPro"
        '
        'txtCnnLog
        '
        Me.txtCnnLog.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCnnLog.Location = New System.Drawing.Point(15, 261)
        Me.txtCnnLog.Name = "txtCnnLog"
        Me.txtCnnLog.Size = New System.Drawing.Size(724, 21)
        Me.txtCnnLog.TabIndex = 28
        '
        'chkLogFile
        '
        Me.chkLogFile.AutoSize = True
        Me.chkLogFile.Location = New System.Drawing.Point(94, 321)
        Me.chkLogFile.Name = "chkLogFile"
        Me.chkLogFile.Size = New System.Drawing.Size(42, 17)
        Me.chkLogFile.TabIndex = 31
        Me.chkLogFile.Text = "File"
        Me.chkLogFile.UseVisualStyleBackColor = True
        '
        'chkLogSQL
        '
        Me.chkLogSQL.AutoSize = True
        Me.chkLogSQL.Location = New System.Drawing.Point(19, 321)
        Me.chkLogSQL.Name = "chkLogSQL"
        Me.chkLogSQL.Size = New System.Drawing.Size(69, 17)
        Me.chkLogSQL.TabIndex = 30
        Me.chkLogSQL.Text = "SQL2005"
        Me.chkLogSQL.UseVisualStyleBackColor = True
        '
        'uiAggiornamento
        '
        Me.uiAggiornamento.InnerContainer = Me.uiAggiornamentoContainer
        Me.uiAggiornamento.Location = New System.Drawing.Point(0, 0)
        Me.uiAggiornamento.Name = "uiAggiornamento"
        Me.uiAggiornamento.Size = New System.Drawing.Size(788, 411)
        Me.uiAggiornamento.TabIndex = 4
        Me.uiAggiornamento.Text = "Aggiornamento"
        '
        'uiAggiornamentoContainer
        '
        Me.uiAggiornamentoContainer.Controls.Add(Me.UiGroupBox6)
        Me.uiAggiornamentoContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiAggiornamentoContainer.Name = "uiAggiornamentoContainer"
        Me.uiAggiornamentoContainer.Size = New System.Drawing.Size(786, 410)
        Me.uiAggiornamentoContainer.TabIndex = 0
        '
        'UiGroupBox6
        '
        Me.UiGroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UiGroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox6.Controls.Add(Me.btnCercaAggiornamento)
        Me.UiGroupBox6.Controls.Add(Me.txtPingUpdate)
        Me.UiGroupBox6.Controls.Add(Me.Label21)
        Me.UiGroupBox6.Controls.Add(Me.txtURLUpdate)
        Me.UiGroupBox6.Controls.Add(Me.Label32)
        Me.UiGroupBox6.Location = New System.Drawing.Point(11, 10)
        Me.UiGroupBox6.Name = "UiGroupBox6"
        Me.UiGroupBox6.Size = New System.Drawing.Size(764, 391)
        Me.UiGroupBox6.TabIndex = 54
        Me.UiGroupBox6.Text = "Cerca Aggiornamento"
        '
        'btnCercaAggiornamento
        '
        Me.btnCercaAggiornamento.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCercaAggiornamento.Location = New System.Drawing.Point(358, 95)
        Me.btnCercaAggiornamento.Name = "btnCercaAggiornamento"
        Me.btnCercaAggiornamento.Size = New System.Drawing.Size(96, 29)
        Me.btnCercaAggiornamento.TabIndex = 2
        Me.btnCercaAggiornamento.Text = "Cerca"
        Me.btnCercaAggiornamento.VisualStyle = Janus.Windows.UI.VisualStyle.WindowsVista
        '
        'txtPingUpdate
        '
        Me.txtPingUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPingUpdate.Location = New System.Drawing.Point(20, 47)
        Me.txtPingUpdate.Name = "txtPingUpdate"
        Me.txtPingUpdate.Size = New System.Drawing.Size(313, 21)
        Me.txtPingUpdate.TabIndex = 26
        Me.txtPingUpdate.Text = "http://ping.updates.example"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(18, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Ping"
        '
        'txtURLUpdate
        '
        Me.txtURLUpdate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtURLUpdate.Location = New System.Drawing.Point(21, 97)
        Me.txtURLUpdate.Name = "txtURLUpdate"
        Me.txtURLUpdate.Size = New System.Drawing.Size(312, 21)
        Me.txtURLUpdate.TabIndex = 27
        Me.txtURLUpdate.Text = "http://updates.example/UpdatesFolder/AttivitaIMAPRO"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(18, 81)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Path"
        '
        'frmImpostazioni
        '
        Me.AcceptButton = Me.UiConferma
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.UiButtonAnnulla
        Me.ClientSize = New System.Drawing.Size(794, 482)
        Me.Controls.Add(Me.uiImpostazioni)
        Me.Controls.Add(Me.uiPanelBottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmImpostazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione impostazioni (Utenti esperti)"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelBottom.ResumeLayout(False)
        Me.uiPanelBottomContainer.ResumeLayout(False)
        CType(Me.uiImpostazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiImpostazioni.ResumeLayout(False)
        CType(Me.uiGenerali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiGenerali.ResumeLayout(False)
        Me.uiGeneraliContainer.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.uiMagazzino, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiMagazzino.ResumeLayout(False)
        Me.uiMagazzinoContainer.ResumeLayout(False)
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.uiConnessioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiConnessioni.ResumeLayout(False)
        Me.uiConnessioniContainer.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.uiAggiornamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiAggiornamento.ResumeLayout(False)
        Me.uiAggiornamentoContainer.ResumeLayout(False)
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox6.ResumeLayout(False)
        Me.UiGroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiPanelBottom As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelBottomContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiButtonAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiConferma As Janus.Windows.EditControls.UIButton
    Friend WithEvents uiImpostazioni As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uiConnessioni As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiConnessioniContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkLogFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkLogSQL As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCnnPrincipale As System.Windows.Forms.TextBox
    Friend WithEvents txtCnnImagingPro As System.Windows.Forms.TextBox
    Friend WithEvents txtCnnLog As System.Windows.Forms.TextBox
    Friend WithEvents uiMagazzino As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiMagazzinoContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uiGenerali As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiGeneraliContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtOutputMagazzino As System.Windows.Forms.TextBox
    Friend WithEvents txtCodiceFiltroDeposito As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtStampaA4 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtStampaEtichette As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chkDefaultUser As System.Windows.Forms.CheckBox
    Friend WithEvents txtFilesSRCPath As System.Windows.Forms.TextBox
    Friend WithEvents txtMUDAPath As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox4 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox5 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox7 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents chkFiltroDeposito As System.Windows.Forms.CheckBox
    Friend WithEvents txtSecRefreshLavori As System.Windows.Forms.TextBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtSoglia2AvvisoGiacenza As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtSogliaAvvisoGiacenza As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents chkRipulisciArticoliNonUsati As System.Windows.Forms.CheckBox
    Friend WithEvents txtLunghezzaBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtLunghezzaArticolo As System.Windows.Forms.TextBox
    Friend WithEvents txtSecCambioUtente As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtFilesARCHPath As System.Windows.Forms.TextBox
    Friend WithEvents chkScaricoAutomatico As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkFiltroTipoArticolo As System.Windows.Forms.CheckBox
    Friend WithEvents chkFiltroValidita As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStampanteEtichetteColli As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSeparatoreEtichetteColli As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMesiMuda As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtMesiStatistica As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMesiLavori As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtExportStatisticaPath As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkEsportaDettaglioStatistica As System.Windows.Forms.CheckBox
    Friend WithEvents uiAggiornamento As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiAggiornamentoContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiGroupBox6 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtPingUpdate As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtURLUpdate As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents btnCercaAggiornamento As Janus.Windows.EditControls.UIButton
End Class
