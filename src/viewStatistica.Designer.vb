<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewStatistica
    Inherits StatoAttivita.viewBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim gridLavoriPerOperatore_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim gridLavoriPerReparto_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim gridMudaPerOperatore_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim gridMudaPerReparto_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim gridOperatoriMuda_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim gridOperatoriLavori_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewStatistica))
        Dim gridStatistica_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        gridLavoriPerReparto_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        gridMudaPerReparto_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        gridLavoriPerOperatore_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        gridMudaPerOperatore_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        gridOperatoriMuda_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        gridOperatoriLavori_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.ccDataFine = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.ccDataIni = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.gridStatistica = New Janus.Windows.GridEX.GridEX
        Me.LavoriBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Statistica = New StatoAttivita.Statistica
        Me.uipTab = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipTabGenerale = New Janus.Windows.UI.Dock.UIPanel
        Me.uipTabPoduzioneContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.btnEspandiLavori = New Janus.Windows.EditControls.UIButton
        Me.btnContraiLavori = New Janus.Windows.EditControls.UIButton
        Me.uipTabReparto = New Janus.Windows.UI.Dock.UIPanel
        Me.uipTabRepartoContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.tabReparti = New Janus.Windows.UI.Tab.UITab
        Me.tabRepartiLavoro = New Janus.Windows.UI.Tab.UITabPage
        Me.btnEspandiRepLav = New Janus.Windows.EditControls.UIButton
        Me.btnContraiRepLav = New Janus.Windows.EditControls.UIButton
        Me.gridLavoriPerReparto = New Janus.Windows.GridEX.GridEX
        Me.tabRepartiMuda = New Janus.Windows.UI.Tab.UITabPage
        Me.btnContraiMudaRep = New Janus.Windows.EditControls.UIButton
        Me.gridMudaPerReparto = New Janus.Windows.GridEX.GridEX
        Me.btnEspandiMudaRep = New Janus.Windows.EditControls.UIButton
        Me.uipTabOperatore = New Janus.Windows.UI.Dock.UIPanel
        Me.uipTabOperatoreContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.tabOperatore = New Janus.Windows.UI.Tab.UITab
        Me.tabOperatoreLavori = New Janus.Windows.UI.Tab.UITabPage
        Me.btnContraiOpLav = New Janus.Windows.EditControls.UIButton
        Me.gridLavoriPerOperatore = New Janus.Windows.GridEX.GridEX
        Me.btnEspandiOPLav = New Janus.Windows.EditControls.UIButton
        Me.tabOperatoreMuda = New Janus.Windows.UI.Tab.UITabPage
        Me.gridMudaPerOperatore = New Janus.Windows.GridEX.GridEX
        Me.btnEspandiOpMuda = New Janus.Windows.EditControls.UIButton
        Me.btnContraiOPMuda = New Janus.Windows.EditControls.UIButton
        Me.UiPanel1 = New Janus.Windows.UI.Dock.UIPanel
        Me.UiPanelInnerContainer1 = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.TableLayout = New System.Windows.Forms.TableLayoutPanel
        Me.gridOperatoriMuda = New Janus.Windows.GridEX.GridEX
        Me.gridOperatoriLavori = New Janus.Windows.GridEX.GridEX
        Me.GridEXExporter1 = New Janus.Windows.GridEX.Export.GridEXExporter(Me.components)
        Me.btnEsporta = New Janus.Windows.EditControls.UIButton
        Me.btnMostra = New Janus.Windows.EditControls.UIButton
        Me.DettaglioLavoriBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.chkEsportaDettaglioStatistica = New Janus.Windows.EditControls.UICheckBox
        Me.chkOpDisabilitati = New Janus.Windows.EditControls.UICheckBox
        Me.LavoriPerRepartoTableAdapter = New StatoAttivita.StatisticaTableAdapters.LavoriPerRepartoTableAdapter
        Me.MudaPerRepartoTableAdapter = New StatoAttivita.StatisticaTableAdapters.MudaPerRepartoTableAdapter
        Me.MudaPerOperatoreTableAdapter = New StatoAttivita.StatisticaTableAdapters.MudaPerOperatoreTableAdapter
        Me.LavoriTableAdapter = New StatoAttivita.StatisticaTableAdapters.LavoriTableAdapter
        Me.DettaglioLavoriTableAdapter = New StatoAttivita.StatisticaTableAdapters.DettaglioLavoriTableAdapter
        Me.DettaglioLavoriPerRepartoTableAdapter = New StatoAttivita.StatisticaTableAdapters.DettaglioLavoriPerRepartoTableAdapter
        Me.DettaglioMudaPerRepartoTableAdapter = New StatoAttivita.StatisticaTableAdapters.DettaglioMudaPerRepartoTableAdapter
        Me.DettaglioMudaPerOperatoreTableAdapter = New StatoAttivita.StatisticaTableAdapters.DettaglioMudaPerOperatoreTableAdapter
        Me.LavoriPerOperatoreTableAdapter = New StatoAttivita.StatisticaTableAdapters.LavoriPerOperatoreTableAdapter
        Me.DettaglioLavoriPerOperatoreTableAdapter = New StatoAttivita.StatisticaTableAdapters.DettaglioLavoriPerOperatoreTableAdapter
        Me.MudaCommentoTableAdapter = New StatoAttivita.StatisticaTableAdapters.MudaCommentoTableAdapter
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.gridStatistica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LavoriBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Statistica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTab.SuspendLayout()
        CType(Me.uipTabGenerale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTabGenerale.SuspendLayout()
        Me.uipTabPoduzioneContainer.SuspendLayout()
        CType(Me.uipTabReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTabReparto.SuspendLayout()
        Me.uipTabRepartoContainer.SuspendLayout()
        CType(Me.tabReparti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReparti.SuspendLayout()
        Me.tabRepartiLavoro.SuspendLayout()
        CType(Me.gridLavoriPerReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRepartiMuda.SuspendLayout()
        CType(Me.gridMudaPerReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipTabOperatore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTabOperatore.SuspendLayout()
        Me.uipTabOperatoreContainer.SuspendLayout()
        CType(Me.tabOperatore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOperatore.SuspendLayout()
        Me.tabOperatoreLavori.SuspendLayout()
        CType(Me.gridLavoriPerOperatore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOperatoreMuda.SuspendLayout()
        CType(Me.gridMudaPerOperatore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiPanel1.SuspendLayout()
        Me.UiPanelInnerContainer1.SuspendLayout()
        Me.TableLayout.SuspendLayout()
        CType(Me.gridOperatoriMuda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridOperatoriLavori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DettaglioLavoriBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Never
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.None
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Flat
        Me.UiPanelManager1.DefaultPanelSettings.CaptionVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelProva)
        '
        'uipTab
        '
        Me.uipTab.Id = New System.Guid("481a6170-9ce6-45ea-bad5-a64445a07930")
        Me.uipTab.StaticGroup = True
        Me.uipTabGenerale.Id = New System.Guid("44ef37d6-b6a2-4463-8b97-4616f613ee76")
        Me.uipTab.Panels.Add(Me.uipTabGenerale)
        Me.uipTabReparto.Id = New System.Guid("3da9de1f-c710-48eb-9eaf-7d9e86453d02")
        Me.uipTab.Panels.Add(Me.uipTabReparto)
        Me.uipTabOperatore.Id = New System.Guid("f479aade-cce5-4306-a058-23ddd353606d")
        Me.uipTab.Panels.Add(Me.uipTabOperatore)
        Me.UiPanelManager1.Panels.Add(Me.uipTab)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), Janus.Windows.UI.Dock.PanelDockStyle.Top, New System.Drawing.Size(1002, 100), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("481a6170-9ce6-45ea-bad5-a64445a07930"), Janus.Windows.UI.Dock.PanelGroupStyle.TabGroup, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(1002, 527), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("44ef37d6-b6a2-4463-8b97-4616f613ee76"), New System.Guid("481a6170-9ce6-45ea-bad5-a64445a07930"), 334, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("3da9de1f-c710-48eb-9eaf-7d9e86453d02"), New System.Guid("481a6170-9ce6-45ea-bad5-a64445a07930"), 334, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f479aade-cce5-4306-a058-23ddd353606d"), New System.Guid("481a6170-9ce6-45ea-bad5-a64445a07930"), 334, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("481a6170-9ce6-45ea-bad5-a64445a07930"), Janus.Windows.UI.Dock.PanelGroupStyle.TabGroup, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("44ef37d6-b6a2-4463-8b97-4616f613ee76"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("3da9de1f-c710-48eb-9eaf-7d9e86453d02"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("2c7a1a98-f5a6-4000-8812-f6ff469b650e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("eb18eb46-d6be-4d6d-8099-070541ca4f36"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f479aade-cce5-4306-a058-23ddd353606d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uiPanelProva.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
        Me.uiPanelProva.Size = New System.Drawing.Size(1002, 100)
        Me.uiPanelProva.Text = "Statistica Produzione"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.chkOpDisabilitati)
        Me.uiPanelProvaContainer.Controls.Add(Me.chkEsportaDettaglioStatistica)
        Me.uiPanelProvaContainer.Controls.Add(Me.btnEsporta)
        Me.uiPanelProvaContainer.Controls.Add(Me.btnMostra)
        Me.uiPanelProvaContainer.Controls.Add(Me.ccDataFine)
        Me.uiPanelProvaContainer.Controls.Add(Me.ccDataIni)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label3)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label4)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(1000, 72)
        Scheme0.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme0.Name = "Scheme0"
        Scheme0.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
        '
        'ccDataFine
        '
        Me.ccDataFine.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Long
        Me.ccDataFine.DropDownCalendar.Name = ""
        Me.ccDataFine.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccDataFine.Location = New System.Drawing.Point(182, 43)
        Me.ccDataFine.Name = "ccDataFine"
        Me.ccDataFine.Size = New System.Drawing.Size(177, 21)
        Me.ccDataFine.TabIndex = 10
        Me.ccDataFine.TodayButtonText = "Oggi"
        Me.ccDataFine.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccDataFine.VisualStyleManager = Me.VisualStyleManager1
        '
        'ccDataIni
        '
        Me.ccDataIni.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Long
        Me.ccDataIni.DropDownCalendar.Name = ""
        Me.ccDataIni.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccDataIni.Location = New System.Drawing.Point(182, 14)
        Me.ccDataIni.Name = "ccDataIni"
        Me.ccDataIni.Size = New System.Drawing.Size(177, 21)
        Me.ccDataIni.TabIndex = 9
        Me.ccDataIni.TodayButtonText = "Oggi"
        Me.ccDataIni.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccDataIni.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Visualizza lavori con data da"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(150, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "a"
        '
        'gridStatistica
        '
        Me.gridStatistica.BuiltInTextsData = resources.GetString("gridStatistica.BuiltInTextsData")
        Me.gridStatistica.ColumnAutoResize = True
        Me.gridStatistica.DataSource = Me.LavoriBindingSource
        gridStatistica_DesignTimeLayout.LayoutString = resources.GetString("gridStatistica_DesignTimeLayout.LayoutString")
        Me.gridStatistica.DesignTimeLayout = gridStatistica_DesignTimeLayout
        Me.gridStatistica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridStatistica.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridStatistica.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridStatistica.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridStatistica.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridStatistica.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridStatistica.GroupRowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.gridStatistica.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridStatistica.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridStatistica.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridStatistica.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridStatistica.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridStatistica.Hierarchical = True
        Me.gridStatistica.Location = New System.Drawing.Point(0, 0)
        Me.gridStatistica.Name = "gridStatistica"
        Me.gridStatistica.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridStatistica.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridStatistica.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridStatistica.SelectedFormatStyle.ForeColor = System.Drawing.Color.MediumBlue
        Me.gridStatistica.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridStatistica.SelectedInactiveFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridStatistica.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridStatistica.Size = New System.Drawing.Size(1000, 503)
        Me.gridStatistica.TabIndex = 6
        Me.gridStatistica.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridStatistica.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridStatistica.TotalRowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridStatistica.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridStatistica.VisualStyleManager = Me.VisualStyleManager1
        '
        'LavoriBindingSource
        '
        Me.LavoriBindingSource.DataMember = "Lavori"
        Me.LavoriBindingSource.DataSource = Me.Statistica
        '
        'Statistica
        '
        Me.Statistica.DataSetName = "Statistica"
        Me.Statistica.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'uipTab
        '
        Me.uipTab.AllowPanelDrag = Janus.Windows.UI.InheritableBoolean.False
        Me.uipTab.AllowPanelDrop = Janus.Windows.UI.InheritableBoolean.False
        Me.uipTab.AllowResize = Janus.Windows.UI.InheritableBoolean.False
        Me.uipTab.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipTab.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.TabGroup
        Me.uipTab.Location = New System.Drawing.Point(3, 103)
        Me.uipTab.Name = "uipTab"
        Me.uipTab.SelectedPanel = Me.uipTabGenerale
        Me.uipTab.Size = New System.Drawing.Size(1002, 527)
        Me.uipTab.TabAlignment = Janus.Windows.UI.Dock.TabAlignment.Bottom
        Me.uipTab.TabIndex = 4
        Me.uipTab.Text = "Panel 0"
        '
        'uipTabGenerale
        '
        Me.uipTabGenerale.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipTabGenerale.InnerContainer = Me.uipTabPoduzioneContainer
        Me.uipTabGenerale.Location = New System.Drawing.Point(0, 0)
        Me.uipTabGenerale.Name = "uipTabGenerale"
        Me.uipTabGenerale.Size = New System.Drawing.Size(1002, 527)
        Me.uipTabGenerale.TabIndex = 4
        Me.uipTabGenerale.Text = "per LAVORO"
        '
        'uipTabPoduzioneContainer
        '
        Me.uipTabPoduzioneContainer.Controls.Add(Me.btnEspandiLavori)
        Me.uipTabPoduzioneContainer.Controls.Add(Me.btnContraiLavori)
        Me.uipTabPoduzioneContainer.Controls.Add(Me.gridStatistica)
        Me.uipTabPoduzioneContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipTabPoduzioneContainer.Name = "uipTabPoduzioneContainer"
        Me.uipTabPoduzioneContainer.Size = New System.Drawing.Size(1000, 503)
        Me.uipTabPoduzioneContainer.TabIndex = 0
        '
        'btnEspandiLavori
        '
        Me.btnEspandiLavori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspandiLavori.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspandiLavori.Location = New System.Drawing.Point(935, 5)
        Me.btnEspandiLavori.Name = "btnEspandiLavori"
        Me.btnEspandiLavori.Size = New System.Drawing.Size(20, 20)
        Me.btnEspandiLavori.TabIndex = 12
        Me.btnEspandiLavori.Text = "+"
        Me.btnEspandiLavori.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnContraiLavori
        '
        Me.btnContraiLavori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContraiLavori.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContraiLavori.Location = New System.Drawing.Point(961, 5)
        Me.btnContraiLavori.Name = "btnContraiLavori"
        Me.btnContraiLavori.Size = New System.Drawing.Size(19, 20)
        Me.btnContraiLavori.TabIndex = 11
        Me.btnContraiLavori.Text = "-"
        Me.btnContraiLavori.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipTabReparto
        '
        Me.uipTabReparto.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipTabReparto.InnerContainer = Me.uipTabRepartoContainer
        Me.uipTabReparto.Location = New System.Drawing.Point(0, 0)
        Me.uipTabReparto.Name = "uipTabReparto"
        Me.uipTabReparto.Size = New System.Drawing.Size(1002, 527)
        Me.uipTabReparto.TabIndex = 4
        Me.uipTabReparto.Text = "per REPARTO"
        '
        'uipTabRepartoContainer
        '
        Me.uipTabRepartoContainer.Controls.Add(Me.tabReparti)
        Me.uipTabRepartoContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipTabRepartoContainer.Name = "uipTabRepartoContainer"
        Me.uipTabRepartoContainer.Size = New System.Drawing.Size(1000, 503)
        Me.uipTabRepartoContainer.TabIndex = 0
        '
        'tabReparti
        '
        Me.tabReparti.BackColor = System.Drawing.Color.Transparent
        Me.tabReparti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabReparti.Location = New System.Drawing.Point(0, 0)
        Me.tabReparti.Name = "tabReparti"
        Me.tabReparti.Size = New System.Drawing.Size(1000, 503)
        Me.tabReparti.TabIndex = 9
        Me.tabReparti.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.tabRepartiLavoro, Me.tabRepartiMuda})
        Me.tabReparti.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabRepartiLavoro
        '
        Me.tabRepartiLavoro.Controls.Add(Me.btnEspandiRepLav)
        Me.tabRepartiLavoro.Controls.Add(Me.btnContraiRepLav)
        Me.tabRepartiLavoro.Controls.Add(Me.gridLavoriPerReparto)
        Me.tabRepartiLavoro.Location = New System.Drawing.Point(1, 21)
        Me.tabRepartiLavoro.Name = "tabRepartiLavoro"
        Me.tabRepartiLavoro.Size = New System.Drawing.Size(998, 481)
        Me.tabRepartiLavoro.TabStop = True
        Me.tabRepartiLavoro.Text = "LAVORI"
        '
        'btnEspandiRepLav
        '
        Me.btnEspandiRepLav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspandiRepLav.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspandiRepLav.Location = New System.Drawing.Point(964, 4)
        Me.btnEspandiRepLav.Name = "btnEspandiRepLav"
        Me.btnEspandiRepLav.Size = New System.Drawing.Size(19, 19)
        Me.btnEspandiRepLav.TabIndex = 10
        Me.btnEspandiRepLav.Text = "+"
        Me.btnEspandiRepLav.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnContraiRepLav
        '
        Me.btnContraiRepLav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContraiRepLav.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContraiRepLav.Location = New System.Drawing.Point(938, 4)
        Me.btnContraiRepLav.Name = "btnContraiRepLav"
        Me.btnContraiRepLav.Size = New System.Drawing.Size(19, 19)
        Me.btnContraiRepLav.TabIndex = 9
        Me.btnContraiRepLav.Text = "-"
        Me.btnContraiRepLav.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridLavoriPerReparto
        '
        Me.gridLavoriPerReparto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridLavoriPerReparto.BuiltInTextsData = resources.GetString("gridLavoriPerReparto.BuiltInTextsData")
        Me.gridLavoriPerReparto.ColumnAutoResize = True
        Me.gridLavoriPerReparto.DataMember = "LavoriPerReparto"
        Me.gridLavoriPerReparto.DataSource = Me.Statistica
        Me.gridLavoriPerReparto.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        gridLavoriPerReparto_DesignTimeLayout.LayoutString = resources.GetString("gridLavoriPerReparto_DesignTimeLayout.LayoutString")
        Me.gridLavoriPerReparto.DesignTimeLayout = gridLavoriPerReparto_DesignTimeLayout
        Me.gridLavoriPerReparto.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridLavoriPerReparto.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridLavoriPerReparto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavoriPerReparto.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridLavoriPerReparto.GroupByBoxVisible = False
        Me.gridLavoriPerReparto.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavoriPerReparto.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridLavoriPerReparto.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridLavoriPerReparto.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridLavoriPerReparto.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridLavoriPerReparto.Hierarchical = True
        Me.gridLavoriPerReparto.Location = New System.Drawing.Point(0, 29)
        Me.gridLavoriPerReparto.Name = "gridLavoriPerReparto"
        Me.gridLavoriPerReparto.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavoriPerReparto.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridLavoriPerReparto.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridLavoriPerReparto.SelectedFormatStyle.ForeColor = System.Drawing.Color.MediumBlue
        Me.gridLavoriPerReparto.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridLavoriPerReparto.SelectedInactiveFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridLavoriPerReparto.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridLavoriPerReparto.Size = New System.Drawing.Size(998, 452)
        Me.gridLavoriPerReparto.TabIndex = 7
        Me.gridLavoriPerReparto.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridLavoriPerReparto.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridLavoriPerReparto.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridLavoriPerReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabRepartiMuda
        '
        Me.tabRepartiMuda.Controls.Add(Me.btnContraiMudaRep)
        Me.tabRepartiMuda.Controls.Add(Me.gridMudaPerReparto)
        Me.tabRepartiMuda.Controls.Add(Me.btnEspandiMudaRep)
        Me.tabRepartiMuda.Location = New System.Drawing.Point(1, 21)
        Me.tabRepartiMuda.Name = "tabRepartiMuda"
        Me.tabRepartiMuda.Size = New System.Drawing.Size(998, 481)
        Me.tabRepartiMuda.TabStop = True
        Me.tabRepartiMuda.Text = "MUDA"
        '
        'btnContraiMudaRep
        '
        Me.btnContraiMudaRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContraiMudaRep.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContraiMudaRep.Location = New System.Drawing.Point(938, 4)
        Me.btnContraiMudaRep.Name = "btnContraiMudaRep"
        Me.btnContraiMudaRep.Size = New System.Drawing.Size(19, 19)
        Me.btnContraiMudaRep.TabIndex = 11
        Me.btnContraiMudaRep.Text = "-"
        Me.btnContraiMudaRep.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridMudaPerReparto
        '
        Me.gridMudaPerReparto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridMudaPerReparto.BuiltInTextsData = resources.GetString("gridMudaPerReparto.BuiltInTextsData")
        Me.gridMudaPerReparto.DataMember = "MudaPerReparto"
        Me.gridMudaPerReparto.DataSource = Me.Statistica
        Me.gridMudaPerReparto.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        gridMudaPerReparto_DesignTimeLayout.LayoutString = resources.GetString("gridMudaPerReparto_DesignTimeLayout.LayoutString")
        Me.gridMudaPerReparto.DesignTimeLayout = gridMudaPerReparto_DesignTimeLayout
        Me.gridMudaPerReparto.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridMudaPerReparto.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridMudaPerReparto.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMudaPerReparto.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridMudaPerReparto.GroupByBoxVisible = False
        Me.gridMudaPerReparto.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMudaPerReparto.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridMudaPerReparto.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridMudaPerReparto.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridMudaPerReparto.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridMudaPerReparto.Hierarchical = True
        Me.gridMudaPerReparto.Location = New System.Drawing.Point(0, 29)
        Me.gridMudaPerReparto.Name = "gridMudaPerReparto"
        Me.gridMudaPerReparto.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMudaPerReparto.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridMudaPerReparto.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridMudaPerReparto.SelectedFormatStyle.ForeColor = System.Drawing.Color.MediumBlue
        Me.gridMudaPerReparto.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridMudaPerReparto.SelectedInactiveFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridMudaPerReparto.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridMudaPerReparto.Size = New System.Drawing.Size(998, 452)
        Me.gridMudaPerReparto.TabIndex = 8
        Me.gridMudaPerReparto.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridMudaPerReparto.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridMudaPerReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEspandiMudaRep
        '
        Me.btnEspandiMudaRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspandiMudaRep.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspandiMudaRep.Location = New System.Drawing.Point(964, 4)
        Me.btnEspandiMudaRep.Name = "btnEspandiMudaRep"
        Me.btnEspandiMudaRep.Size = New System.Drawing.Size(19, 19)
        Me.btnEspandiMudaRep.TabIndex = 12
        Me.btnEspandiMudaRep.Text = "+"
        Me.btnEspandiMudaRep.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipTabOperatore
        '
        Me.uipTabOperatore.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uipTabOperatore.InnerContainer = Me.uipTabOperatoreContainer
        Me.uipTabOperatore.Location = New System.Drawing.Point(0, 0)
        Me.uipTabOperatore.Name = "uipTabOperatore"
        Me.uipTabOperatore.Size = New System.Drawing.Size(1002, 527)
        Me.uipTabOperatore.TabIndex = 4
        Me.uipTabOperatore.Text = "per OPERATORE"
        '
        'uipTabOperatoreContainer
        '
        Me.uipTabOperatoreContainer.Controls.Add(Me.tabOperatore)
        Me.uipTabOperatoreContainer.Location = New System.Drawing.Point(1, 23)
        Me.uipTabOperatoreContainer.Name = "uipTabOperatoreContainer"
        Me.uipTabOperatoreContainer.Size = New System.Drawing.Size(1000, 503)
        Me.uipTabOperatoreContainer.TabIndex = 0
        '
        'tabOperatore
        '
        Me.tabOperatore.BackColor = System.Drawing.Color.Transparent
        Me.tabOperatore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabOperatore.Location = New System.Drawing.Point(0, 0)
        Me.tabOperatore.Name = "tabOperatore"
        Me.tabOperatore.Size = New System.Drawing.Size(1000, 503)
        Me.tabOperatore.TabIndex = 1
        Me.tabOperatore.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.tabOperatoreLavori, Me.tabOperatoreMuda})
        Me.tabOperatore.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabOperatoreLavori
        '
        Me.tabOperatoreLavori.Controls.Add(Me.btnContraiOpLav)
        Me.tabOperatoreLavori.Controls.Add(Me.gridLavoriPerOperatore)
        Me.tabOperatoreLavori.Controls.Add(Me.btnEspandiOPLav)
        Me.tabOperatoreLavori.Location = New System.Drawing.Point(1, 21)
        Me.tabOperatoreLavori.Name = "tabOperatoreLavori"
        Me.tabOperatoreLavori.Size = New System.Drawing.Size(998, 481)
        Me.tabOperatoreLavori.TabStop = True
        Me.tabOperatoreLavori.Text = "LAVORI"
        '
        'btnContraiOpLav
        '
        Me.btnContraiOpLav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContraiOpLav.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContraiOpLav.Location = New System.Drawing.Point(938, 4)
        Me.btnContraiOpLav.Name = "btnContraiOpLav"
        Me.btnContraiOpLav.Size = New System.Drawing.Size(19, 19)
        Me.btnContraiOpLav.TabIndex = 19
        Me.btnContraiOpLav.Text = "-"
        Me.btnContraiOpLav.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridLavoriPerOperatore
        '
        Me.gridLavoriPerOperatore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridLavoriPerOperatore.BuiltInTextsData = resources.GetString("gridLavoriPerOperatore.BuiltInTextsData")
        Me.gridLavoriPerOperatore.ColumnAutoResize = True
        Me.gridLavoriPerOperatore.DataMember = "LavoriPerOperatore"
        Me.gridLavoriPerOperatore.DataSource = Me.Statistica
        Me.gridLavoriPerOperatore.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        gridLavoriPerOperatore_DesignTimeLayout.LayoutString = resources.GetString("gridLavoriPerOperatore_DesignTimeLayout.LayoutString")
        Me.gridLavoriPerOperatore.DesignTimeLayout = gridLavoriPerOperatore_DesignTimeLayout
        Me.gridLavoriPerOperatore.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridLavoriPerOperatore.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridLavoriPerOperatore.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavoriPerOperatore.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridLavoriPerOperatore.GroupByBoxVisible = False
        Me.gridLavoriPerOperatore.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavoriPerOperatore.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridLavoriPerOperatore.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridLavoriPerOperatore.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridLavoriPerOperatore.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridLavoriPerOperatore.Hierarchical = True
        Me.gridLavoriPerOperatore.Location = New System.Drawing.Point(0, 29)
        Me.gridLavoriPerOperatore.Name = "gridLavoriPerOperatore"
        Me.gridLavoriPerOperatore.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridLavoriPerOperatore.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridLavoriPerOperatore.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridLavoriPerOperatore.SelectedFormatStyle.ForeColor = System.Drawing.Color.MediumBlue
        Me.gridLavoriPerOperatore.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridLavoriPerOperatore.SelectedInactiveFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridLavoriPerOperatore.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridLavoriPerOperatore.Size = New System.Drawing.Size(998, 452)
        Me.gridLavoriPerOperatore.TabIndex = 18
        Me.gridLavoriPerOperatore.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridLavoriPerOperatore.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridLavoriPerOperatore.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridLavoriPerOperatore.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEspandiOPLav
        '
        Me.btnEspandiOPLav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspandiOPLav.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspandiOPLav.Location = New System.Drawing.Point(964, 4)
        Me.btnEspandiOPLav.Name = "btnEspandiOPLav"
        Me.btnEspandiOPLav.Size = New System.Drawing.Size(19, 19)
        Me.btnEspandiOPLav.TabIndex = 16
        Me.btnEspandiOPLav.Text = "+"
        Me.btnEspandiOPLav.VisualStyleManager = Me.VisualStyleManager1
        '
        'tabOperatoreMuda
        '
        Me.tabOperatoreMuda.Controls.Add(Me.gridMudaPerOperatore)
        Me.tabOperatoreMuda.Controls.Add(Me.btnEspandiOpMuda)
        Me.tabOperatoreMuda.Controls.Add(Me.btnContraiOPMuda)
        Me.tabOperatoreMuda.Location = New System.Drawing.Point(1, 21)
        Me.tabOperatoreMuda.Name = "tabOperatoreMuda"
        Me.tabOperatoreMuda.Size = New System.Drawing.Size(998, 481)
        Me.tabOperatoreMuda.TabStop = True
        Me.tabOperatoreMuda.Text = "MUDA"
        '
        'gridMudaPerOperatore
        '
        Me.gridMudaPerOperatore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridMudaPerOperatore.BuiltInTextsData = resources.GetString("gridMudaPerOperatore.BuiltInTextsData")
        Me.gridMudaPerOperatore.DataMember = "MudaPerOperatore"
        Me.gridMudaPerOperatore.DataSource = Me.Statistica
        Me.gridMudaPerOperatore.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        gridMudaPerOperatore_DesignTimeLayout.LayoutString = resources.GetString("gridMudaPerOperatore_DesignTimeLayout.LayoutString")
        Me.gridMudaPerOperatore.DesignTimeLayout = gridMudaPerOperatore_DesignTimeLayout
        Me.gridMudaPerOperatore.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridMudaPerOperatore.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridMudaPerOperatore.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMudaPerOperatore.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridMudaPerOperatore.GroupByBoxVisible = False
        Me.gridMudaPerOperatore.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMudaPerOperatore.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridMudaPerOperatore.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridMudaPerOperatore.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridMudaPerOperatore.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridMudaPerOperatore.Hierarchical = True
        Me.gridMudaPerOperatore.Location = New System.Drawing.Point(0, 29)
        Me.gridMudaPerOperatore.Name = "gridMudaPerOperatore"
        Me.gridMudaPerOperatore.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMudaPerOperatore.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridMudaPerOperatore.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridMudaPerOperatore.SelectedFormatStyle.ForeColor = System.Drawing.Color.MediumBlue
        Me.gridMudaPerOperatore.SelectedInactiveFormatStyle.BackColor = System.Drawing.Color.Empty
        Me.gridMudaPerOperatore.SelectedInactiveFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridMudaPerOperatore.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridMudaPerOperatore.Size = New System.Drawing.Size(998, 452)
        Me.gridMudaPerOperatore.TabIndex = 17
        Me.gridMudaPerOperatore.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridMudaPerOperatore.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridMudaPerOperatore.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEspandiOpMuda
        '
        Me.btnEspandiOpMuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspandiOpMuda.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspandiOpMuda.Location = New System.Drawing.Point(964, 4)
        Me.btnEspandiOpMuda.Name = "btnEspandiOpMuda"
        Me.btnEspandiOpMuda.Size = New System.Drawing.Size(19, 19)
        Me.btnEspandiOpMuda.TabIndex = 14
        Me.btnEspandiOpMuda.Text = "+"
        Me.btnEspandiOpMuda.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnContraiOPMuda
        '
        Me.btnContraiOPMuda.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContraiOPMuda.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContraiOPMuda.Location = New System.Drawing.Point(938, 4)
        Me.btnContraiOPMuda.Name = "btnContraiOPMuda"
        Me.btnContraiOPMuda.Size = New System.Drawing.Size(19, 19)
        Me.btnContraiOPMuda.TabIndex = 13
        Me.btnContraiOPMuda.Text = "-"
        Me.btnContraiOPMuda.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiPanel1
        '
        Me.UiPanel1.InnerContainer = Me.UiPanelInnerContainer1
        Me.UiPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UiPanel1.Name = "UiPanel1"
        Me.UiPanel1.Size = New System.Drawing.Size(1002, 508)
        Me.UiPanel1.TabIndex = 5
        Me.UiPanel1.Text = "per Reparto"
        '
        'UiPanelInnerContainer1
        '
        Me.UiPanelInnerContainer1.Controls.Add(Me.TableLayout)
        Me.UiPanelInnerContainer1.Location = New System.Drawing.Point(0, 0)
        Me.UiPanelInnerContainer1.Name = "UiPanelInnerContainer1"
        Me.UiPanelInnerContainer1.Size = New System.Drawing.Size(1002, 508)
        Me.UiPanelInnerContainer1.TabIndex = 0
        '
        'TableLayout
        '
        Me.TableLayout.BackColor = System.Drawing.Color.Transparent
        Me.TableLayout.ColumnCount = 2
        Me.TableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout.Controls.Add(Me.gridOperatoriMuda, 0, 1)
        Me.TableLayout.Controls.Add(Me.gridOperatoriLavori, 0, 0)
        Me.TableLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout.Name = "TableLayout"
        Me.TableLayout.RowCount = 2
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayout.Size = New System.Drawing.Size(1002, 508)
        Me.TableLayout.TabIndex = 8
        '
        'gridOperatoriMuda
        '
        Me.gridOperatoriMuda.BuiltInTextsData = resources.GetString("gridOperatoriMuda.BuiltInTextsData")
        Me.gridOperatoriMuda.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        gridOperatoriMuda_DesignTimeLayout.LayoutString = resources.GetString("gridOperatoriMuda_DesignTimeLayout.LayoutString")
        Me.gridOperatoriMuda.DesignTimeLayout = gridOperatoriMuda_DesignTimeLayout
        Me.gridOperatoriMuda.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridOperatoriMuda.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridOperatoriMuda.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridOperatoriMuda.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridOperatoriMuda.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridOperatoriMuda.GroupByBoxVisible = False
        Me.gridOperatoriMuda.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridOperatoriMuda.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridOperatoriMuda.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridOperatoriMuda.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridOperatoriMuda.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridOperatoriMuda.Location = New System.Drawing.Point(3, 257)
        Me.gridOperatoriMuda.Name = "gridOperatoriMuda"
        Me.gridOperatoriMuda.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridOperatoriMuda.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridOperatoriMuda.Size = New System.Drawing.Size(14, 248)
        Me.gridOperatoriMuda.TabIndex = 8
        Me.gridOperatoriMuda.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridOperatoriMuda.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridOperatoriMuda.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridOperatoriMuda.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridOperatoriLavori
        '
        Me.gridOperatoriLavori.BuiltInTextsData = resources.GetString("gridOperatoriLavori.BuiltInTextsData")
        Me.gridOperatoriLavori.DefaultFilterRowComparison = Janus.Windows.GridEX.FilterConditionOperator.Contains
        gridOperatoriLavori_DesignTimeLayout.LayoutString = resources.GetString("gridOperatoriLavori_DesignTimeLayout.LayoutString")
        Me.gridOperatoriLavori.DesignTimeLayout = gridOperatoriLavori_DesignTimeLayout
        Me.gridOperatoriLavori.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridOperatoriLavori.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridOperatoriLavori.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridOperatoriLavori.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridOperatoriLavori.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridOperatoriLavori.GroupByBoxVisible = False
        Me.gridOperatoriLavori.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridOperatoriLavori.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.gridOperatoriLavori.HeaderFormatStyle.FontUnderline = Janus.Windows.GridEX.TriState.True
        Me.gridOperatoriLavori.HeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridOperatoriLavori.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridOperatoriLavori.Location = New System.Drawing.Point(3, 3)
        Me.gridOperatoriLavori.Name = "gridOperatoriLavori"
        Me.gridOperatoriLavori.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridOperatoriLavori.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gridOperatoriLavori.Size = New System.Drawing.Size(14, 248)
        Me.gridOperatoriLavori.TabIndex = 7
        Me.gridOperatoriLavori.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridOperatoriLavori.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gridOperatoriLavori.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridOperatoriLavori.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEsporta
        '
        Me.btnEsporta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEsporta.Image = My.Resources.Resources.xls
        Me.btnEsporta.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnEsporta.Location = New System.Drawing.Point(797, 18)
        Me.btnEsporta.Name = "btnEsporta"
        Me.btnEsporta.Size = New System.Drawing.Size(93, 43)
        Me.btnEsporta.TabIndex = 12
        Me.btnEsporta.Text = "Esporta"
        Me.btnEsporta.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnMostra
        '
        Me.btnMostra.Image = My.Resources.Resources.search
        Me.btnMostra.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnMostra.Location = New System.Drawing.Point(391, 18)
        Me.btnMostra.Name = "btnMostra"
        Me.btnMostra.Size = New System.Drawing.Size(93, 43)
        Me.btnMostra.TabIndex = 11
        Me.btnMostra.Text = "Mostra"
        Me.btnMostra.VisualStyleManager = Me.VisualStyleManager1
        '
        'DettaglioLavoriBindingSource
        '
        Me.DettaglioLavoriBindingSource.DataMember = "Lavori_DettaglioLavori"
        Me.DettaglioLavoriBindingSource.DataSource = Me.LavoriBindingSource
        '
        'chkEsportaDettaglioStatistica
        '
        Me.chkEsportaDettaglioStatistica.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEsportaDettaglioStatistica.BackColor = System.Drawing.Color.Transparent
        Me.chkEsportaDettaglioStatistica.Location = New System.Drawing.Point(896, 22)
        Me.chkEsportaDettaglioStatistica.Name = "chkEsportaDettaglioStatistica"
        Me.chkEsportaDettaglioStatistica.Size = New System.Drawing.Size(84, 35)
        Me.chkEsportaDettaglioStatistica.TabIndex = 13
        Me.chkEsportaDettaglioStatistica.Text = "con righe di dettaglio"
        Me.chkEsportaDettaglioStatistica.TextAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.chkEsportaDettaglioStatistica.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkOpDisabilitati
        '
        Me.chkOpDisabilitati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkOpDisabilitati.BackColor = System.Drawing.Color.Transparent
        Me.chkOpDisabilitati.Location = New System.Drawing.Point(532, 22)
        Me.chkOpDisabilitati.Name = "chkOpDisabilitati"
        Me.chkOpDisabilitati.Size = New System.Drawing.Size(97, 35)
        Me.chkOpDisabilitati.TabIndex = 14
        Me.chkOpDisabilitati.Text = "includi operatori Disabilitati"
        Me.chkOpDisabilitati.TextAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.chkOpDisabilitati.Visible = False
        Me.chkOpDisabilitati.VisualStyleManager = Me.VisualStyleManager1
        '
        'LavoriPerRepartoTableAdapter
        '
        Me.LavoriPerRepartoTableAdapter.ClearBeforeFill = True
        '
        'MudaPerRepartoTableAdapter
        '
        Me.MudaPerRepartoTableAdapter.ClearBeforeFill = True
        '
        'MudaPerOperatoreTableAdapter
        '
        Me.MudaPerOperatoreTableAdapter.ClearBeforeFill = True
        '
        'LavoriTableAdapter
        '
        Me.LavoriTableAdapter.ClearBeforeFill = True
        '
        'DettaglioLavoriTableAdapter
        '
        Me.DettaglioLavoriTableAdapter.ClearBeforeFill = True
        '
        'DettaglioLavoriPerRepartoTableAdapter
        '
        Me.DettaglioLavoriPerRepartoTableAdapter.ClearBeforeFill = True
        '
        'DettaglioMudaPerRepartoTableAdapter
        '
        Me.DettaglioMudaPerRepartoTableAdapter.ClearBeforeFill = True
        '
        'DettaglioMudaPerOperatoreTableAdapter
        '
        Me.DettaglioMudaPerOperatoreTableAdapter.ClearBeforeFill = True
        '
        'LavoriPerOperatoreTableAdapter
        '
        Me.LavoriPerOperatoreTableAdapter.ClearBeforeFill = True
        '
        'DettaglioLavoriPerOperatoreTableAdapter
        '
        Me.DettaglioLavoriPerOperatoreTableAdapter.ClearBeforeFill = True
        '
        'MudaCommentoTableAdapter
        '
        Me.MudaCommentoTableAdapter.ClearBeforeFill = True
        '
        'viewStatistica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.uipTab)
        Me.Name = "viewStatistica"
        Me.Size = New System.Drawing.Size(1008, 633)
        Me.Controls.SetChildIndex(Me.uiPanelProva, 0)
        Me.Controls.SetChildIndex(Me.uipTab, 0)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        Me.uiPanelProvaContainer.PerformLayout()
        CType(Me.gridStatistica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LavoriBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Statistica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTab.ResumeLayout(False)
        CType(Me.uipTabGenerale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTabGenerale.ResumeLayout(False)
        Me.uipTabPoduzioneContainer.ResumeLayout(False)
        CType(Me.uipTabReparto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTabReparto.ResumeLayout(False)
        Me.uipTabRepartoContainer.ResumeLayout(False)
        CType(Me.tabReparti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReparti.ResumeLayout(False)
        Me.tabRepartiLavoro.ResumeLayout(False)
        CType(Me.gridLavoriPerReparto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRepartiMuda.ResumeLayout(False)
        CType(Me.gridMudaPerReparto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipTabOperatore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTabOperatore.ResumeLayout(False)
        Me.uipTabOperatoreContainer.ResumeLayout(False)
        CType(Me.tabOperatore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOperatore.ResumeLayout(False)
        Me.tabOperatoreLavori.ResumeLayout(False)
        CType(Me.gridLavoriPerOperatore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOperatoreMuda.ResumeLayout(False)
        CType(Me.gridMudaPerOperatore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiPanel1.ResumeLayout(False)
        Me.UiPanelInnerContainer1.ResumeLayout(False)
        Me.TableLayout.ResumeLayout(False)
        CType(Me.gridOperatoriMuda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridOperatoriLavori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DettaglioLavoriBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents btnMostra As Janus.Windows.EditControls.UIButton
    Friend WithEvents ccDataFine As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccDataIni As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents gridStatistica As Janus.Windows.GridEX.GridEX
    Friend WithEvents Statistica As StatoAttivita.Statistica
    Friend WithEvents uipTab As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uipTabGenerale As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipTabPoduzioneContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipTabReparto As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipTabRepartoContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents gridMudaPerReparto As Janus.Windows.GridEX.GridEX
    Friend WithEvents gridLavoriPerReparto As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiPanel1 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents UiPanelInnerContainer1 As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents TableLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents gridOperatoriMuda As Janus.Windows.GridEX.GridEX
    Friend WithEvents gridOperatoriLavori As Janus.Windows.GridEX.GridEX
    Friend WithEvents MudaPerRepartoTableAdapter As StatoAttivita.StatisticaTableAdapters.MudaPerRepartoTableAdapter
    Friend WithEvents uipTabOperatore As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipTabOperatoreContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents MudaPerOperatoreTableAdapter As StatoAttivita.StatisticaTableAdapters.MudaPerOperatoreTableAdapter
    Friend WithEvents LavoriBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LavoriTableAdapter As StatoAttivita.StatisticaTableAdapters.LavoriTableAdapter
    Friend WithEvents DettaglioLavoriBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DettaglioLavoriTableAdapter As StatoAttivita.StatisticaTableAdapters.DettaglioLavoriTableAdapter
    Friend WithEvents GridEXExporter1 As Janus.Windows.GridEX.Export.GridEXExporter
    Friend WithEvents DettaglioLavoriPerRepartoTableAdapter As StatoAttivita.StatisticaTableAdapters.DettaglioLavoriPerRepartoTableAdapter
    Friend WithEvents btnEspandiRepLav As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnContraiRepLav As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnContraiMudaRep As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnEspandiMudaRep As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnEspandiLavori As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnContraiLavori As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnEsporta As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkEsportaDettaglioStatistica As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents btnEspandiOpMuda As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnContraiOPMuda As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnEspandiOPLav As Janus.Windows.EditControls.UIButton
    Friend WithEvents gridMudaPerOperatore As Janus.Windows.GridEX.GridEX
    Friend WithEvents DettaglioMudaPerRepartoTableAdapter As StatoAttivita.StatisticaTableAdapters.DettaglioMudaPerRepartoTableAdapter
    Friend WithEvents DettaglioMudaPerOperatoreTableAdapter As StatoAttivita.StatisticaTableAdapters.DettaglioMudaPerOperatoreTableAdapter
    Friend WithEvents gridLavoriPerOperatore As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnContraiOpLav As Janus.Windows.EditControls.UIButton
    Friend WithEvents LavoriPerOperatoreTableAdapter As StatoAttivita.StatisticaTableAdapters.LavoriPerOperatoreTableAdapter
    Friend WithEvents DettaglioLavoriPerOperatoreTableAdapter As StatoAttivita.StatisticaTableAdapters.DettaglioLavoriPerOperatoreTableAdapter
    Friend WithEvents tabReparti As Janus.Windows.UI.Tab.UITab
    Friend WithEvents tabRepartiLavoro As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tabRepartiMuda As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tabOperatore As Janus.Windows.UI.Tab.UITab
    Friend WithEvents tabOperatoreLavori As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tabOperatoreMuda As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents MudaCommentoTableAdapter As StatoAttivita.StatisticaTableAdapters.MudaCommentoTableAdapter
    Friend WithEvents chkOpDisabilitati As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents LavoriPerRepartoTableAdapter As StatoAttivita.StatisticaTableAdapters.LavoriPerRepartoTableAdapter
End Class
