<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambioStato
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
		Me.components = New System.ComponentModel.Container()
		Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
		Dim gridNuoviLavori_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
		Dim gridLavoriModificati_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
		Dim gridAttivita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCambioStato))
		Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
		Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
		Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
		Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanelGroup()
		Me.uipDati = New Janus.Windows.UI.Dock.UIPanelGroup()
		Me.uipNuovi = New Janus.Windows.UI.Dock.UIPanel()
		Me.uiPanel2Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
		Me.gridNuoviLavori = New Janus.Windows.GridEX.GridEX()
		Me.uipModificati = New Janus.Windows.UI.Dock.UIPanel()
		Me.uiPanel4Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
		Me.gridLavoriModificati = New Janus.Windows.GridEX.GridEX()
		Me.uipStati = New Janus.Windows.UI.Dock.UIPanel()
		Me.uipStatiContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
		Me.gridAttivita = New Janus.Windows.GridEX.GridEX()
		Me.uipCmd = New Janus.Windows.UI.Dock.UIPanel()
		Me.uiPanel3Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.edOre = New Janus.Windows.GridEX.EditControls.NumericEditBox()
		Me.UiButton1 = New Janus.Windows.EditControls.UIButton()
		Me.btnAggiorna = New Janus.Windows.EditControls.UIButton()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
		Me.edMinuti = New Janus.Windows.GridEX.EditControls.NumericEditBox()
		Me.uiPanel2 = New Janus.Windows.UI.Dock.UIPanel()
		Me.uiPanel4 = New Janus.Windows.UI.Dock.UIPanel()
		CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uiPanel0.SuspendLayout()
		CType(Me.uipDati, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uipDati.SuspendLayout()
		CType(Me.uipNuovi, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uipNuovi.SuspendLayout()
		Me.uiPanel2Container.SuspendLayout()
		CType(Me.gridNuoviLavori, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.uipModificati, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uipModificati.SuspendLayout()
		Me.uiPanel4Container.SuspendLayout()
		CType(Me.gridLavoriModificati, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.uipStati, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uipStati.SuspendLayout()
		Me.uipStatiContainer.SuspendLayout()
		CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.uipCmd, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.uipCmd.SuspendLayout()
		Me.uiPanel3Container.SuspendLayout()
		CType(Me.uiPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.uiPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'VisualStyleManager1
		'
		Scheme0.HighlightTextColor = System.Drawing.SystemColors.HighlightText
		Scheme0.Name = "Scheme0"
		Scheme0.Office2007CustomColor = System.Drawing.Color.Empty
		Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
		Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
		'
		'OfficeFormAdorner1
		'
		Me.OfficeFormAdorner1.Form = Me
		Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
		'
		'UiPanelManager1
		'
		Me.UiPanelManager1.ContainerControl = Me
		Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Flat
		Me.UiPanelManager1.DefaultPanelSettings.TabStateStyles.FormatStyle.FontSize = 10.0!
		Me.UiPanelManager1.DefaultPanelSettings.TabStateStyles.SelectedFormatStyle.FontSize = 10.0!
		Me.UiPanelManager1.TabStripFormatStyle.FontSize = 9.0!
		Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
		Me.uiPanel0.Id = New System.Guid("ad109add-af8a-4821-aa2f-9ebeb5d91740")
		Me.uiPanel0.StaticGroup = True
		Me.uipDati.Id = New System.Guid("e2f6aed0-92e0-4111-8cf7-bae6aa4f53a3")
		Me.uipDati.StaticGroup = True
		Me.uipNuovi.Id = New System.Guid("3c5bae42-ff9b-4f32-a3fc-bf1d1c5f7898")
		Me.uipDati.Panels.Add(Me.uipNuovi)
		Me.uipModificati.Id = New System.Guid("38199408-c7d5-4636-ba2b-1a9f4b7ea09d")
		Me.uipDati.Panels.Add(Me.uipModificati)
		Me.uiPanel0.Panels.Add(Me.uipDati)
		Me.uipStati.Id = New System.Guid("7227d426-1b71-4b19-b9f6-f10966ef14a1")
		Me.uiPanel0.Panels.Add(Me.uipStati)
		Me.uipCmd.Id = New System.Guid("161bc0c7-25f5-4eb0-b02a-f20a2751638c")
		Me.uiPanel0.Panels.Add(Me.uipCmd)
		Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
		Me.UiPanelManager1.BeginPanelInfo()
		Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("ad109add-af8a-4821-aa2f-9ebeb5d91740"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(671, 553), True)
		Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("e2f6aed0-92e0-4111-8cf7-bae6aa4f53a3"), New System.Guid("ad109add-af8a-4821-aa2f-9ebeb5d91740"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, 338, True)
		Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("3c5bae42-ff9b-4f32-a3fc-bf1d1c5f7898"), New System.Guid("e2f6aed0-92e0-4111-8cf7-bae6aa4f53a3"), -1, True)
		Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("38199408-c7d5-4636-ba2b-1a9f4b7ea09d"), New System.Guid("e2f6aed0-92e0-4111-8cf7-bae6aa4f53a3"), -1, True)
		Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("7227d426-1b71-4b19-b9f6-f10966ef14a1"), New System.Guid("ad109add-af8a-4821-aa2f-9ebeb5d91740"), 136, True)
		Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("161bc0c7-25f5-4eb0-b02a-f20a2751638c"), New System.Guid("ad109add-af8a-4821-aa2f-9ebeb5d91740"), 74, True)
		Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("ad109add-af8a-4821-aa2f-9ebeb5d91740"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
		Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("3c5bae42-ff9b-4f32-a3fc-bf1d1c5f7898"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
		Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("38199408-c7d5-4636-ba2b-1a9f4b7ea09d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
		Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("161bc0c7-25f5-4eb0-b02a-f20a2751638c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
		Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("e2f6aed0-92e0-4111-8cf7-bae6aa4f53a3"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
		Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("7227d426-1b71-4b19-b9f6-f10966ef14a1"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
		Me.UiPanelManager1.EndPanelInfo()
		'
		'uiPanel0
		'
		Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
		Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
		Me.uiPanel0.Name = "uiPanel0"
		Me.uiPanel0.Size = New System.Drawing.Size(671, 553)
		Me.uiPanel0.TabIndex = 4
		Me.uiPanel0.Text = "Panel 0"
		'
		'uipDati
		'
		Me.uipDati.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
		Me.uipDati.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tab
		Me.uipDati.Location = New System.Drawing.Point(0, 0)
		Me.uipDati.Name = "uipDati"
		Me.uipDati.SelectedPanel = Me.uipNuovi
		Me.uipDati.Size = New System.Drawing.Size(671, 337)
		Me.uipDati.TabAlignment = Janus.Windows.UI.Dock.TabAlignment.Top
		Me.uipDati.TabIndex = 4
		Me.uipDati.Text = "Panel 1"
		'
		'uipNuovi
		'
		Me.uipNuovi.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
		Me.uipNuovi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.uipNuovi.InnerContainer = Me.uiPanel2Container
		Me.uipNuovi.Location = New System.Drawing.Point(0, 23)
		Me.uipNuovi.Name = "uipNuovi"
		Me.uipNuovi.Size = New System.Drawing.Size(671, 314)
		Me.uipNuovi.TabIndex = 4
		Me.uipNuovi.Text = "Inseriti"
		'
		'uiPanel2Container
		'
		Me.uiPanel2Container.Controls.Add(Me.gridNuoviLavori)
		Me.uiPanel2Container.Location = New System.Drawing.Point(1, 1)
		Me.uiPanel2Container.Name = "uiPanel2Container"
		Me.uiPanel2Container.Size = New System.Drawing.Size(669, 312)
		Me.uiPanel2Container.TabIndex = 0
		'
		'gridNuoviLavori
		'
		Me.gridNuoviLavori.BuiltInTextsData = resources.GetString("gridNuoviLavori.BuiltInTextsData")
		gridNuoviLavori_DesignTimeLayout.LayoutString = resources.GetString("gridNuoviLavori_DesignTimeLayout.LayoutString")
		Me.gridNuoviLavori.DesignTimeLayout = gridNuoviLavori_DesignTimeLayout
		Me.gridNuoviLavori.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gridNuoviLavori.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.ExitInControl
		Me.gridNuoviLavori.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
		Me.gridNuoviLavori.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseFormatStyle
		Me.gridNuoviLavori.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
		Me.gridNuoviLavori.FocusCellFormatStyle.FontSize = 10.0!
		Me.gridNuoviLavori.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
		Me.gridNuoviLavori.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
		Me.gridNuoviLavori.FocusStyle = Janus.Windows.GridEX.FocusStyle.SolidThick
		Me.gridNuoviLavori.Font = New System.Drawing.Font("Tahoma", 9.0!)
		Me.gridNuoviLavori.FrozenColumns = 5
		Me.gridNuoviLavori.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
		Me.gridNuoviLavori.GroupByBoxVisible = False
		Me.gridNuoviLavori.HeaderFormatStyle.FontSize = 8.0!
		Me.gridNuoviLavori.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
		Me.gridNuoviLavori.Location = New System.Drawing.Point(0, 0)
		Me.gridNuoviLavori.Name = "gridNuoviLavori"
		Me.gridNuoviLavori.RecordNavigator = True
		Me.gridNuoviLavori.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.gridNuoviLavori.RowFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Near
		Me.gridNuoviLavori.RowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
		Me.gridNuoviLavori.SelectedFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.FlatBorderless
		Me.gridNuoviLavori.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
		Me.gridNuoviLavori.SelectedFormatStyle.FontSize = 8.0!
		Me.gridNuoviLavori.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
		Me.gridNuoviLavori.SettingsKey = "gridLavori"
		Me.gridNuoviLavori.Size = New System.Drawing.Size(669, 312)
		Me.gridNuoviLavori.TabIndex = 7
		Me.gridNuoviLavori.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
		Me.gridNuoviLavori.VisualStyleManager = Me.VisualStyleManager1
		'
		'uipModificati
		'
		Me.uipModificati.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
		Me.uipModificati.InnerContainer = Me.uiPanel4Container
		Me.uipModificati.Location = New System.Drawing.Point(0, 23)
		Me.uipModificati.Name = "uipModificati"
		Me.uipModificati.Size = New System.Drawing.Size(671, 314)
		Me.uipModificati.TabIndex = 4
		Me.uipModificati.Text = "Modificati"
		'
		'uiPanel4Container
		'
		Me.uiPanel4Container.Controls.Add(Me.gridLavoriModificati)
		Me.uiPanel4Container.Location = New System.Drawing.Point(1, 1)
		Me.uiPanel4Container.Name = "uiPanel4Container"
		Me.uiPanel4Container.Size = New System.Drawing.Size(669, 312)
		Me.uiPanel4Container.TabIndex = 0
		'
		'gridLavoriModificati
		'
		Me.gridLavoriModificati.BuiltInTextsData = resources.GetString("gridLavoriModificati.BuiltInTextsData")
		Me.gridLavoriModificati.ColumnSetHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
		gridLavoriModificati_DesignTimeLayout.LayoutString = resources.GetString("gridLavoriModificati_DesignTimeLayout.LayoutString")
		Me.gridLavoriModificati.DesignTimeLayout = gridLavoriModificati_DesignTimeLayout
		Me.gridLavoriModificati.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gridLavoriModificati.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.ExitInControl
		Me.gridLavoriModificati.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
		Me.gridLavoriModificati.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseFormatStyle
		Me.gridLavoriModificati.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
		Me.gridLavoriModificati.FocusCellFormatStyle.FontSize = 10.0!
		Me.gridLavoriModificati.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
		Me.gridLavoriModificati.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
		Me.gridLavoriModificati.FocusStyle = Janus.Windows.GridEX.FocusStyle.SolidThick
		Me.gridLavoriModificati.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gridLavoriModificati.FrozenColumns = 6
		Me.gridLavoriModificati.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
		Me.gridLavoriModificati.GroupByBoxVisible = False
		Me.gridLavoriModificati.HeaderFormatStyle.FontSize = 8.0!
		Me.gridLavoriModificati.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
		Me.gridLavoriModificati.Location = New System.Drawing.Point(0, 0)
		Me.gridLavoriModificati.Name = "gridLavoriModificati"
		Me.gridLavoriModificati.RecordNavigator = True
		Me.gridLavoriModificati.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.gridLavoriModificati.RowFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Near
		Me.gridLavoriModificati.RowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
		Me.gridLavoriModificati.SelectedFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.FlatBorderless
		Me.gridLavoriModificati.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
		Me.gridLavoriModificati.SelectedFormatStyle.FontSize = 8.0!
		Me.gridLavoriModificati.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
		Me.gridLavoriModificati.SettingsKey = "gridLavori"
		Me.gridLavoriModificati.Size = New System.Drawing.Size(669, 312)
		Me.gridLavoriModificati.TabIndex = 8
		Me.gridLavoriModificati.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
		Me.gridLavoriModificati.VisualStyleManager = Me.VisualStyleManager1
		'
		'uipStati
		'
		Me.uipStati.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
		Me.uipStati.InnerContainer = Me.uipStatiContainer
		Me.uipStati.Location = New System.Drawing.Point(0, 341)
		Me.uipStati.Name = "uipStati"
		Me.uipStati.Size = New System.Drawing.Size(671, 135)
		Me.uipStati.TabIndex = 4
		Me.uipStati.Text = "Panel 5"
		'
		'uipStatiContainer
		'
		Me.uipStatiContainer.Controls.Add(Me.gridAttivita)
		Me.uipStatiContainer.Location = New System.Drawing.Point(1, 1)
		Me.uipStatiContainer.Name = "uipStatiContainer"
		Me.uipStatiContainer.Size = New System.Drawing.Size(669, 133)
		Me.uipStatiContainer.TabIndex = 0
		'
		'gridAttivita
		'
		Me.gridAttivita.BuiltInTextsData = resources.GetString("gridAttivita.BuiltInTextsData")
		gridAttivita_DesignTimeLayout.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
		Me.gridAttivita.DesignTimeLayout = gridAttivita_DesignTimeLayout
		Me.gridAttivita.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gridAttivita.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
		Me.gridAttivita.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
		Me.gridAttivita.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
		Me.gridAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gridAttivita.FrozenColumns = 7
		Me.gridAttivita.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
		Me.gridAttivita.GroupByBoxFormatStyle.FontSize = 8.0!
		Me.gridAttivita.GroupByBoxInfoFormatStyle.FontSize = 8.0!
		Me.gridAttivita.GroupByBoxVisible = False
		Me.gridAttivita.GroupRowFormatStyle.FontSize = 8.0!
		Me.gridAttivita.HeaderFormatStyle.FontSize = 8.0!
		Me.gridAttivita.HideColumnsWhenGrouped = Janus.Windows.GridEX.InheritableBoolean.[True]
		Me.gridAttivita.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
		Me.gridAttivita.Location = New System.Drawing.Point(0, 0)
		Me.gridAttivita.Name = "gridAttivita"
		Me.gridAttivita.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.AboveRoot
		Me.gridAttivita.RecordNavigator = True
		Me.gridAttivita.RowHeaderFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
		Me.gridAttivita.SelectedFormatStyle.BackColor = System.Drawing.Color.Empty
		Me.gridAttivita.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
		Me.gridAttivita.SelectedFormatStyle.ForeColor = System.Drawing.Color.Blue
		Me.gridAttivita.SettingsKey = "gridAttivita"
		Me.gridAttivita.Size = New System.Drawing.Size(669, 133)
		Me.gridAttivita.TabIndex = 2
		Me.gridAttivita.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
		Me.gridAttivita.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
		Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
		Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
		'
		'uipCmd
		'
		Me.uipCmd.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
		Me.uipCmd.InnerContainer = Me.uiPanel3Container
		Me.uipCmd.Location = New System.Drawing.Point(0, 480)
		Me.uipCmd.Name = "uipCmd"
		Me.uipCmd.Size = New System.Drawing.Size(671, 73)
		Me.uipCmd.TabIndex = 4
		Me.uipCmd.Text = "Panel 3"
		'
		'uiPanel3Container
		'
		Me.uiPanel3Container.Controls.Add(Me.Label1)
		Me.uiPanel3Container.Controls.Add(Me.edOre)
		Me.uiPanel3Container.Controls.Add(Me.UiButton1)
		Me.uiPanel3Container.Controls.Add(Me.btnAggiorna)
		Me.uiPanel3Container.Controls.Add(Me.Label7)
		Me.uiPanel3Container.Controls.Add(Me.btnAnnulla)
		Me.uiPanel3Container.Controls.Add(Me.edMinuti)
		Me.uiPanel3Container.Location = New System.Drawing.Point(1, 1)
		Me.uiPanel3Container.Name = "uiPanel3Container"
		Me.uiPanel3Container.Size = New System.Drawing.Size(669, 71)
		Me.uiPanel3Container.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(257, 30)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(25, 14)
		Me.Label1.TabIndex = 37
		Me.Label1.Text = "ore"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'edOre
		'
		Me.edOre.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.edOre.BackColor = System.Drawing.Color.Black
		Me.edOre.ButtonFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.edOre.DecimalDigits = 0
		Me.edOre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.edOre.ForeColor = System.Drawing.Color.White
		Me.edOre.Location = New System.Drawing.Point(209, 24)
		Me.edOre.MaxLength = 0
		Me.edOre.Name = "edOre"
		Me.edOre.Size = New System.Drawing.Size(44, 27)
		Me.edOre.TabIndex = 1
		Me.edOre.Text = "0"
		Me.edOre.Value = CType(0, UShort)
		Me.edOre.ValueType = Janus.Windows.GridEX.NumericEditValueType.UInt16
		Me.edOre.VisualStyleManager = Me.VisualStyleManager1
		'
		'UiButton1
		'
		Me.UiButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.UiButton1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UiButton1.Image = My.Resources.Resources.sync_32
		Me.UiButton1.Location = New System.Drawing.Point(18, 19)
		Me.UiButton1.Name = "UiButton1"
		Me.UiButton1.Size = New System.Drawing.Size(115, 36)
		Me.UiButton1.TabIndex = 3
		Me.UiButton1.Text = "Aggiorna da ultima richiesta"
		Me.UiButton1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
		Me.UiButton1.VisualStyleManager = Me.VisualStyleManager1
		'
		'btnAggiorna
		'
		Me.btnAggiorna.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.btnAggiorna.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAggiorna.Image = My.Resources.Resources.search
		Me.btnAggiorna.Location = New System.Drawing.Point(375, 19)
		Me.btnAggiorna.Name = "btnAggiorna"
		Me.btnAggiorna.Size = New System.Drawing.Size(84, 36)
		Me.btnAggiorna.TabIndex = 2
		Me.btnAggiorna.Text = "Mostra"
		Me.btnAggiorna.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
		Me.btnAggiorna.VisualStyleManager = Me.VisualStyleManager1
		'
		'Label7
		'
		Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(337, 30)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(30, 14)
		Me.Label7.TabIndex = 33
		Me.Label7.Text = "min."
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnAnnulla
		'
		Me.btnAnnulla.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnAnnulla.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.btnAnnulla.Location = New System.Drawing.Point(565, 17)
		Me.btnAnnulla.Name = "btnAnnulla"
		Me.btnAnnulla.Size = New System.Drawing.Size(84, 36)
		Me.btnAnnulla.TabIndex = 4
		Me.btnAnnulla.Text = "Chiudi"
		Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
		Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
		'
		'edMinuti
		'
		Me.edMinuti.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.edMinuti.BackColor = System.Drawing.Color.Black
		Me.edMinuti.ButtonFont = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.edMinuti.DecimalDigits = 0
		Me.edMinuti.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.edMinuti.ForeColor = System.Drawing.Color.White
		Me.edMinuti.Location = New System.Drawing.Point(290, 24)
		Me.edMinuti.MaxLength = 0
		Me.edMinuti.Name = "edMinuti"
		Me.edMinuti.Size = New System.Drawing.Size(44, 27)
		Me.edMinuti.TabIndex = 0
		Me.edMinuti.Text = "30"
		Me.edMinuti.Value = CType(30, UShort)
		Me.edMinuti.ValueType = Janus.Windows.GridEX.NumericEditValueType.UInt16
		Me.edMinuti.VisualStyleManager = Me.VisualStyleManager1
		'
		'uiPanel2
		'
		Me.uiPanel2.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
		Me.uiPanel2.Location = New System.Drawing.Point(3, 3)
		Me.uiPanel2.Name = "uiPanel2"
		Me.uiPanel2.Size = New System.Drawing.Size(200, 256)
		Me.uiPanel2.TabIndex = 4
		Me.uiPanel2.Text = "Panel 2"
		'
		'uiPanel4
		'
		Me.uiPanel4.Location = New System.Drawing.Point(3, 3)
		Me.uiPanel4.Name = "uiPanel4"
		Me.uiPanel4.Size = New System.Drawing.Size(200, 256)
		Me.uiPanel4.TabIndex = 4
		Me.uiPanel4.Text = "Panel 4"
		'
		'frmCambioStato
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(677, 559)
		Me.Controls.Add(Me.uiPanel0)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmCambioStato"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Lavori Inseriti/Modificati"
		CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uiPanel0.ResumeLayout(False)
		CType(Me.uipDati, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uipDati.ResumeLayout(False)
		CType(Me.uipNuovi, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uipNuovi.ResumeLayout(False)
		Me.uiPanel2Container.ResumeLayout(False)
		CType(Me.gridNuoviLavori, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.uipModificati, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uipModificati.ResumeLayout(False)
		Me.uiPanel4Container.ResumeLayout(False)
		CType(Me.gridLavoriModificati, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.uipStati, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uipStati.ResumeLayout(False)
		Me.uipStatiContainer.ResumeLayout(False)
		CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.uipCmd, System.ComponentModel.ISupportInitialize).EndInit()
		Me.uipCmd.ResumeLayout(False)
		Me.uiPanel3Container.ResumeLayout(False)
		Me.uiPanel3Container.PerformLayout()
		CType(Me.uiPanel2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.uiPanel4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
	Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
	Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanelGroup
	Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
	Friend WithEvents uipNuovi As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uiPanel2Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents uipCmd As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uiPanel3Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents edMinuti As Janus.Windows.GridEX.EditControls.NumericEditBox
	Friend WithEvents btnAggiorna As Janus.Windows.EditControls.UIButton
	Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
	Friend WithEvents uipModificati As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uiPanel4Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Public WithEvents gridNuoviLavori As Janus.Windows.GridEX.GridEX
	Public WithEvents gridLavoriModificati As Janus.Windows.GridEX.GridEX
	Friend WithEvents uipDati As Janus.Windows.UI.Dock.UIPanelGroup
	Friend WithEvents uiPanel2 As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uiPanel4 As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uipStati As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uipStatiContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents gridAttivita As Janus.Windows.GridEX.GridEX
	Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents edOre As Janus.Windows.GridEX.EditControls.NumericEditBox
End Class
