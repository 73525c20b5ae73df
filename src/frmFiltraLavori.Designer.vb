<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltraLavori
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim gridAttivita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim Scheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        gridAttivita_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiltraLavori))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanelGroup()
        Me.uipFiltro = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipFiltroContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.lblOperatore = New System.Windows.Forms.Label()
        Me.edOperatore = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.btnCaricaFiltro = New Janus.Windows.EditControls.UIButton()
        Me.btnSalvaFiltro = New Janus.Windows.EditControls.UIButton()
        Me.uipAttivita = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipAttivitaContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX()
        Me.AttivitaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.uipAssegnazione = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipAssegnazioneContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.chkIniziateDaOperatore = New System.Windows.Forms.CheckBox()
        Me.chkNuove = New System.Windows.Forms.CheckBox()
        Me.chkTerminati = New System.Windows.Forms.CheckBox()
        Me.chkInLavoro = New System.Windows.Forms.CheckBox()
        Me.chkLavorabili = New System.Windows.Forms.CheckBox()
        Me.chkNonAssegnate = New System.Windows.Forms.CheckBox()
        Me.chkPerOperatore = New System.Windows.Forms.CheckBox()
        Me.uipCommand = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipCommandContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.RepartoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        CType(Me.uipFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipFiltro.SuspendLayout()
        Me.uipFiltroContainer.SuspendLayout()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAttivita.SuspendLayout()
        Me.uipAttivitaContainer.SuspendLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipAssegnazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAssegnazione.SuspendLayout()
        Me.uipAssegnazioneContainer.SuspendLayout()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCommand.SuspendLayout()
        Me.uipCommandContainer.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ContainerPanel
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipMain
        '
        Me.uipMain.Id = New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2")
        Me.uipMain.StaticGroup = True
        Me.uipFiltro.Id = New System.Guid("6b5c3f12-2fa9-4828-b99f-7c1d010dd539")
        Me.uipMain.Panels.Add(Me.uipFiltro)
        Me.uipAttivita.Id = New System.Guid("45a1d25d-6dd1-46d7-9339-71e88e8ef061")
        Me.uipMain.Panels.Add(Me.uipAttivita)
        Me.uipAssegnazione.Id = New System.Guid("0ab93f54-c0d8-4333-85d6-95b0c48aeacb")
        Me.uipMain.Panels.Add(Me.uipAssegnazione)
        Me.uipCommand.Id = New System.Guid("f4a8cf1c-06f7-47b0-8414-8ae58683ac53")
        Me.uipMain.Panels.Add(Me.uipCommand)
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(611, 645), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("6b5c3f12-2fa9-4828-b99f-7c1d010dd539"), New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2"), 76, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("45a1d25d-6dd1-46d7-9339-71e88e8ef061"), New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2"), 353, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("0ab93f54-c0d8-4333-85d6-95b0c48aeacb"), New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2"), 75, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f4a8cf1c-06f7-47b0-8414-8ae58683ac53"), New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2"), 59, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("38d81270-f36c-4a96-9447-52e3aa9c711a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("530698eb-f9c5-4393-8c18-8e8274c75bc2"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("6b5c3f12-2fa9-4828-b99f-7c1d010dd539"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("45a1d25d-6dd1-46d7-9339-71e88e8ef061"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f4a8cf1c-06f7-47b0-8414-8ae58683ac53"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("0ab93f54-c0d8-4333-85d6-95b0c48aeacb"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        Scheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme1.Name = "Scheme0"
        Scheme1.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme1)
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(611, 645)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        '
        'uipFiltro
        '
        Me.uipFiltro.AllowResize = Janus.Windows.UI.InheritableBoolean.False
        Me.uipFiltro.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipFiltro.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipFiltro.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipFiltro.InnerContainer = Me.uipFiltroContainer
        Me.uipFiltro.Location = New System.Drawing.Point(0, 0)
        Me.uipFiltro.Name = "uipFiltro"
        Me.uipFiltro.Size = New System.Drawing.Size(611, 85)
        Me.uipFiltro.TabIndex = 4
        Me.uipFiltro.Text = "Seleziona Filtro per Operatore"
        '
        'uipFiltroContainer
        '
        Me.uipFiltroContainer.Controls.Add(Me.lblOperatore)
        Me.uipFiltroContainer.Controls.Add(Me.edOperatore)
        Me.uipFiltroContainer.Controls.Add(Me.btnCaricaFiltro)
        Me.uipFiltroContainer.Controls.Add(Me.btnSalvaFiltro)
        Me.uipFiltroContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipFiltroContainer.Name = "uipFiltroContainer"
        Me.uipFiltroContainer.Size = New System.Drawing.Size(609, 83)
        Me.uipFiltroContainer.TabIndex = 0
        '
        'lblOperatore
        '
        Me.lblOperatore.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblOperatore.AutoSize = True
        Me.lblOperatore.BackColor = System.Drawing.Color.Transparent
        Me.lblOperatore.Location = New System.Drawing.Point(19, 17)
        Me.lblOperatore.Name = "lblOperatore"
        Me.lblOperatore.Size = New System.Drawing.Size(99, 13)
        Me.lblOperatore.TabIndex = 14
        Me.lblOperatore.Text = "Filtro per l'operatore"
        '
        'edOperatore
        '
        Me.edOperatore.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edOperatore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edOperatore.Location = New System.Drawing.Point(22, 34)
        Me.edOperatore.Name = "edOperatore"
        Me.edOperatore.Size = New System.Drawing.Size(369, 26)
        Me.edOperatore.TabIndex = 13
        Me.edOperatore.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        '
        'btnCaricaFiltro
        '
        Me.btnCaricaFiltro.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCaricaFiltro.Location = New System.Drawing.Point(427, 34)
        Me.btnCaricaFiltro.Name = "btnCaricaFiltro"
        Me.btnCaricaFiltro.Size = New System.Drawing.Size(84, 23)
        Me.btnCaricaFiltro.TabIndex = 12
        Me.btnCaricaFiltro.Text = "Carica Filtro"
        Me.btnCaricaFiltro.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.btnCaricaFiltro.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnSalvaFiltro
        '
        Me.btnSalvaFiltro.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSalvaFiltro.Location = New System.Drawing.Point(517, 34)
        Me.btnSalvaFiltro.Name = "btnSalvaFiltro"
        Me.btnSalvaFiltro.Size = New System.Drawing.Size(84, 23)
        Me.btnSalvaFiltro.TabIndex = 11
        Me.btnSalvaFiltro.Text = "Salva Filtro"
        Me.btnSalvaFiltro.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.btnSalvaFiltro.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipAttivita
        '
        Me.uipAttivita.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipAttivita.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipAttivita.InnerContainer = Me.uipAttivitaContainer
        Me.uipAttivita.Location = New System.Drawing.Point(0, 89)
        Me.uipAttivita.Name = "uipAttivita"
        Me.uipAttivita.Size = New System.Drawing.Size(611, 397)
        Me.uipAttivita.TabIndex = 4
        Me.uipAttivita.Text = "Seleziona Attività"
        '
        'uipAttivitaContainer
        '
        Me.uipAttivitaContainer.Controls.Add(Me.gridAttivita)
        Me.uipAttivitaContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipAttivitaContainer.Name = "uipAttivitaContainer"
        Me.uipAttivitaContainer.Size = New System.Drawing.Size(609, 373)
        Me.uipAttivitaContainer.TabIndex = 0
        '
        'gridAttivita
        '
        Me.gridAttivita.AllowDrop = True
        Me.gridAttivita.AllowRemoveColumns = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridAttivita.BuiltInTextsData = "<LocalizableData ID=""LocalizableStrings"" Collection=""true""><GroupByBoxInfo>Tra" & _
            "scina qui la testata per raggruppare per una colonna</GroupByBoxInfo></Localizab" & _
            "leData>"
        Me.gridAttivita.ColumnAutoResize = True
        Me.gridAttivita.DataSource = Me.AttivitaBindingSource
        gridAttivita_DesignTimeLayout.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = gridAttivita_DesignTimeLayout
        Me.gridAttivita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAttivita.EmptyRows = True
        Me.gridAttivita.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridAttivita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridAttivita.GroupByBoxVisible = False
        Me.gridAttivita.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridAttivita.Hierarchical = True
        Me.gridAttivita.Location = New System.Drawing.Point(0, 0)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.Size = New System.Drawing.Size(609, 373)
        Me.gridAttivita.TabIndex = 3
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'AttivitaBindingSource
        '
        Me.AttivitaBindingSource.DataMember = "Attivita"
        '
        'uipAssegnazione
        '
        Me.uipAssegnazione.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipAssegnazione.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipAssegnazione.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipAssegnazione.InnerContainer = Me.uipAssegnazioneContainer
        Me.uipAssegnazione.Location = New System.Drawing.Point(0, 490)
        Me.uipAssegnazione.Name = "uipAssegnazione"
        Me.uipAssegnazione.Size = New System.Drawing.Size(611, 85)
        Me.uipAssegnazione.TabIndex = 4
        Me.uipAssegnazione.Text = "Assegnazione"
        '
        'uipAssegnazioneContainer
        '
        Me.uipAssegnazioneContainer.BackColor = System.Drawing.SystemColors.Window
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkIniziateDaOperatore)
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkNuove)
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkTerminati)
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkInLavoro)
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkLavorabili)
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkNonAssegnate)
        Me.uipAssegnazioneContainer.Controls.Add(Me.chkPerOperatore)
        Me.uipAssegnazioneContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipAssegnazioneContainer.Name = "uipAssegnazioneContainer"
        Me.uipAssegnazioneContainer.Size = New System.Drawing.Size(609, 83)
        Me.uipAssegnazioneContainer.TabIndex = 0
        '
        'chkIniziateDaOperatore
        '
        Me.chkIniziateDaOperatore.AutoSize = True
        Me.chkIniziateDaOperatore.BackColor = System.Drawing.Color.Transparent
        Me.chkIniziateDaOperatore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIniziateDaOperatore.Location = New System.Drawing.Point(15, 14)
        Me.chkIniziateDaOperatore.Name = "chkIniziateDaOperatore"
        Me.chkIniziateDaOperatore.Size = New System.Drawing.Size(109, 20)
        Me.chkIniziateDaOperatore.TabIndex = 6
        Me.chkIniziateDaOperatore.Text = "Iniziate da Me"
        Me.chkIniziateDaOperatore.UseVisualStyleBackColor = False
        '
        'chkNuove
        '
        Me.chkNuove.AutoSize = True
        Me.chkNuove.BackColor = System.Drawing.Color.Transparent
        Me.chkNuove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNuove.Location = New System.Drawing.Point(482, 40)
        Me.chkNuove.Name = "chkNuove"
        Me.chkNuove.Size = New System.Drawing.Size(90, 20)
        Me.chkNuove.TabIndex = 5
        Me.chkNuove.Text = "Da Iniziare"
        Me.chkNuove.UseVisualStyleBackColor = False
        '
        'chkTerminati
        '
        Me.chkTerminati.AutoSize = True
        Me.chkTerminati.BackColor = System.Drawing.Color.Transparent
        Me.chkTerminati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTerminati.Location = New System.Drawing.Point(482, 14)
        Me.chkTerminati.Name = "chkTerminati"
        Me.chkTerminati.Size = New System.Drawing.Size(88, 20)
        Me.chkTerminati.TabIndex = 4
        Me.chkTerminati.Text = "Terminate"
        Me.chkTerminati.UseVisualStyleBackColor = False
        '
        'chkInLavoro
        '
        Me.chkInLavoro.AutoSize = True
        Me.chkInLavoro.BackColor = System.Drawing.Color.Transparent
        Me.chkInLavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInLavoro.Location = New System.Drawing.Point(390, 40)
        Me.chkInLavoro.Name = "chkInLavoro"
        Me.chkInLavoro.Size = New System.Drawing.Size(79, 20)
        Me.chkInLavoro.TabIndex = 3
        Me.chkInLavoro.Text = "InLavoro"
        Me.chkInLavoro.UseVisualStyleBackColor = False
        '
        'chkLavorabili
        '
        Me.chkLavorabili.AutoSize = True
        Me.chkLavorabili.BackColor = System.Drawing.Color.Transparent
        Me.chkLavorabili.Checked = True
        Me.chkLavorabili.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLavorabili.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLavorabili.Location = New System.Drawing.Point(390, 14)
        Me.chkLavorabili.Name = "chkLavorabili"
        Me.chkLavorabili.Size = New System.Drawing.Size(86, 20)
        Me.chkLavorabili.TabIndex = 2
        Me.chkLavorabili.Text = "Lavorabili"
        Me.chkLavorabili.UseVisualStyleBackColor = False
        '
        'chkNonAssegnate
        '
        Me.chkNonAssegnate.AutoSize = True
        Me.chkNonAssegnate.BackColor = System.Drawing.Color.Transparent
        Me.chkNonAssegnate.Checked = True
        Me.chkNonAssegnate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNonAssegnate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNonAssegnate.Location = New System.Drawing.Point(162, 40)
        Me.chkNonAssegnate.Name = "chkNonAssegnate"
        Me.chkNonAssegnate.Size = New System.Drawing.Size(120, 20)
        Me.chkNonAssegnate.TabIndex = 1
        Me.chkNonAssegnate.Text = "Non Assegnate"
        Me.chkNonAssegnate.UseVisualStyleBackColor = False
        '
        'chkPerOperatore
        '
        Me.chkPerOperatore.AutoSize = True
        Me.chkPerOperatore.BackColor = System.Drawing.Color.Transparent
        Me.chkPerOperatore.Checked = True
        Me.chkPerOperatore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerOperatore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPerOperatore.Location = New System.Drawing.Point(162, 14)
        Me.chkPerOperatore.Name = "chkPerOperatore"
        Me.chkPerOperatore.Size = New System.Drawing.Size(125, 20)
        Me.chkPerOperatore.TabIndex = 0
        Me.chkPerOperatore.Text = "Assegnate a Me"
        Me.chkPerOperatore.UseVisualStyleBackColor = False
        '
        'uipCommand
        '
        Me.uipCommand.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uipCommand.InnerContainer = Me.uipCommandContainer
        Me.uipCommand.Location = New System.Drawing.Point(0, 579)
        Me.uipCommand.Name = "uipCommand"
        Me.uipCommand.Size = New System.Drawing.Size(611, 66)
        Me.uipCommand.TabIndex = 4
        Me.uipCommand.Text = "Panel 0"
        '
        'uipCommandContainer
        '
        Me.uipCommandContainer.Controls.Add(Me.btnOK)
        Me.uipCommandContainer.Controls.Add(Me.btnAnnulla)
        Me.uipCommandContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipCommandContainer.Name = "uipCommandContainer"
        Me.uipCommandContainer.Size = New System.Drawing.Size(609, 64)
        Me.uipCommandContainer.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(427, 25)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 23)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.btnOK.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(517, 25)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 23)
        Me.btnAnnulla.TabIndex = 9
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'RepartoBindingSource
        '
        Me.RepartoBindingSource.DataMember = "Reparto"
        '
        'frmFiltraLavori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(617, 651)
        Me.ControlBox = False
        Me.Controls.Add(Me.uipMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimizeBox = False
        Me.Name = "frmFiltraLavori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filtra i Lavori per Attività"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        CType(Me.uipFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipFiltro.ResumeLayout(False)
        Me.uipFiltroContainer.ResumeLayout(False)
        Me.uipFiltroContainer.PerformLayout()
        CType(Me.uipAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAttivita.ResumeLayout(False)
        Me.uipAttivitaContainer.ResumeLayout(False)
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttivitaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipAssegnazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAssegnazione.ResumeLayout(False)
        Me.uipAssegnazioneContainer.ResumeLayout(False)
        Me.uipAssegnazioneContainer.PerformLayout()
        CType(Me.uipCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCommand.ResumeLayout(False)
        Me.uipCommandContainer.ResumeLayout(False)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepartoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uipFiltro As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipAttivita As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipAttivitaContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipCommand As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipCommandContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents AttivitaBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RepartoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents gridAttivita As Janus.Windows.GridEX.GridEX
    Friend WithEvents uipFiltroContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents lblOperatore As System.Windows.Forms.Label
    Friend WithEvents edOperatore As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnCaricaFiltro As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalvaFiltro As Janus.Windows.EditControls.UIButton
    Friend WithEvents uipAssegnazione As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipAssegnazioneContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents chkNonAssegnate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPerOperatore As System.Windows.Forms.CheckBox
    Friend WithEvents chkNuove As System.Windows.Forms.CheckBox
    Friend WithEvents chkTerminati As System.Windows.Forms.CheckBox
    Friend WithEvents chkInLavoro As System.Windows.Forms.CheckBox
    Friend WithEvents chkLavorabili As System.Windows.Forms.CheckBox
    Friend WithEvents chkIniziateDaOperatore As System.Windows.Forms.CheckBox
End Class
