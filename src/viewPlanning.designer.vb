Partial Class viewPlanning
    Inherits StatoAttivita.viewBase

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim gridAttivita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim gridScadute_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim ScheduleAttivita_DesignTimeLayout As Janus.Windows.Schedule.ScheduleLayout = New Janus.Windows.Schedule.ScheduleLayout
        resources = New System.ComponentModel.ComponentResourceManager(GetType(viewPlanning))
        Dim ScheduleRisorse_DesignTimeLayout As Janus.Windows.Schedule.ScheduleLayout = New Janus.Windows.Schedule.ScheduleLayout
        gridAttivita_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        GridEX1_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        gridScadute_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.AttivitaProgrammateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Planning = New StatoAttivita.Planning
        Me.RisorseProgrammateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiTabPlanning = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ScheduleAttivita = New Janus.Windows.Schedule.Schedule
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.ScheduleRisorse = New Janus.Windows.Schedule.Schedule
        Me.Calendar = New Janus.Windows.Schedule.Calendar
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.chkInLavoro = New Janus.Windows.EditControls.UICheckBox
        Me.chkDaAvviare = New Janus.Windows.EditControls.UICheckBox
        Me.chkSospeso = New Janus.Windows.EditControls.UICheckBox
        Me.chkNuovo = New Janus.Windows.EditControls.UICheckBox
        Me.gridAttivita = New Janus.Windows.GridEX.GridEX
        Me.AttivitaDaProgrammareBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.uipPlanning = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.UiCommandManager1 = New Janus.Windows.UI.CommandBars.UICommandManager(Me.components)
        Me.BottomRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.cmdSalvaPrg1 = New Janus.Windows.UI.CommandBars.UICommand("cmdSalvaPrg")
        Me.cmdVerificaPrg1 = New Janus.Windows.UI.CommandBars.UICommand("cmdVerificaPrg")
        Me.Separator1 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdNuovaPrg1 = New Janus.Windows.UI.CommandBars.UICommand("cmdNuovaPrg")
        Me.cmdEditaRisorsa1 = New Janus.Windows.UI.CommandBars.UICommand("cmdEditaRisorsa")
        Me.Separator2 = New Janus.Windows.UI.CommandBars.UICommand("Separator")
        Me.cmdStampaPrg1 = New Janus.Windows.UI.CommandBars.UICommand("cmdStampaPrg")
        Me.cmdPrgRisorsa = New Janus.Windows.UI.CommandBars.UICommand("cmdNuovaPrg")
        Me.cmdSalvaPrg = New Janus.Windows.UI.CommandBars.UICommand("cmdSalvaPrg")
        Me.cmdVerificaPrg = New Janus.Windows.UI.CommandBars.UICommand("cmdVerificaPrg")
        Me.cmdDatiRisorsa = New Janus.Windows.UI.CommandBars.UICommand("cmdEditaRisorsa")
        Me.cmdStampaPrg = New Janus.Windows.UI.CommandBars.UICommand("cmdStampaPrg")
        Me.LeftRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.RightRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.TopRebar1 = New Janus.Windows.UI.CommandBars.UIRebar
        Me.uipCalendar = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel1Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.uiPanel1 = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uipRisorse = New Janus.Windows.UI.Dock.UIPanel
        Me.uipRisorseContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.gridTipoRisorsa = New Janus.Windows.GridEX.GridEX
        Me.TipoRisorsaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.uipTop = New Janus.Windows.UI.Dock.UIPanel
        Me.uipTopContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblScaduti = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.chkControllaRisorse = New Janus.Windows.EditControls.UICheckBox
        Me.chkAccodaPrg = New Janus.Windows.EditControls.UICheckBox
        Me.gbLegenda = New Janus.Windows.EditControls.UIGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblRisorse = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.uipAttDaProg = New Janus.Windows.UI.Dock.UIPanel
        Me.uipBottomContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.SchedulePrint = New Janus.Windows.Schedule.SchedulePrintDocument
        Me.ctmSchedule = New System.Windows.Forms.ContextMenu
        Me.menuItem4 = New System.Windows.Forms.MenuItem
        Me.ctmToday = New System.Windows.Forms.MenuItem
        Me.ctmTimeNavigator = New System.Windows.Forms.ContextMenu
        Me.menuItem6 = New System.Windows.Forms.MenuItem
        Me.sixtyminutes = New System.Windows.Forms.MenuItem
        Me.thirtyminutes = New System.Windows.Forms.MenuItem
        Me.fifteenminutes = New System.Windows.Forms.MenuItem
        Me.tenminutes = New System.Windows.Forms.MenuItem
        Me.fiveminutes = New System.Windows.Forms.MenuItem
        Me.uipAttScadute = New Janus.Windows.UI.Dock.UIPanel
        Me.uipBottom1Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.gridScadute = New Janus.Windows.GridEX.GridEX
        Me.AttivitaScaduteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tmrScaduti = New System.Windows.Forms.Timer(Me.components)
        Me.RisorseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Risorse_ProgrammateTableAdapter = New StatoAttivita.PlanningTableAdapters.Planning_RisorseTableAdapter
        Me.RisorseTableAdapter = New StatoAttivita.PlanningTableAdapters.RisorseTableAdapter
        Me.Attivita_ProgrammateTableAdapter = New StatoAttivita.PlanningTableAdapters.Attivita_ProgrammateTableAdapter
        Me.Attivita_DaProgrammareTableAdapter = New StatoAttivita.PlanningTableAdapters.Attivita_DaProgrammareTableAdapter
        Me.TipoRisorsaTableAdapter = New StatoAttivita.PlanningTableAdapters.TipoRisorsaTableAdapter
        Me.TableAdapterManager = New StatoAttivita.PlanningTableAdapters.TableAdapterManager
        Me.AttivitaScaduteTableAdapter = New StatoAttivita.PlanningTableAdapters.AttivitaScaduteTableAdapter
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.AttivitaProgrammateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Planning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RisorseProgrammateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiTabPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiTabPlanning.SuspendLayout()
        Me.UiTabPage2.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ScheduleAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage3.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.ScheduleRisorse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttivitaDaProgrammareBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipPlanning.SuspendLayout()
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopRebar1.SuspendLayout()
        CType(Me.uipCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCalendar.SuspendLayout()
        CType(Me.uiPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipRisorse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipRisorse.SuspendLayout()
        CType(Me.gridTipoRisorsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoRisorsaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipTop.SuspendLayout()
        Me.uipTopContainer.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.gbLegenda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLegenda.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipAttDaProg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAttDaProg.SuspendLayout()
        Me.uipBottomContainer.SuspendLayout()
        CType(Me.uipAttScadute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipAttScadute.SuspendLayout()
        Me.uipBottom1Container.SuspendLayout()
        CType(Me.gridScadute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AttivitaScaduteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RisorseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.WhenGroupSelected
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.MaximizeWindow
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.NotHighlighted
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Standard
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipTop.Id = New System.Guid("17576c47-6fae-4c7e-9f16-1dff7986c2b9")
        Me.UiPanelManager1.Panels.Add(Me.uipTop)
        Me.uipAttScadute.Id = New System.Guid("b0bae371-f4b5-40a2-a65f-4f3c7e636b8e")
        Me.UiPanelManager1.Panels.Add(Me.uipAttScadute)
        Me.uipAttDaProg.Id = New System.Guid("2e9661a4-498a-438d-9a40-3d433fb1c68d")
        Me.UiPanelManager1.Panels.Add(Me.uipAttDaProg)
        Me.uipPlanning.Id = New System.Guid("cd4cfdc9-8fe0-4c6b-9252-7f60b9bfcd35")
        Me.uipPlanning.StaticGroup = True
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.uipPlanning.Panels.Add(Me.uiPanelProva)
        Me.UiPanelManager1.Panels.Add(Me.uipPlanning)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("17576c47-6fae-4c7e-9f16-1dff7986c2b9"), Janus.Windows.UI.Dock.PanelDockStyle.Top, New System.Drawing.Size(1002, 150), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("b0bae371-f4b5-40a2-a65f-4f3c7e636b8e"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(1002, 200), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("2e9661a4-498a-438d-9a40-3d433fb1c68d"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(1002, 200), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("cd4cfdc9-8fe0-4c6b-9252-7f60b9bfcd35"), Janus.Windows.UI.Dock.PanelGroupStyle.Standard, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(1002, 425), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Guid("cd4cfdc9-8fe0-4c6b-9252-7f60b9bfcd35"), 531, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("cd4cfdc9-8fe0-4c6b-9252-7f60b9bfcd35"), Janus.Windows.UI.Dock.PanelGroupStyle.Standard, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a25c80ae-8076-4353-8342-b674181eb981"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("1f09e8a8-d868-43cd-8293-dbea7d8b0dfa"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("fb4a856a-37ae-4aba-a4e4-dede7dec0b56"), Janus.Windows.UI.Dock.PanelGroupStyle.Standard, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a51efc5a-0ee7-4a4c-91d3-cc0b7ae73b2e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("2d1fae57-c343-4bf9-b14f-22815a7a932d"), Janus.Windows.UI.Dock.PanelGroupStyle.Standard, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("28395d7d-4d9d-4b90-904e-2fe3a471c157"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("17576c47-6fae-4c7e-9f16-1dff7986c2b9"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("2e9661a4-498a-438d-9a40-3d433fb1c68d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("b0bae371-f4b5-40a2-a65f-4f3c7e636b8e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelProva.Location = New System.Drawing.Point(0, 0)
        Me.uiPanelProva.Size = New System.Drawing.Size(1002, 425)
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.uiTabPlanning)
        Me.uiPanelProvaContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(1000, 423)
        '
        'AttivitaProgrammateBindingSource
        '
        Me.AttivitaProgrammateBindingSource.DataMember = "Attivita_Programmate"
        Me.AttivitaProgrammateBindingSource.DataSource = Me.Planning
        Me.AttivitaProgrammateBindingSource.Filter = ""
        '
        'Planning
        '
        Me.Planning.DataSetName = "Planning"
        Me.Planning.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'RisorseProgrammateBindingSource
        '
        Me.RisorseProgrammateBindingSource.DataMember = "Planning_Risorse"
        Me.RisorseProgrammateBindingSource.DataSource = Me.Planning
        Me.RisorseProgrammateBindingSource.Filter = ""
        '
        'VisualStyleManager1
        '
        Scheme0.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme0.InfoColor = System.Drawing.SystemColors.Window
        Scheme0.Name = "Scheme0"
        Scheme0.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
        '
        'uiTabPlanning
        '
        Me.uiTabPlanning.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uiTabPlanning.Location = New System.Drawing.Point(0, 0)
        Me.uiTabPlanning.Name = "uiTabPlanning"
        Me.uiTabPlanning.Size = New System.Drawing.Size(1000, 423)
        Me.uiTabPlanning.TabIndex = 1
        Me.uiTabPlanning.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3})
        Me.uiTabPlanning.TabStripAlignment = Janus.Windows.UI.Tab.TabStripAlignment.Bottom
        Me.uiTabPlanning.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Key = "tabCorrente"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(602, 575)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.TabVisible = False
        Me.UiTabPage1.Text = "Programmazione Corrente"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.SplitContainer1)
        Me.UiTabPage2.Key = "tabAttivita"
        Me.UiTabPage2.Location = New System.Drawing.Point(22, 1)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(977, 421)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Programmazione Attività"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ScheduleAttivita)
        '
        'SplitContainer1.Panel2Collapsed
        '
        Me.SplitContainer1.Panel2Collapsed = True
        Me.SplitContainer1.Size = New System.Drawing.Size(977, 421)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.TabIndex = 0
        '
        'ScheduleAttivita
        '
        Me.ScheduleAttivita.AllowAppointmentDrag = Janus.Windows.Schedule.AllowAppointmentDrag.SourceAndDestination
        Me.ScheduleAttivita.AllowDrop = True
        Me.ScheduleAttivita.ClockStyle = Janus.Windows.Schedule.ClockStyle.Flat
        Me.ScheduleAttivita.CompressWeekEnds = True
        Me.ScheduleAttivita.DataSource = Me.AttivitaProgrammateBindingSource
        Me.ScheduleAttivita.Date = New Date(1, 2, 1, 0, 0, 0, 0)
        Me.ScheduleAttivita.DayFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduleAttivita.DayNavigationButtons = True
        Me.ScheduleAttivita.DayStartHour = 4
        Me.ScheduleAttivita.DescriptionMember = "Lavoro"
        ScheduleAttivita_DesignTimeLayout.DataSource = Me.AttivitaProgrammateBindingSource
        ScheduleAttivita_DesignTimeLayout.LayoutString = resources.GetString("ScheduleAttivita_DesignTimeLayout.LayoutString")
        Me.ScheduleAttivita.DesignTimeLayout = ScheduleAttivita_DesignTimeLayout
        Me.ScheduleAttivita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScheduleAttivita.EndTimeMember = "DataFinePrevista"
        Me.ScheduleAttivita.FirstDayOfWeek = Janus.Windows.Schedule.ScheduleDayOfWeek.Monday
        Me.ScheduleAttivita.FromText = "da:"
        Me.ScheduleAttivita.HeaderAppearance = Janus.Windows.Schedule.Appearance.Flat
        Me.ScheduleAttivita.HighlightCurrentTime = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleAttivita.HourEvenOdd = Janus.Windows.Schedule.HourEvenOdd.Odd
        Me.ScheduleAttivita.ImageList = Me.ImageList1
        Me.ScheduleAttivita.Interval = Janus.Windows.Schedule.Interval.Minutes30
        Me.ScheduleAttivita.Location = New System.Drawing.Point(0, 0)
        Me.ScheduleAttivita.MultiOwner = True
        Me.ScheduleAttivita.Name = "ScheduleAttivita"
        Me.ScheduleAttivita.NewAppointmentText = ""
        Me.ScheduleAttivita.NextAppointmentText = "Prossima"
        Me.ScheduleAttivita.OwnerMember = "ID_Risorsa"
        Me.ScheduleAttivita.PreviousAppointmentText = "Precedente"
        Me.ScheduleAttivita.SelectedFormatStyle.FontBold = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleAttivita.ShowAllDayArea = False
        Me.ScheduleAttivita.ShowMinutesInTimeNavigator = True
        Me.ScheduleAttivita.ShowTimeAsClocks = False
        Me.ScheduleAttivita.ShowTimeHintOnAppointments = Janus.Windows.Schedule.TimeHintOnAppointments.Floating
        Me.ScheduleAttivita.ShowWeekHeaders = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleAttivita.Size = New System.Drawing.Size(977, 421)
        Me.ScheduleAttivita.StartTimeMember = "DataInizioPrevista"
        Me.ScheduleAttivita.TabIndex = 2
        Me.ScheduleAttivita.TextMember = "Attivita"
        Me.ScheduleAttivita.TimeFormat = Janus.Windows.Schedule.TimeFormat.Time24
        Me.ScheduleAttivita.ToText = "a:"
        Me.ScheduleAttivita.ViewNavigationMode = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleAttivita.VisualStyleManager = Me.VisualStyleManager1
        Me.ScheduleAttivita.WorkEndTime = System.TimeSpan.Parse("22:00:00")
        Me.ScheduleAttivita.WorkStartTime = System.TimeSpan.Parse("06:00:00")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "button_ok_32.png")
        Me.ImageList1.Images.SetKeyName(1, "attrezzi.ico")
        Me.ImageList1.Images.SetKeyName(2, "Viaggio_32.png")
        Me.ImageList1.Images.SetKeyName(3, "wi0122-32.ico")
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.SplitContainer2)
        Me.UiTabPage3.Key = "tabRisorse"
        Me.UiTabPage3.Location = New System.Drawing.Point(22, 1)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(977, 421)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Programmazione Risorse"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.ScheduleRisorse)
        '
        'SplitContainer2.Panel2Collapsed
        '
        Me.SplitContainer2.Panel2Collapsed = True
        Me.SplitContainer2.Size = New System.Drawing.Size(977, 421)
        Me.SplitContainer2.SplitterDistance = 310
        Me.SplitContainer2.TabIndex = 0
        '
        'ScheduleRisorse
        '
        Me.ScheduleRisorse.AddNewMode = Janus.Windows.Schedule.AddNewMode.Schedule
        Me.ScheduleRisorse.AllowDrop = True
        Me.ScheduleRisorse.AppointmentsFormatStyle.Blend = 0.0!
        Me.ScheduleRisorse.AppointmentsFormatStyle.BlendGradient = 0.0!
        Me.ScheduleRisorse.CompressWeekEnds = True
        Me.ScheduleRisorse.DataSource = Me.RisorseProgrammateBindingSource
        Me.ScheduleRisorse.Date = New Date(2012, 1, 23, 0, 0, 0, 0)
        Me.ScheduleRisorse.DayNavigationButtons = True
        Me.ScheduleRisorse.DayStartHour = 4
        Me.ScheduleRisorse.DescriptionMember = "Note"
        ScheduleRisorse_DesignTimeLayout.DataSource = Me.RisorseProgrammateBindingSource
        ScheduleRisorse_DesignTimeLayout.LayoutString = resources.GetString("ScheduleRisorse_DesignTimeLayout.LayoutString")
        Me.ScheduleRisorse.DesignTimeLayout = ScheduleRisorse_DesignTimeLayout
        Me.ScheduleRisorse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScheduleRisorse.EndTimeMember = "DataFine"
        Me.ScheduleRisorse.FirstDayOfWeek = Janus.Windows.Schedule.ScheduleDayOfWeek.Monday
        Me.ScheduleRisorse.FirstVisibleTime = System.TimeSpan.Parse("07:00:00")
        Me.ScheduleRisorse.FromText = "da:"
        Me.ScheduleRisorse.HighlightCurrentTime = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleRisorse.HourEvenOdd = Janus.Windows.Schedule.HourEvenOdd.Odd
        Me.ScheduleRisorse.Interval = Janus.Windows.Schedule.Interval.Minutes30
        Me.ScheduleRisorse.Location = New System.Drawing.Point(0, 0)
        Me.ScheduleRisorse.MultiOwner = True
        Me.ScheduleRisorse.Name = "ScheduleRisorse"
        Me.ScheduleRisorse.NewAppointmentText = ""
        Me.ScheduleRisorse.NextAppointmentText = "Prossima"
        Me.ScheduleRisorse.OwnerMember = "IDRisorsa"
        Me.ScheduleRisorse.PreviousAppointmentText = "Precedente"
        Me.ScheduleRisorse.RecurrenceInfoMember = "Ricorrenza"
        Me.ScheduleRisorse.SelectedFormatStyle.FontBold = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleRisorse.ShowAllDayArea = False
        Me.ScheduleRisorse.ShowMinutesInTimeNavigator = True
        Me.ScheduleRisorse.ShowTimeHintOnAppointments = Janus.Windows.Schedule.TimeHintOnAppointments.Floating
        Me.ScheduleRisorse.ShowWeekHeaders = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleRisorse.Size = New System.Drawing.Size(977, 421)
        Me.ScheduleRisorse.StartTimeMember = "DataIni"
        Me.ScheduleRisorse.TabIndex = 1
        Me.ScheduleRisorse.TextMember = "Nome"
        Me.ScheduleRisorse.TimeFormat = Janus.Windows.Schedule.TimeFormat.Time24
        Me.ScheduleRisorse.ToText = "a:"
        Me.ScheduleRisorse.ViewNavigationMode = Janus.Windows.Schedule.TriState.[True]
        Me.ScheduleRisorse.VisualStyleManager = Me.VisualStyleManager1
        Me.ScheduleRisorse.WorkEndTime = System.TimeSpan.Parse("22:00:00")
        Me.ScheduleRisorse.WorkStartTime = System.TimeSpan.Parse("06:00:00")
        '
        'Calendar
        '
        Me.Calendar.AlternatingMonthBackgroundStyle.BackColor = System.Drawing.Color.White
        Me.Calendar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Calendar.FirstDayOfWeek = Janus.Windows.Schedule.CalendarDayOfWeek.Monday
        Me.Calendar.FirstMonth = New Date(2012, 1, 1, 0, 0, 0, 0)
        Me.Calendar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendar.HeaderFont = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calendar.Location = New System.Drawing.Point(5, 3)
        Me.Calendar.Name = "Calendar"
        Me.Calendar.SelectionStyle = Janus.Windows.Schedule.CalendarSelectionStyle.Day
        Me.Calendar.Size = New System.Drawing.Size(328, 144)
        Me.Calendar.TabIndex = 0
        Me.Calendar.VisualStyleManager = Me.VisualStyleManager1
        Me.Calendar.WeekNumbers = True
        Me.Calendar.WeekRule = System.Globalization.CalendarWeekRule.FirstFourDayWeek
        '
        'SplitContainer5
        '
        Me.SplitContainer5.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer5.Panel1.Controls.Add(Me.chkInLavoro)
        Me.SplitContainer5.Panel1.Controls.Add(Me.chkDaAvviare)
        Me.SplitContainer5.Panel1.Controls.Add(Me.chkSospeso)
        Me.SplitContainer5.Panel1.Controls.Add(Me.chkNuovo)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.gridAttivita)
        Me.SplitContainer5.Size = New System.Drawing.Size(1000, 172)
        Me.SplitContainer5.SplitterDistance = 125
        Me.SplitContainer5.TabIndex = 11
        '
        'chkInLavoro
        '
        Me.chkInLavoro.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInLavoro.Location = New System.Drawing.Point(22, 94)
        Me.chkInLavoro.Name = "chkInLavoro"
        Me.chkInLavoro.Size = New System.Drawing.Size(72, 23)
        Me.chkInLavoro.TabIndex = 12
        Me.chkInLavoro.Text = "In Lavoro"
        Me.chkInLavoro.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkDaAvviare
        '
        Me.chkDaAvviare.Checked = True
        Me.chkDaAvviare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDaAvviare.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDaAvviare.Location = New System.Drawing.Point(22, 65)
        Me.chkDaAvviare.Name = "chkDaAvviare"
        Me.chkDaAvviare.Size = New System.Drawing.Size(72, 23)
        Me.chkDaAvviare.TabIndex = 11
        Me.chkDaAvviare.Text = "Lavorabili"
        Me.chkDaAvviare.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkSospeso
        '
        Me.chkSospeso.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSospeso.Location = New System.Drawing.Point(22, 123)
        Me.chkSospeso.Name = "chkSospeso"
        Me.chkSospeso.Size = New System.Drawing.Size(72, 23)
        Me.chkSospeso.TabIndex = 13
        Me.chkSospeso.Text = "Sospese"
        Me.chkSospeso.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkNuovo
        '
        Me.chkNuovo.Checked = True
        Me.chkNuovo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNuovo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNuovo.Location = New System.Drawing.Point(22, 36)
        Me.chkNuovo.Name = "chkNuovo"
        Me.chkNuovo.Size = New System.Drawing.Size(72, 23)
        Me.chkNuovo.TabIndex = 10
        Me.chkNuovo.Text = "Nuove"
        Me.chkNuovo.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridAttivita
        '
        Me.gridAttivita.AllowDrop = True
        Me.gridAttivita.BuiltInTextsData = resources.GetString("gridAttivita.BuiltInTextsData")
        Me.gridAttivita.CellToolTip = Janus.Windows.GridEX.CellToolTip.FullText
        Me.gridAttivita.DataSource = Me.AttivitaDaProgrammareBindingSource
        gridAttivita_DesignTimeLayout.LayoutString = resources.GetString("gridAttivita_DesignTimeLayout.LayoutString")
        Me.gridAttivita.DesignTimeLayout = gridAttivita_DesignTimeLayout
        Me.gridAttivita.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridAttivita.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.None
        Me.gridAttivita.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridAttivita.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.SortMenu
        Me.gridAttivita.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.EditControl
        Me.gridAttivita.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridAttivita.FocusCellFormatStyle.FontSize = 10.0!
        Me.gridAttivita.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridAttivita.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridAttivita.FocusStyle = Janus.Windows.GridEX.FocusStyle.None
        Me.gridAttivita.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridAttivita.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridAttivita.GroupByBoxVisible = False
        Me.gridAttivita.HeaderFormatStyle.FontSize = 8.0!
        Me.gridAttivita.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridAttivita.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridAttivita.Location = New System.Drawing.Point(0, 0)
        Me.gridAttivita.Name = "gridAttivita"
        Me.gridAttivita.SelectedFormatStyle.BackColor = System.Drawing.Color.MediumBlue
        Me.gridAttivita.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridAttivita.SelectedFormatStyle.ForeColor = System.Drawing.Color.White
        Me.gridAttivita.SettingsKey = "gridAttivita"
        Me.gridAttivita.Size = New System.Drawing.Size(871, 172)
        Me.gridAttivita.TabIndex = 10
        Me.gridAttivita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridAttivita.VisualStyleManager = Me.VisualStyleManager1
        '
        'AttivitaDaProgrammareBindingSource
        '
        Me.AttivitaDaProgrammareBindingSource.DataMember = "Attivita_DaProgrammare"
        Me.AttivitaDaProgrammareBindingSource.DataSource = Me.Planning
        '
        'uipPlanning
        '
        Me.uipPlanning.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipPlanning.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipPlanning.Location = New System.Drawing.Point(3, 181)
        Me.uipPlanning.Name = "uipPlanning"
        Me.uipPlanning.Size = New System.Drawing.Size(1002, 425)
        Me.uipPlanning.SplitterSize = 100
        Me.uipPlanning.TabIndex = 4
        Me.uipPlanning.Text = "Planning Attivita"
        '
        'UiCommandManager1
        '
        Me.UiCommandManager1.BottomRebar = Me.BottomRebar1
        Me.UiCommandManager1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.UiCommandManager1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdPrgRisorsa, Me.cmdSalvaPrg, Me.cmdVerificaPrg, Me.cmdDatiRisorsa, Me.cmdStampaPrg})
        Me.UiCommandManager1.ContainerControl = Me
        Me.UiCommandManager1.EditContextMenu.SetUseJanusEditMenu(Me.ScheduleAttivita, True)
        Me.UiCommandManager1.Id = New System.Guid("8a5739b4-f5a2-4773-8580-3f2500782128")
        Me.UiCommandManager1.LeftRebar = Me.LeftRebar1
        Me.UiCommandManager1.RightRebar = Me.RightRebar1
        Me.UiCommandManager1.TopRebar = Me.TopRebar1
        Me.UiCommandManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'BottomRebar1
        '
        Me.BottomRebar1.CommandManager = Me.UiCommandManager1
        Me.BottomRebar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomRebar1.Location = New System.Drawing.Point(0, 633)
        Me.BottomRebar1.Name = "BottomRebar1"
        Me.BottomRebar1.Size = New System.Drawing.Size(1008, 0)
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandManager = Me.UiCommandManager1
        Me.UiCommandBar1.Commands.AddRange(New Janus.Windows.UI.CommandBars.UICommand() {Me.cmdSalvaPrg1, Me.cmdVerificaPrg1, Me.Separator1, Me.cmdNuovaPrg1, Me.cmdEditaRisorsa1, Me.Separator2, Me.cmdStampaPrg1})
        Me.UiCommandBar1.Key = "CommandBar1"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.RowIndex = 0
        Me.UiCommandBar1.Size = New System.Drawing.Size(650, 28)
        Me.UiCommandBar1.Text = "CommandBar1"
        '
        'cmdSalvaPrg1
        '
        Me.cmdSalvaPrg1.Key = "cmdSalvaPrg"
        Me.cmdSalvaPrg1.Name = "cmdSalvaPrg1"
        '
        'cmdVerificaPrg1
        '
        Me.cmdVerificaPrg1.Key = "cmdVerificaPrg"
        Me.cmdVerificaPrg1.Name = "cmdVerificaPrg1"
        '
        'Separator1
        '
        Me.Separator1.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator1.Key = "Separator"
        Me.Separator1.Name = "Separator1"
        '
        'cmdNuovaPrg1
        '
        Me.cmdNuovaPrg1.Key = "cmdNuovaPrg"
        Me.cmdNuovaPrg1.Name = "cmdNuovaPrg1"
        '
        'cmdEditaRisorsa1
        '
        Me.cmdEditaRisorsa1.Key = "cmdEditaRisorsa"
        Me.cmdEditaRisorsa1.Name = "cmdEditaRisorsa1"
        '
        'Separator2
        '
        Me.Separator2.CommandType = Janus.Windows.UI.CommandBars.CommandType.Separator
        Me.Separator2.Key = "Separator"
        Me.Separator2.Name = "Separator2"
        '
        'cmdStampaPrg1
        '
        Me.cmdStampaPrg1.Key = "cmdStampaPrg"
        Me.cmdStampaPrg1.Name = "cmdStampaPrg1"
        '
        'cmdPrgRisorsa
        '
        Me.cmdPrgRisorsa.Key = "cmdNuovaPrg"
        Me.cmdPrgRisorsa.Name = "cmdPrgRisorsa"
        Me.cmdPrgRisorsa.Text = "Programma Risorsa"
        '
        'cmdSalvaPrg
        '
        Me.cmdSalvaPrg.Key = "cmdSalvaPrg"
        Me.cmdSalvaPrg.Name = "cmdSalvaPrg"
        Me.cmdSalvaPrg.Text = "Conferma Programmazione"
        '
        'cmdVerificaPrg
        '
        Me.cmdVerificaPrg.Key = "cmdVerificaPrg"
        Me.cmdVerificaPrg.Name = "cmdVerificaPrg"
        Me.cmdVerificaPrg.Text = "Verifica Programmazione"
        '
        'cmdDatiRisorsa
        '
        Me.cmdDatiRisorsa.Key = "cmdEditaRisorsa"
        Me.cmdDatiRisorsa.Name = "cmdDatiRisorsa"
        Me.cmdDatiRisorsa.Text = "Crea/Modifica Risorsa"
        '
        'cmdStampaPrg
        '
        Me.cmdStampaPrg.Key = "cmdStampaPrg"
        Me.cmdStampaPrg.Name = "cmdStampaPrg"
        Me.cmdStampaPrg.Text = "Stampa Programmazione"
        '
        'LeftRebar1
        '
        Me.LeftRebar1.CommandManager = Me.UiCommandManager1
        Me.LeftRebar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftRebar1.Location = New System.Drawing.Point(0, 28)
        Me.LeftRebar1.Name = "LeftRebar1"
        Me.LeftRebar1.Size = New System.Drawing.Size(0, 605)
        '
        'RightRebar1
        '
        Me.RightRebar1.CommandManager = Me.UiCommandManager1
        Me.RightRebar1.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightRebar1.Location = New System.Drawing.Point(1008, 28)
        Me.RightRebar1.Name = "RightRebar1"
        Me.RightRebar1.Size = New System.Drawing.Size(0, 605)
        '
        'TopRebar1
        '
        Me.TopRebar1.CommandBars.AddRange(New Janus.Windows.UI.CommandBars.UICommandBar() {Me.UiCommandBar1})
        Me.TopRebar1.CommandManager = Me.UiCommandManager1
        Me.TopRebar1.Controls.Add(Me.UiCommandBar1)
        Me.TopRebar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopRebar1.Location = New System.Drawing.Point(0, 0)
        Me.TopRebar1.Name = "TopRebar1"
        Me.TopRebar1.Size = New System.Drawing.Size(1008, 28)
        '
        'uipCalendar
        '
        Me.uipCalendar.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipCalendar.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipCalendar.InnerContainer = Me.uiPanel1Container
        Me.uipCalendar.Location = New System.Drawing.Point(4, 0)
        Me.uipCalendar.Name = "uipCalendar"
        Me.uipCalendar.Size = New System.Drawing.Size(384, 138)
        Me.uipCalendar.TabIndex = 4
        Me.uipCalendar.Text = "Panel 1"
        '
        'uiPanel1Container
        '
        Me.uiPanel1Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel1Container.Name = "uiPanel1Container"
        Me.uiPanel1Container.Size = New System.Drawing.Size(382, 136)
        Me.uiPanel1Container.TabIndex = 0
        '
        'uiPanel1
        '
        Me.uiPanel1.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uiPanel1.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanel1.Location = New System.Drawing.Point(4, 142)
        Me.uiPanel1.Name = "uiPanel1"
        Me.uiPanel1.Size = New System.Drawing.Size(384, 457)
        Me.uiPanel1.TabIndex = 4
        Me.uiPanel1.Text = "Panel 1"
        '
        'uipRisorse
        '
        Me.uipRisorse.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipRisorse.InnerContainer = Me.uipRisorseContainer
        Me.uipRisorse.Location = New System.Drawing.Point(0, 0)
        Me.uipRisorse.Name = "uipRisorse"
        Me.uipRisorse.Size = New System.Drawing.Size(384, 125)
        Me.uipRisorse.TabIndex = 4
        Me.uipRisorse.Text = "Risorse"
        '
        'uipRisorseContainer
        '
        Me.uipRisorseContainer.Location = New System.Drawing.Point(0, 0)
        Me.uipRisorseContainer.Name = "uipRisorseContainer"
        Me.uipRisorseContainer.Size = New System.Drawing.Size(384, 125)
        Me.uipRisorseContainer.TabIndex = 0
        '
        'gridTipoRisorsa
        '
        Me.gridTipoRisorsa.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gridTipoRisorsa.AutomaticSort = False
        Me.gridTipoRisorsa.ColumnAutoResize = True
        Me.gridTipoRisorsa.DataSource = Me.TipoRisorsaBindingSource
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("gridTipoRisorsa_DesignTimeLayout.LayoutString")
        Me.gridTipoRisorsa.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.gridTipoRisorsa.EmptyRows = True
        Me.gridTipoRisorsa.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.gridTipoRisorsa.GroupByBoxVisible = False
        Me.gridTipoRisorsa.Location = New System.Drawing.Point(342, 3)
        Me.gridTipoRisorsa.Name = "gridTipoRisorsa"
        Me.TableLayoutPanel1.SetRowSpan(Me.gridTipoRisorsa, 2)
        Me.gridTipoRisorsa.Size = New System.Drawing.Size(273, 137)
        Me.gridTipoRisorsa.TabIndex = 1
        Me.gridTipoRisorsa.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridTipoRisorsa.VisualStyleManager = Me.VisualStyleManager1
        '
        'TipoRisorsaBindingSource
        '
        Me.TipoRisorsaBindingSource.DataMember = "TipoRisorsa"
        Me.TipoRisorsaBindingSource.DataSource = Me.Planning
        '
        'uipTop
        '
        Me.uipTop.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipTop.InnerContainer = Me.uipTopContainer
        Me.uipTop.Location = New System.Drawing.Point(3, 31)
        Me.uipTop.Name = "uipTop"
        Me.uipTop.Size = New System.Drawing.Size(1002, 150)
        Me.uipTop.TabIndex = 4
        Me.uipTop.Text = "Panel 0"
        '
        'uipTopContainer
        '
        Me.uipTopContainer.Controls.Add(Me.TableLayoutPanel1)
        Me.uipTopContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipTopContainer.Name = "uipTopContainer"
        Me.uipTopContainer.Size = New System.Drawing.Size(1000, 144)
        Me.uipTopContainer.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 339.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 279.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 258.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.gridTipoRisorsa, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Calendar, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblScaduti, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UiGroupBox1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.gbLegenda, 3, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1000, 144)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'lblScaduti
        '
        Me.lblScaduti.BackColor = System.Drawing.Color.Red
        Me.lblScaduti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel1.SetColumnSpan(Me.lblScaduti, 2)
        Me.lblScaduti.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblScaduti.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScaduti.Location = New System.Drawing.Point(623, 5)
        Me.lblScaduti.Margin = New System.Windows.Forms.Padding(5)
        Me.lblScaduti.Name = "lblScaduti"
        Me.lblScaduti.Size = New System.Drawing.Size(372, 70)
        Me.lblScaduti.TabIndex = 2
        Me.lblScaduti.Text = "ATTENZIONE: xx attivita SCADUTE !!!"
        Me.lblScaduti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.chkControllaRisorse)
        Me.UiGroupBox1.Controls.Add(Me.chkAccodaPrg)
        Me.UiGroupBox1.Location = New System.Drawing.Point(618, 80)
        Me.UiGroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(123, 58)
        Me.UiGroupBox1.TabIndex = 4
        Me.UiGroupBox1.TextOffset = 0
        '
        'chkControllaRisorse
        '
        Me.chkControllaRisorse.Location = New System.Drawing.Point(6, 38)
        Me.chkControllaRisorse.Name = "chkControllaRisorse"
        Me.chkControllaRisorse.Size = New System.Drawing.Size(121, 17)
        Me.chkControllaRisorse.TabIndex = 1
        Me.chkControllaRisorse.Text = "controlla risorse"
        '
        'chkAccodaPrg
        '
        Me.chkAccodaPrg.Location = New System.Drawing.Point(7, 8)
        Me.chkAccodaPrg.Name = "chkAccodaPrg"
        Me.chkAccodaPrg.Size = New System.Drawing.Size(101, 28)
        Me.chkAccodaPrg.TabIndex = 0
        Me.chkAccodaPrg.Text = "singola programmazione"
        '
        'gbLegenda
        '
        Me.gbLegenda.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.gbLegenda.Controls.Add(Me.Label3)
        Me.gbLegenda.Controls.Add(Me.Label2)
        Me.gbLegenda.Controls.Add(Me.PictureBox1)
        Me.gbLegenda.Controls.Add(Me.lblRisorse)
        Me.gbLegenda.Controls.Add(Me.PictureBox2)
        Me.gbLegenda.Controls.Add(Me.PictureBox3)
        Me.gbLegenda.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbLegenda.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.gbLegenda.Location = New System.Drawing.Point(748, 90)
        Me.gbLegenda.Margin = New System.Windows.Forms.Padding(0)
        Me.gbLegenda.Name = "gbLegenda"
        Me.gbLegenda.Size = New System.Drawing.Size(245, 44)
        Me.gbLegenda.TabIndex = 3
        Me.gbLegenda.Text = "legenda"
        Me.gbLegenda.TextOffset = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Red
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(189, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "oltre data consegna"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Coral
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(109, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "attività scaduta"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = Global.StatoAttivita.My.Resources.Resources.Viaggio_32
        Me.PictureBox1.Location = New System.Drawing.Point(166, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'lblRisorse
        '
        Me.lblRisorse.BackColor = System.Drawing.Color.MistyRose
        Me.lblRisorse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRisorse.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRisorse.Location = New System.Drawing.Point(28, 16)
        Me.lblRisorse.Name = "lblRisorse"
        Me.lblRisorse.Size = New System.Drawing.Size(52, 24)
        Me.lblRisorse.TabIndex = 3
        Me.lblRisorse.Text = "risorse insufficienti"
        Me.lblRisorse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = Global.StatoAttivita.My.Resources.Resources.wi0122_32
        Me.PictureBox2.Location = New System.Drawing.Point(86, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = Global.StatoAttivita.My.Resources.Resources.attrezzi
        Me.PictureBox3.Location = New System.Drawing.Point(5, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'uipAttDaProg
        '
        Me.uipAttDaProg.AutoHide = True
        Me.uipAttDaProg.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipAttDaProg.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipAttDaProg.InnerContainer = Me.uipBottomContainer
        Me.uipAttDaProg.Location = New System.Drawing.Point(3, 406)
        Me.uipAttDaProg.Name = "uipAttDaProg"
        Me.uipAttDaProg.Size = New System.Drawing.Size(1002, 200)
        Me.uipAttDaProg.TabIndex = 4
        Me.uipAttDaProg.Text = "Attività da Programmare"
        '
        'uipBottomContainer
        '
        Me.uipBottomContainer.Controls.Add(Me.SplitContainer5)
        Me.uipBottomContainer.Location = New System.Drawing.Point(1, 27)
        Me.uipBottomContainer.Name = "uipBottomContainer"
        Me.uipBottomContainer.Size = New System.Drawing.Size(1000, 172)
        Me.uipBottomContainer.TabIndex = 0
        '
        'SchedulePrint
        '
        Me.SchedulePrint.CompressWeekEnds = True
        Me.SchedulePrint.DateHeadingsFont = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchedulePrint.DayViewPrintMode = Janus.Windows.Schedule.DayViewPrintMode.CurrentDay
        Me.SchedulePrint.FooterRight = "13/06/2012"
        Me.SchedulePrint.LayoutPages = Janus.Windows.Schedule.LayoutPages.CurrentDay
        Me.SchedulePrint.Schedule = Me.ScheduleAttivita
        '
        'ctmSchedule
        '
        Me.ctmSchedule.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem4, Me.ctmToday})
        '
        'menuItem4
        '
        Me.menuItem4.Index = 0
        Me.menuItem4.Text = "-"
        '
        'ctmToday
        '
        Me.ctmToday.Index = 1
        Me.ctmToday.Text = "vai a O&ggi"
        '
        'ctmTimeNavigator
        '
        Me.ctmTimeNavigator.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuItem6, Me.sixtyminutes, Me.thirtyminutes, Me.fifteenminutes, Me.tenminutes, Me.fiveminutes})
        '
        'menuItem6
        '
        Me.menuItem6.Index = 0
        Me.menuItem6.Text = "-"
        '
        'sixtyminutes
        '
        Me.sixtyminutes.Checked = True
        Me.sixtyminutes.Index = 1
        Me.sixtyminutes.Text = "60 minuti"
        '
        'thirtyminutes
        '
        Me.thirtyminutes.Index = 2
        Me.thirtyminutes.Text = "30 minuti"
        '
        'fifteenminutes
        '
        Me.fifteenminutes.Index = 3
        Me.fifteenminutes.Text = "15 minuti"
        '
        'tenminutes
        '
        Me.tenminutes.Index = 4
        Me.tenminutes.Text = "10 minuti"
        '
        'fiveminutes
        '
        Me.fiveminutes.Index = 5
        Me.fiveminutes.Text = "5 minuti"
        '
        'uipAttScadute
        '
        Me.uipAttScadute.AutoHide = True
        Me.uipAttScadute.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uipAttScadute.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipAttScadute.InnerContainer = Me.uipBottom1Container
        Me.uipAttScadute.Location = New System.Drawing.Point(3, 406)
        Me.uipAttScadute.Name = "uipAttScadute"
        Me.uipAttScadute.Size = New System.Drawing.Size(1002, 200)
        Me.uipAttScadute.TabIndex = 4
        Me.uipAttScadute.Text = "Attività scadute"
        '
        'uipBottom1Container
        '
        Me.uipBottom1Container.Controls.Add(Me.gridScadute)
        Me.uipBottom1Container.Location = New System.Drawing.Point(1, 27)
        Me.uipBottom1Container.Name = "uipBottom1Container"
        Me.uipBottom1Container.Size = New System.Drawing.Size(1000, 172)
        Me.uipBottom1Container.TabIndex = 0
        '
        'gridScadute
        '
        Me.gridScadute.BuiltInTextsData = resources.GetString("gridScadute.BuiltInTextsData")
        Me.gridScadute.CellToolTip = Janus.Windows.GridEX.CellToolTip.FullText
        Me.gridScadute.DataSource = Me.AttivitaScaduteBindingSource
        gridScadute_DesignTimeLayout.LayoutString = resources.GetString("gridScadute_DesignTimeLayout.LayoutString")
        Me.gridScadute.DesignTimeLayout = gridScadute_DesignTimeLayout
        Me.gridScadute.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridScadute.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.None
        Me.gridScadute.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridScadute.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.SortMenu
        Me.gridScadute.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.EditControl
        Me.gridScadute.FocusCellFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridScadute.FocusCellFormatStyle.FontSize = 10.0!
        Me.gridScadute.FocusCellFormatStyle.ForeColor = System.Drawing.Color.Blue
        Me.gridScadute.FocusCellFormatStyle.LineAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridScadute.FocusStyle = Janus.Windows.GridEX.FocusStyle.None
        Me.gridScadute.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridScadute.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridScadute.GroupByBoxVisible = False
        Me.gridScadute.HeaderFormatStyle.FontSize = 8.0!
        Me.gridScadute.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.gridScadute.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridScadute.Location = New System.Drawing.Point(0, 0)
        Me.gridScadute.Name = "gridScadute"
        Me.gridScadute.SelectedFormatStyle.BackColor = System.Drawing.Color.MediumBlue
        Me.gridScadute.SelectedFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridScadute.SelectedFormatStyle.ForeColor = System.Drawing.Color.White
        Me.gridScadute.SettingsKey = "gridAttivita"
        Me.gridScadute.Size = New System.Drawing.Size(1000, 172)
        Me.gridScadute.TabIndex = 11
        Me.gridScadute.UpdateMode = Janus.Windows.GridEX.UpdateMode.Cell
        Me.gridScadute.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridScadute.VisualStyleManager = Me.VisualStyleManager1
        '
        'AttivitaScaduteBindingSource
        '
        Me.AttivitaScaduteBindingSource.DataMember = "AttivitaScadute"
        Me.AttivitaScaduteBindingSource.DataSource = Me.Planning
        '
        'tmrScaduti
        '
        Me.tmrScaduti.Interval = 2000
        '
        'RisorseBindingSource
        '
        Me.RisorseBindingSource.DataMember = "Risorse"
        Me.RisorseBindingSource.DataSource = Me.Planning
        '
        'Risorse_ProgrammateTableAdapter
        '
        Me.Risorse_ProgrammateTableAdapter.ClearBeforeFill = True
        '
        'RisorseTableAdapter
        '
        Me.RisorseTableAdapter.ClearBeforeFill = True
        '
        'Attivita_ProgrammateTableAdapter
        '
        Me.Attivita_ProgrammateTableAdapter.ClearBeforeFill = True
        '
        'Attivita_DaProgrammareTableAdapter
        '
        Me.Attivita_DaProgrammareTableAdapter.ClearBeforeFill = True
        '
        'TipoRisorsaTableAdapter
        '
        Me.TipoRisorsaTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.Attivita_LavorazioneTableAdapter = Nothing
        Me.TableAdapterManager.Attivita_MaterialeTableAdapter = Nothing
        Me.TableAdapterManager.Attivita_ProgrammateTableAdapter = Me.Attivita_ProgrammateTableAdapter
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.defAttivita_RisorseTableAdapter = Nothing
        Me.TableAdapterManager.defAttivitaTableAdapter = Nothing
        Me.TableAdapterManager.Planning_RisorseTableAdapter = Me.Risorse_ProgrammateTableAdapter
        Me.TableAdapterManager.UpdateOrder = StatoAttivita.PlanningTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'AttivitaScaduteTableAdapter
        '
        Me.AttivitaScaduteTableAdapter.ClearBeforeFill = True
        '
        'viewPlanning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.uipPlanning)
        Me.Controls.Add(Me.uipTop)
        Me.Controls.Add(Me.TopRebar1)
        Me.Name = "viewPlanning"
        Me.Size = New System.Drawing.Size(1008, 633)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.AttivitaProgrammateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Planning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RisorseProgrammateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiTabPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiTabPlanning.ResumeLayout(False)
        Me.UiTabPage2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ScheduleAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.ScheduleRisorse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.gridAttivita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttivitaDaProgrammareBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipPlanning.ResumeLayout(False)
        CType(Me.UiCommandManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopRebar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopRebar1.ResumeLayout(False)
        CType(Me.uipCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCalendar.ResumeLayout(False)
        CType(Me.uiPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipRisorse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipRisorse.ResumeLayout(False)
        CType(Me.gridTipoRisorsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoRisorsaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipTop.ResumeLayout(False)
        Me.uipTopContainer.ResumeLayout(False)
        Me.uipTopContainer.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.gbLegenda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLegenda.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipAttDaProg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAttDaProg.ResumeLayout(False)
        Me.uipBottomContainer.ResumeLayout(False)
        CType(Me.uipAttScadute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipAttScadute.ResumeLayout(False)
        Me.uipBottom1Container.ResumeLayout(False)
        CType(Me.gridScadute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AttivitaScaduteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RisorseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
