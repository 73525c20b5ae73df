<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrgRisorse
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
        Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrgRisorse))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipBottom = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipBottomContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnCancella = New Janus.Windows.EditControls.UIButton()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnChiudi = New Janus.Windows.EditControls.UIButton()
        Me.uipPlan = New Janus.Windows.UI.Dock.UIPanelGroup()
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.pnlReminder = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.pnlBtn = New System.Windows.Forms.Panel()
        Me.btnRimuoviRicorrenza = New Janus.Windows.EditControls.UIButton()
        Me.btnAggiungiRicorrenza = New Janus.Windows.EditControls.UIButton()
        Me.pnlRecurrenceInfo = New System.Windows.Forms.Panel()
        Me.lblInfoRicorrenza = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.ccEndDate = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ccEndTime = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.ccStartDate = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.ccStartTime = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.pnlUtilizzo = New System.Windows.Forms.Panel()
        Me.cmbRisorse = New Janus.Windows.EditControls.UIComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlInfo = New System.Windows.Forms.Panel()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.uipRicorrenze = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipRicorrenzeContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.grbRecurrenceRange = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOccurrences = New System.Windows.Forms.TextBox()
        Me.rdbPatternEndDate = New System.Windows.Forms.RadioButton()
        Me.rdbOccurrences = New System.Windows.Forms.RadioButton()
        Me.rdbNoEndDate = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ccRecurrenceStart = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.ccRecurrenceEndDate = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.grbRipetizione = New System.Windows.Forms.GroupBox()
        Me.rdbYearly = New System.Windows.Forms.RadioButton()
        Me.rdbMonthly = New System.Windows.Forms.RadioButton()
        Me.rdbWeekly = New System.Windows.Forms.RadioButton()
        Me.grbDailyPattern = New System.Windows.Forms.GroupBox()
        Me.rdbWeekendDay = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rdbWeekDay = New System.Windows.Forms.RadioButton()
        Me.rdbDailyInterval = New System.Windows.Forms.RadioButton()
        Me.txtDailyInterval = New System.Windows.Forms.TextBox()
        Me.rdbDaily = New System.Windows.Forms.RadioButton()
        Me.grbYearly = New System.Windows.Forms.GroupBox()
        Me.rdbYearNth = New System.Windows.Forms.RadioButton()
        Me.rdbMonthOfYear = New System.Windows.Forms.RadioButton()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboYearlyOccurrence = New System.Windows.Forms.ComboBox()
        Me.cboMonthOfYear = New System.Windows.Forms.ComboBox()
        Me.txtYearlyDayOfMonth = New System.Windows.Forms.TextBox()
        Me.cboMonthOfYearNth = New System.Windows.Forms.ComboBox()
        Me.cboYearlyDayOfWeek = New System.Windows.Forms.ComboBox()
        Me.grbWeekly = New System.Windows.Forms.GroupBox()
        Me.chkSunday = New System.Windows.Forms.CheckBox()
        Me.chkSaturday = New System.Windows.Forms.CheckBox()
        Me.chkFriday = New System.Windows.Forms.CheckBox()
        Me.chkThursday = New System.Windows.Forms.CheckBox()
        Me.chkWednesday = New System.Windows.Forms.CheckBox()
        Me.chkTuesday = New System.Windows.Forms.CheckBox()
        Me.chkMonday = New System.Windows.Forms.CheckBox()
        Me.txtWeeklyInterval = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.grbMonthly = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtMonthNthInterval = New System.Windows.Forms.TextBox()
        Me.txtMonthlyInterval = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cboMonthlyDayWeek = New System.Windows.Forms.ComboBox()
        Me.cboMonthlyOccurrence = New System.Windows.Forms.ComboBox()
        Me.rdbMonthNth = New System.Windows.Forms.RadioButton()
        Me.rdbDayOfMonth = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDayOfMonth = New System.Windows.Forms.TextBox()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipBottom.SuspendLayout()
        Me.uipBottomContainer.SuspendLayout()
        CType(Me.uipPlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipPlan.SuspendLayout()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        Me.uipMainContainer.SuspendLayout()
        Me.pnlReminder.SuspendLayout()
        Me.pnlBtn.SuspendLayout()
        Me.pnlRecurrenceInfo.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.pnlUtilizzo.SuspendLayout()
        Me.pnlInfo.SuspendLayout()
        CType(Me.uipRicorrenze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipRicorrenze.SuspendLayout()
        Me.uipRicorrenzeContainer.SuspendLayout()
        Me.grbRecurrenceRange.SuspendLayout()
        Me.grbRipetizione.SuspendLayout()
        Me.grbDailyPattern.SuspendLayout()
        Me.grbYearly.SuspendLayout()
        Me.grbWeekly.SuspendLayout()
        Me.grbMonthly.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.CaptionVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipBottom.Id = New System.Guid("d12a5045-3cd3-4354-ba74-2ec0155527be")
        Me.UiPanelManager1.Panels.Add(Me.uipBottom)
        Me.uipPlan.Id = New System.Guid("8ca6d7e1-88ab-4687-9b8e-a8629c600c9d")
        Me.uipPlan.StaticGroup = True
        Me.uipMain.Id = New System.Guid("50bb57f0-f271-49c4-a649-0532927c3987")
        Me.uipPlan.Panels.Add(Me.uipMain)
        Me.uipRicorrenze.Id = New System.Guid("c1e6674e-4984-4ea4-80e8-ce6a6ea6e913")
        Me.uipPlan.Panels.Add(Me.uipRicorrenze)
        Me.UiPanelManager1.Panels.Add(Me.uipPlan)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("d12a5045-3cd3-4354-ba74-2ec0155527be"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(491, 68), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("8ca6d7e1-88ab-4687-9b8e-a8629c600c9d"), Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed, Janus.Windows.UI.Dock.PanelDockStyle.Left, True, New System.Drawing.Size(491, 383), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("50bb57f0-f271-49c4-a649-0532927c3987"), New System.Guid("8ca6d7e1-88ab-4687-9b8e-a8629c600c9d"), -1, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c1e6674e-4984-4ea4-80e8-ce6a6ea6e913"), New System.Guid("8ca6d7e1-88ab-4687-9b8e-a8629c600c9d"), -1, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("d12a5045-3cd3-4354-ba74-2ec0155527be"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("50bb57f0-f271-49c4-a649-0532927c3987"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("8ca6d7e1-88ab-4687-9b8e-a8629c600c9d"), Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c1e6674e-4984-4ea4-80e8-ce6a6ea6e913"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("5ce968d2-75d5-4c8c-a677-fbde1c644795"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        Scheme0.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme0.Name = "Scheme0"
        Scheme0.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
        '
        'uipBottom
        '
        Me.uipBottom.InnerContainer = Me.uipBottomContainer
        Me.uipBottom.Location = New System.Drawing.Point(3, 386)
        Me.uipBottom.Margin = New System.Windows.Forms.Padding(4)
        Me.uipBottom.Name = "uipBottom"
        Me.uipBottom.Size = New System.Drawing.Size(491, 68)
        Me.uipBottom.TabIndex = 4
        Me.uipBottom.Text = "Panel 0"
        '
        'uipBottomContainer
        '
        Me.uipBottomContainer.Controls.Add(Me.btnCancella)
        Me.uipBottomContainer.Controls.Add(Me.btnOK)
        Me.uipBottomContainer.Controls.Add(Me.btnChiudi)
        Me.uipBottomContainer.Location = New System.Drawing.Point(1, 5)
        Me.uipBottomContainer.Margin = New System.Windows.Forms.Padding(4)
        Me.uipBottomContainer.Name = "uipBottomContainer"
        Me.uipBottomContainer.Size = New System.Drawing.Size(489, 62)
        Me.uipBottomContainer.TabIndex = 0
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancella.Icon = CType(resources.GetObject("btnCancella.Icon"), System.Drawing.Icon)
        Me.btnCancella.Location = New System.Drawing.Point(15, 18)
        Me.btnCancella.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(98, 26)
        Me.btnCancella.TabIndex = 11
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        Me.btnCancella.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.saveHS
        Me.btnOK.Location = New System.Drawing.Point(287, 18)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(98, 26)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "Salva"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        Me.btnOK.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChiudi.Location = New System.Drawing.Point(389, 18)
        Me.btnChiudi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(85, 26)
        Me.btnChiudi.TabIndex = 9
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        Me.btnChiudi.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipPlan
        '
        Me.uipPlan.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tabbed
        Me.uipPlan.Location = New System.Drawing.Point(3, 3)
        Me.uipPlan.Name = "uipPlan"
        Me.uipPlan.SelectedPanel = Me.uipMain
        Me.uipPlan.Size = New System.Drawing.Size(491, 383)
        Me.uipPlan.TabAlignment = Janus.Windows.UI.Dock.TabAlignment.Bottom
        Me.uipPlan.TabIndex = 4
        Me.uipPlan.Text = "Panel 0"
        '
        'uipMain
        '
        Me.uipMain.InnerContainer = Me.uipMainContainer
        Me.uipMain.Location = New System.Drawing.Point(0, 21)
        Me.uipMain.Margin = New System.Windows.Forms.Padding(4)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(491, 362)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Disponibilità"
        '
        'uipMainContainer
        '
        Me.uipMainContainer.Controls.Add(Me.pnlReminder)
        Me.uipMainContainer.Controls.Add(Me.pnlBtn)
        Me.uipMainContainer.Controls.Add(Me.pnlRecurrenceInfo)
        Me.uipMainContainer.Controls.Add(Me.pnlTime)
        Me.uipMainContainer.Controls.Add(Me.pnlUtilizzo)
        Me.uipMainContainer.Controls.Add(Me.pnlInfo)
        Me.uipMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipMainContainer.Margin = New System.Windows.Forms.Padding(4)
        Me.uipMainContainer.Name = "uipMainContainer"
        Me.uipMainContainer.Size = New System.Drawing.Size(489, 360)
        Me.uipMainContainer.TabIndex = 0
        '
        'pnlReminder
        '
        Me.pnlReminder.BackColor = System.Drawing.Color.Transparent
        Me.pnlReminder.Controls.Add(Me.Label6)
        Me.pnlReminder.Controls.Add(Me.txtDescription)
        Me.pnlReminder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReminder.Location = New System.Drawing.Point(0, 262)
        Me.pnlReminder.Name = "pnlReminder"
        Me.pnlReminder.Size = New System.Drawing.Size(489, 98)
        Me.pnlReminder.TabIndex = 73
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(6, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Note:"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(12, 23)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(464, 61)
        Me.txtDescription.TabIndex = 9
        '
        'pnlBtn
        '
        Me.pnlBtn.BackColor = System.Drawing.Color.Transparent
        Me.pnlBtn.Controls.Add(Me.btnRimuoviRicorrenza)
        Me.pnlBtn.Controls.Add(Me.btnAggiungiRicorrenza)
        Me.pnlBtn.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBtn.Location = New System.Drawing.Point(0, 215)
        Me.pnlBtn.Name = "pnlBtn"
        Me.pnlBtn.Size = New System.Drawing.Size(489, 47)
        Me.pnlBtn.TabIndex = 10
        '
        'btnRimuoviRicorrenza
        '
        Me.btnRimuoviRicorrenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRimuoviRicorrenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRimuoviRicorrenza.Location = New System.Drawing.Point(284, 9)
        Me.btnRimuoviRicorrenza.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRimuoviRicorrenza.Name = "btnRimuoviRicorrenza"
        Me.btnRimuoviRicorrenza.Size = New System.Drawing.Size(127, 28)
        Me.btnRimuoviRicorrenza.TabIndex = 18
        Me.btnRimuoviRicorrenza.Text = "Rimuovi Ricorrenza"
        Me.btnRimuoviRicorrenza.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        Me.btnRimuoviRicorrenza.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAggiungiRicorrenza
        '
        Me.btnAggiungiRicorrenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAggiungiRicorrenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAggiungiRicorrenza.Location = New System.Drawing.Point(78, 9)
        Me.btnAggiungiRicorrenza.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAggiungiRicorrenza.Name = "btnAggiungiRicorrenza"
        Me.btnAggiungiRicorrenza.Size = New System.Drawing.Size(127, 28)
        Me.btnAggiungiRicorrenza.TabIndex = 17
        Me.btnAggiungiRicorrenza.Text = "Aggiungi Ricorrenza"
        Me.btnAggiungiRicorrenza.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        Me.btnAggiungiRicorrenza.VisualStyleManager = Me.VisualStyleManager1
        '
        'pnlRecurrenceInfo
        '
        Me.pnlRecurrenceInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlRecurrenceInfo.Controls.Add(Me.lblInfoRicorrenza)
        Me.pnlRecurrenceInfo.Controls.Add(Me.Label5)
        Me.pnlRecurrenceInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRecurrenceInfo.Location = New System.Drawing.Point(0, 168)
        Me.pnlRecurrenceInfo.Name = "pnlRecurrenceInfo"
        Me.pnlRecurrenceInfo.Size = New System.Drawing.Size(489, 47)
        Me.pnlRecurrenceInfo.TabIndex = 72
        '
        'lblInfoRicorrenza
        '
        Me.lblInfoRicorrenza.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoRicorrenza.Location = New System.Drawing.Point(78, 7)
        Me.lblInfoRicorrenza.Name = "lblInfoRicorrenza"
        Me.lblInfoRicorrenza.Size = New System.Drawing.Size(360, 37)
        Me.lblInfoRicorrenza.TabIndex = 3
        Me.lblInfoRicorrenza.Text = "_"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(6, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 15)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Ricorrenza:"
        '
        'pnlTime
        '
        Me.pnlTime.AutoScroll = True
        Me.pnlTime.BackColor = System.Drawing.Color.Transparent
        Me.pnlTime.Controls.Add(Me.ccEndDate)
        Me.pnlTime.Controls.Add(Me.Label4)
        Me.pnlTime.Controls.Add(Me.Label3)
        Me.pnlTime.Controls.Add(Me.ccEndTime)
        Me.pnlTime.Controls.Add(Me.ccStartDate)
        Me.pnlTime.Controls.Add(Me.ccStartTime)
        Me.pnlTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTime.Location = New System.Drawing.Point(0, 104)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(489, 64)
        Me.pnlTime.TabIndex = 12
        '
        'ccEndDate
        '
        Me.ccEndDate.DropDownCalendar.Name = ""
        Me.ccEndDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccEndDate.Location = New System.Drawing.Point(92, 33)
        Me.ccEndDate.Name = "ccEndDate"
        Me.ccEndDate.Size = New System.Drawing.Size(105, 21)
        Me.ccEndDate.TabIndex = 9
        Me.ccEndDate.Value = New Date(2002, 1, 18, 0, 0, 0, 0)
        Me.ccEndDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccEndDate.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(23, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Al:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(23, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Dal:"
        '
        'ccEndTime
        '
        Me.ccEndTime.CustomFormat = "HH:mm"
        Me.ccEndTime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.TimeOnly
        Me.ccEndTime.DropDownCalendar.Name = ""
        Me.ccEndTime.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccEndTime.Location = New System.Drawing.Point(203, 33)
        Me.ccEndTime.Name = "ccEndTime"
        Me.ccEndTime.ShowDropDown = False
        Me.ccEndTime.ShowUpDown = True
        Me.ccEndTime.Size = New System.Drawing.Size(66, 21)
        Me.ccEndTime.TabIndex = 10
        Me.ccEndTime.Value = New Date(2002, 1, 18, 0, 0, 0, 0)
        Me.ccEndTime.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccEndTime.VisualStyleManager = Me.VisualStyleManager1
        '
        'ccStartDate
        '
        Me.ccStartDate.DropDownCalendar.Name = ""
        Me.ccStartDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccStartDate.Location = New System.Drawing.Point(92, 6)
        Me.ccStartDate.Name = "ccStartDate"
        Me.ccStartDate.Size = New System.Drawing.Size(105, 21)
        Me.ccStartDate.TabIndex = 7
        Me.ccStartDate.Value = New Date(2002, 1, 18, 0, 0, 0, 0)
        Me.ccStartDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccStartDate.VisualStyleManager = Me.VisualStyleManager1
        '
        'ccStartTime
        '
        Me.ccStartTime.CustomFormat = "HH:mm"
        Me.ccStartTime.DateFormat = Janus.Windows.CalendarCombo.DateFormat.TimeOnly
        Me.ccStartTime.DropDownCalendar.Name = ""
        Me.ccStartTime.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccStartTime.Location = New System.Drawing.Point(203, 6)
        Me.ccStartTime.Name = "ccStartTime"
        Me.ccStartTime.ShowDropDown = False
        Me.ccStartTime.ShowUpDown = True
        Me.ccStartTime.Size = New System.Drawing.Size(66, 21)
        Me.ccStartTime.TabIndex = 8
        Me.ccStartTime.Value = New Date(2002, 1, 18, 0, 0, 0, 0)
        Me.ccStartTime.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccStartTime.VisualStyleManager = Me.VisualStyleManager1
        '
        'pnlUtilizzo
        '
        Me.pnlUtilizzo.BackColor = System.Drawing.Color.Transparent
        Me.pnlUtilizzo.Controls.Add(Me.cmbRisorse)
        Me.pnlUtilizzo.Controls.Add(Me.Label2)
        Me.pnlUtilizzo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUtilizzo.Location = New System.Drawing.Point(0, 33)
        Me.pnlUtilizzo.Name = "pnlUtilizzo"
        Me.pnlUtilizzo.Size = New System.Drawing.Size(489, 71)
        Me.pnlUtilizzo.TabIndex = 71
        '
        'cmbRisorse
        '
        Me.cmbRisorse.Location = New System.Drawing.Point(92, 23)
        Me.cmbRisorse.Name = "cmbRisorse"
        Me.cmbRisorse.Size = New System.Drawing.Size(304, 21)
        Me.cmbRisorse.TabIndex = 34
        Me.cmbRisorse.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(23, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Risorsa:"
        '
        'pnlInfo
        '
        Me.pnlInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlInfo.Controls.Add(Me.lblInfo)
        Me.pnlInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnlInfo.Name = "pnlInfo"
        Me.pnlInfo.Size = New System.Drawing.Size(489, 33)
        Me.pnlInfo.TabIndex = 69
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfo.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblInfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInfo.ForeColor = System.Drawing.Color.White
        Me.lblInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfo.Location = New System.Drawing.Point(12, 8)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(463, 19)
        Me.lblInfo.TabIndex = 1
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipRicorrenze
        '
        Me.uipRicorrenze.InnerContainer = Me.uipRicorrenzeContainer
        Me.uipRicorrenze.Location = New System.Drawing.Point(0, 21)
        Me.uipRicorrenze.Name = "uipRicorrenze"
        Me.uipRicorrenze.Size = New System.Drawing.Size(491, 362)
        Me.uipRicorrenze.TabIndex = 4
        Me.uipRicorrenze.Text = "Ricorrenze"
        '
        'uipRicorrenzeContainer
        '
        Me.uipRicorrenzeContainer.Controls.Add(Me.grbRecurrenceRange)
        Me.uipRicorrenzeContainer.Controls.Add(Me.grbRipetizione)
        Me.uipRicorrenzeContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipRicorrenzeContainer.Name = "uipRicorrenzeContainer"
        Me.uipRicorrenzeContainer.Size = New System.Drawing.Size(489, 360)
        Me.uipRicorrenzeContainer.TabIndex = 0
        '
        'grbRecurrenceRange
        '
        Me.grbRecurrenceRange.BackColor = System.Drawing.Color.Transparent
        Me.grbRecurrenceRange.Controls.Add(Me.Label8)
        Me.grbRecurrenceRange.Controls.Add(Me.txtOccurrences)
        Me.grbRecurrenceRange.Controls.Add(Me.rdbPatternEndDate)
        Me.grbRecurrenceRange.Controls.Add(Me.rdbOccurrences)
        Me.grbRecurrenceRange.Controls.Add(Me.rdbNoEndDate)
        Me.grbRecurrenceRange.Controls.Add(Me.Label7)
        Me.grbRecurrenceRange.Controls.Add(Me.ccRecurrenceStart)
        Me.grbRecurrenceRange.Controls.Add(Me.ccRecurrenceEndDate)
        Me.grbRecurrenceRange.Location = New System.Drawing.Point(9, 193)
        Me.grbRecurrenceRange.Name = "grbRecurrenceRange"
        Me.grbRecurrenceRange.Size = New System.Drawing.Size(471, 118)
        Me.grbRecurrenceRange.TabIndex = 15
        Me.grbRecurrenceRange.TabStop = False
        Me.grbRecurrenceRange.Text = "Intervallo"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(359, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 15)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "volte"
        '
        'txtOccurrences
        '
        Me.txtOccurrences.Location = New System.Drawing.Point(320, 51)
        Me.txtOccurrences.Name = "txtOccurrences"
        Me.txtOccurrences.Size = New System.Drawing.Size(32, 21)
        Me.txtOccurrences.TabIndex = 2
        Me.txtOccurrences.Text = "20"
        Me.txtOccurrences.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdbPatternEndDate
        '
        Me.rdbPatternEndDate.AutoSize = True
        Me.rdbPatternEndDate.Checked = True
        Me.rdbPatternEndDate.Location = New System.Drawing.Point(221, 80)
        Me.rdbPatternEndDate.Name = "rdbPatternEndDate"
        Me.rdbPatternEndDate.Size = New System.Drawing.Size(76, 19)
        Me.rdbPatternEndDate.TabIndex = 16
        Me.rdbPatternEndDate.TabStop = True
        Me.rdbPatternEndDate.Text = "termina il"
        Me.rdbPatternEndDate.UseVisualStyleBackColor = True
        '
        'rdbOccurrences
        '
        Me.rdbOccurrences.AutoSize = True
        Me.rdbOccurrences.Location = New System.Drawing.Point(221, 52)
        Me.rdbOccurrences.Name = "rdbOccurrences"
        Me.rdbOccurrences.Size = New System.Drawing.Size(101, 19)
        Me.rdbOccurrences.TabIndex = 15
        Me.rdbOccurrences.Text = "termina dopo "
        Me.rdbOccurrences.UseVisualStyleBackColor = True
        '
        'rdbNoEndDate
        '
        Me.rdbNoEndDate.AutoSize = True
        Me.rdbNoEndDate.Location = New System.Drawing.Point(221, 24)
        Me.rdbNoEndDate.Name = "rdbNoEndDate"
        Me.rdbNoEndDate.Size = New System.Drawing.Size(88, 19)
        Me.rdbNoEndDate.TabIndex = 14
        Me.rdbNoEndDate.Text = "per sempre"
        Me.rdbNoEndDate.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Dal:"
        '
        'ccRecurrenceStart
        '
        Me.ccRecurrenceStart.DropDownCalendar.Name = ""
        Me.ccRecurrenceStart.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccRecurrenceStart.Location = New System.Drawing.Point(42, 21)
        Me.ccRecurrenceStart.Name = "ccRecurrenceStart"
        Me.ccRecurrenceStart.Size = New System.Drawing.Size(156, 21)
        Me.ccRecurrenceStart.TabIndex = 3
        Me.ccRecurrenceStart.Value = New Date(2004, 2, 15, 0, 0, 0, 0)
        Me.ccRecurrenceStart.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccRecurrenceStart.VisualStyleManager = Me.VisualStyleManager1
        '
        'ccRecurrenceEndDate
        '
        Me.ccRecurrenceEndDate.DropDownCalendar.Name = ""
        Me.ccRecurrenceEndDate.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccRecurrenceEndDate.Location = New System.Drawing.Point(299, 80)
        Me.ccRecurrenceEndDate.Name = "ccRecurrenceEndDate"
        Me.ccRecurrenceEndDate.Size = New System.Drawing.Size(141, 21)
        Me.ccRecurrenceEndDate.TabIndex = 0
        Me.ccRecurrenceEndDate.Value = New Date(2004, 2, 15, 0, 0, 0, 0)
        Me.ccRecurrenceEndDate.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.VisualStudio2005
        Me.ccRecurrenceEndDate.VisualStyleManager = Me.VisualStyleManager1
        '
        'grbRipetizione
        '
        Me.grbRipetizione.BackColor = System.Drawing.Color.Transparent
        Me.grbRipetizione.Controls.Add(Me.rdbYearly)
        Me.grbRipetizione.Controls.Add(Me.rdbMonthly)
        Me.grbRipetizione.Controls.Add(Me.rdbWeekly)
        Me.grbRipetizione.Controls.Add(Me.grbDailyPattern)
        Me.grbRipetizione.Controls.Add(Me.rdbDaily)
        Me.grbRipetizione.Controls.Add(Me.grbYearly)
        Me.grbRipetizione.Controls.Add(Me.grbWeekly)
        Me.grbRipetizione.Controls.Add(Me.grbMonthly)
        Me.grbRipetizione.Location = New System.Drawing.Point(9, 17)
        Me.grbRipetizione.Name = "grbRipetizione"
        Me.grbRipetizione.Size = New System.Drawing.Size(470, 139)
        Me.grbRipetizione.TabIndex = 15
        Me.grbRipetizione.TabStop = False
        Me.grbRipetizione.Text = "Ripeti ogni"
        '
        'rdbYearly
        '
        Me.rdbYearly.AutoSize = True
        Me.rdbYearly.Location = New System.Drawing.Point(8, 98)
        Me.rdbYearly.Name = "rdbYearly"
        Me.rdbYearly.Size = New System.Drawing.Size(53, 19)
        Me.rdbYearly.TabIndex = 14
        Me.rdbYearly.Text = "Anno"
        Me.rdbYearly.UseVisualStyleBackColor = True
        '
        'rdbMonthly
        '
        Me.rdbMonthly.AutoSize = True
        Me.rdbMonthly.Location = New System.Drawing.Point(8, 74)
        Me.rdbMonthly.Name = "rdbMonthly"
        Me.rdbMonthly.Size = New System.Drawing.Size(56, 19)
        Me.rdbMonthly.TabIndex = 13
        Me.rdbMonthly.Text = "Mese"
        Me.rdbMonthly.UseVisualStyleBackColor = True
        '
        'rdbWeekly
        '
        Me.rdbWeekly.AutoSize = True
        Me.rdbWeekly.Location = New System.Drawing.Point(8, 50)
        Me.rdbWeekly.Name = "rdbWeekly"
        Me.rdbWeekly.Size = New System.Drawing.Size(81, 19)
        Me.rdbWeekly.TabIndex = 12
        Me.rdbWeekly.Text = "Settimana"
        Me.rdbWeekly.UseVisualStyleBackColor = True
        '
        'grbDailyPattern
        '
        Me.grbDailyPattern.Controls.Add(Me.rdbWeekendDay)
        Me.grbDailyPattern.Controls.Add(Me.Label12)
        Me.grbDailyPattern.Controls.Add(Me.rdbWeekDay)
        Me.grbDailyPattern.Controls.Add(Me.rdbDailyInterval)
        Me.grbDailyPattern.Controls.Add(Me.txtDailyInterval)
        Me.grbDailyPattern.Location = New System.Drawing.Point(91, 22)
        Me.grbDailyPattern.Name = "grbDailyPattern"
        Me.grbDailyPattern.Size = New System.Drawing.Size(369, 100)
        Me.grbDailyPattern.TabIndex = 17
        Me.grbDailyPattern.TabStop = False
        '
        'rdbWeekendDay
        '
        Me.rdbWeekendDay.AutoSize = True
        Me.rdbWeekendDay.Location = New System.Drawing.Point(7, 72)
        Me.rdbWeekendDay.Name = "rdbWeekendDay"
        Me.rdbWeekendDay.Size = New System.Drawing.Size(131, 19)
        Me.rdbWeekendDay.TabIndex = 12
        Me.rdbWeekendDay.TabStop = True
        Me.rdbWeekendDay.Text = "Ogni fine settimana"
        Me.rdbWeekendDay.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(111, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 15)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "giorno/i"
        '
        'rdbWeekDay
        '
        Me.rdbWeekDay.AutoSize = True
        Me.rdbWeekDay.Location = New System.Drawing.Point(6, 48)
        Me.rdbWeekDay.Name = "rdbWeekDay"
        Me.rdbWeekDay.Size = New System.Drawing.Size(143, 19)
        Me.rdbWeekDay.TabIndex = 10
        Me.rdbWeekDay.TabStop = True
        Me.rdbWeekDay.Text = "Ogni giorno lavorativo"
        Me.rdbWeekDay.UseVisualStyleBackColor = True
        '
        'rdbDailyInterval
        '
        Me.rdbDailyInterval.AutoSize = True
        Me.rdbDailyInterval.Checked = True
        Me.rdbDailyInterval.Location = New System.Drawing.Point(6, 25)
        Me.rdbDailyInterval.Name = "rdbDailyInterval"
        Me.rdbDailyInterval.Size = New System.Drawing.Size(51, 19)
        Me.rdbDailyInterval.TabIndex = 9
        Me.rdbDailyInterval.TabStop = True
        Me.rdbDailyInterval.Text = "Ogni"
        Me.rdbDailyInterval.UseVisualStyleBackColor = True
        '
        'txtDailyInterval
        '
        Me.txtDailyInterval.Location = New System.Drawing.Point(73, 24)
        Me.txtDailyInterval.Name = "txtDailyInterval"
        Me.txtDailyInterval.Size = New System.Drawing.Size(32, 21)
        Me.txtDailyInterval.TabIndex = 2
        Me.txtDailyInterval.Text = "1"
        Me.txtDailyInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdbDaily
        '
        Me.rdbDaily.AutoSize = True
        Me.rdbDaily.Checked = True
        Me.rdbDaily.Location = New System.Drawing.Point(8, 26)
        Me.rdbDaily.Name = "rdbDaily"
        Me.rdbDaily.Size = New System.Drawing.Size(62, 19)
        Me.rdbDaily.TabIndex = 11
        Me.rdbDaily.TabStop = True
        Me.rdbDaily.Text = "Giorno"
        Me.rdbDaily.UseVisualStyleBackColor = True
        '
        'grbYearly
        '
        Me.grbYearly.Controls.Add(Me.rdbYearNth)
        Me.grbYearly.Controls.Add(Me.rdbMonthOfYear)
        Me.grbYearly.Controls.Add(Me.Label14)
        Me.grbYearly.Controls.Add(Me.cboYearlyOccurrence)
        Me.grbYearly.Controls.Add(Me.cboMonthOfYear)
        Me.grbYearly.Controls.Add(Me.txtYearlyDayOfMonth)
        Me.grbYearly.Controls.Add(Me.cboMonthOfYearNth)
        Me.grbYearly.Controls.Add(Me.cboYearlyDayOfWeek)
        Me.grbYearly.Location = New System.Drawing.Point(91, 22)
        Me.grbYearly.Name = "grbYearly"
        Me.grbYearly.Size = New System.Drawing.Size(369, 100)
        Me.grbYearly.TabIndex = 10
        Me.grbYearly.TabStop = False
        Me.grbYearly.Visible = False
        '
        'rdbYearNth
        '
        Me.rdbYearNth.AutoSize = True
        Me.rdbYearNth.Location = New System.Drawing.Point(6, 57)
        Me.rdbYearNth.Name = "rdbYearNth"
        Me.rdbYearNth.Size = New System.Drawing.Size(31, 19)
        Me.rdbYearNth.TabIndex = 10
        Me.rdbYearNth.Text = "Il"
        Me.rdbYearNth.UseVisualStyleBackColor = True
        '
        'rdbMonthOfYear
        '
        Me.rdbMonthOfYear.AutoSize = True
        Me.rdbMonthOfYear.Checked = True
        Me.rdbMonthOfYear.Location = New System.Drawing.Point(6, 25)
        Me.rdbMonthOfYear.Name = "rdbMonthOfYear"
        Me.rdbMonthOfYear.Size = New System.Drawing.Size(51, 19)
        Me.rdbMonthOfYear.TabIndex = 9
        Me.rdbMonthOfYear.TabStop = True
        Me.rdbMonthOfYear.Text = "Ogni"
        Me.rdbMonthOfYear.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(239, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 15)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "di"
        '
        'cboYearlyOccurrence
        '
        Me.cboYearlyOccurrence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYearlyOccurrence.Location = New System.Drawing.Point(58, 55)
        Me.cboYearlyOccurrence.Name = "cboYearlyOccurrence"
        Me.cboYearlyOccurrence.Size = New System.Drawing.Size(76, 23)
        Me.cboYearlyOccurrence.TabIndex = 5
        '
        'cboMonthOfYear
        '
        Me.cboMonthOfYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthOfYear.Location = New System.Drawing.Point(96, 23)
        Me.cboMonthOfYear.Name = "cboMonthOfYear"
        Me.cboMonthOfYear.Size = New System.Drawing.Size(104, 23)
        Me.cboMonthOfYear.TabIndex = 5
        '
        'txtYearlyDayOfMonth
        '
        Me.txtYearlyDayOfMonth.Location = New System.Drawing.Point(58, 24)
        Me.txtYearlyDayOfMonth.Name = "txtYearlyDayOfMonth"
        Me.txtYearlyDayOfMonth.Size = New System.Drawing.Size(32, 21)
        Me.txtYearlyDayOfMonth.TabIndex = 2
        Me.txtYearlyDayOfMonth.Text = "1"
        Me.txtYearlyDayOfMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboMonthOfYearNth
        '
        Me.cboMonthOfYearNth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthOfYearNth.Location = New System.Drawing.Point(259, 55)
        Me.cboMonthOfYearNth.Name = "cboMonthOfYearNth"
        Me.cboMonthOfYearNth.Size = New System.Drawing.Size(104, 23)
        Me.cboMonthOfYearNth.TabIndex = 5
        '
        'cboYearlyDayOfWeek
        '
        Me.cboYearlyDayOfWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYearlyDayOfWeek.Location = New System.Drawing.Point(136, 55)
        Me.cboYearlyDayOfWeek.Name = "cboYearlyDayOfWeek"
        Me.cboYearlyDayOfWeek.Size = New System.Drawing.Size(100, 23)
        Me.cboYearlyDayOfWeek.TabIndex = 5
        '
        'grbWeekly
        '
        Me.grbWeekly.BackColor = System.Drawing.Color.Transparent
        Me.grbWeekly.Controls.Add(Me.chkSunday)
        Me.grbWeekly.Controls.Add(Me.chkSaturday)
        Me.grbWeekly.Controls.Add(Me.chkFriday)
        Me.grbWeekly.Controls.Add(Me.chkThursday)
        Me.grbWeekly.Controls.Add(Me.chkWednesday)
        Me.grbWeekly.Controls.Add(Me.chkTuesday)
        Me.grbWeekly.Controls.Add(Me.chkMonday)
        Me.grbWeekly.Controls.Add(Me.txtWeeklyInterval)
        Me.grbWeekly.Controls.Add(Me.Label10)
        Me.grbWeekly.Controls.Add(Me.Label11)
        Me.grbWeekly.Location = New System.Drawing.Point(92, 22)
        Me.grbWeekly.Name = "grbWeekly"
        Me.grbWeekly.Size = New System.Drawing.Size(369, 100)
        Me.grbWeekly.TabIndex = 16
        Me.grbWeekly.TabStop = False
        Me.grbWeekly.Visible = False
        '
        'chkSunday
        '
        Me.chkSunday.AutoSize = True
        Me.chkSunday.Location = New System.Drawing.Point(279, 68)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(83, 19)
        Me.chkSunday.TabIndex = 20
        Me.chkSunday.Text = "Domenica"
        Me.chkSunday.UseVisualStyleBackColor = True
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoSize = True
        Me.chkSaturday.Location = New System.Drawing.Point(192, 68)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(65, 19)
        Me.chkSaturday.TabIndex = 19
        Me.chkSaturday.Text = "Sabato"
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'chkFriday
        '
        Me.chkFriday.AutoSize = True
        Me.chkFriday.Location = New System.Drawing.Point(102, 68)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(68, 19)
        Me.chkFriday.TabIndex = 18
        Me.chkFriday.Text = "Venerdì"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.AutoSize = True
        Me.chkThursday.Location = New System.Drawing.Point(13, 68)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(67, 19)
        Me.chkThursday.TabIndex = 17
        Me.chkThursday.Text = "Giovedì"
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoSize = True
        Me.chkWednesday.Location = New System.Drawing.Point(192, 46)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(81, 19)
        Me.chkWednesday.TabIndex = 16
        Me.chkWednesday.Text = "Mercoledì"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoSize = True
        Me.chkTuesday.Location = New System.Drawing.Point(102, 46)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(68, 19)
        Me.chkTuesday.TabIndex = 15
        Me.chkTuesday.Text = "Martedì"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.AutoSize = True
        Me.chkMonday.Location = New System.Drawing.Point(12, 46)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(64, 19)
        Me.chkMonday.TabIndex = 14
        Me.chkMonday.Text = "Lunedì"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'txtWeeklyInterval
        '
        Me.txtWeeklyInterval.Location = New System.Drawing.Point(48, 17)
        Me.txtWeeklyInterval.Name = "txtWeeklyInterval"
        Me.txtWeeklyInterval.Size = New System.Drawing.Size(32, 21)
        Me.txtWeeklyInterval.TabIndex = 2
        Me.txtWeeklyInterval.Text = "1"
        Me.txtWeeklyInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(86, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 15)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "settimane il:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 15)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Ogni"
        '
        'grbMonthly
        '
        Me.grbMonthly.Controls.Add(Me.Label22)
        Me.grbMonthly.Controls.Add(Me.Label21)
        Me.grbMonthly.Controls.Add(Me.txtMonthNthInterval)
        Me.grbMonthly.Controls.Add(Me.txtMonthlyInterval)
        Me.grbMonthly.Controls.Add(Me.Label16)
        Me.grbMonthly.Controls.Add(Me.cboMonthlyDayWeek)
        Me.grbMonthly.Controls.Add(Me.cboMonthlyOccurrence)
        Me.grbMonthly.Controls.Add(Me.rdbMonthNth)
        Me.grbMonthly.Controls.Add(Me.rdbDayOfMonth)
        Me.grbMonthly.Controls.Add(Me.Label15)
        Me.grbMonthly.Controls.Add(Me.txtDayOfMonth)
        Me.grbMonthly.Location = New System.Drawing.Point(92, 22)
        Me.grbMonthly.Name = "grbMonthly"
        Me.grbMonthly.Size = New System.Drawing.Size(369, 100)
        Me.grbMonthly.TabIndex = 15
        Me.grbMonthly.TabStop = False
        Me.grbMonthly.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(315, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 15)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "mese/i"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(181, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 15)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "mese/i"
        '
        'txtMonthNthInterval
        '
        Me.txtMonthNthInterval.Location = New System.Drawing.Point(279, 57)
        Me.txtMonthNthInterval.Name = "txtMonthNthInterval"
        Me.txtMonthNthInterval.Size = New System.Drawing.Size(32, 21)
        Me.txtMonthNthInterval.TabIndex = 2
        Me.txtMonthNthInterval.Text = "1"
        Me.txtMonthNthInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMonthlyInterval
        '
        Me.txtMonthlyInterval.Location = New System.Drawing.Point(147, 23)
        Me.txtMonthlyInterval.Name = "txtMonthlyInterval"
        Me.txtMonthlyInterval.Size = New System.Drawing.Size(32, 21)
        Me.txtMonthlyInterval.TabIndex = 12
        Me.txtMonthlyInterval.Text = "1"
        Me.txtMonthlyInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(111, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(31, 15)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "ogni"
        '
        'cboMonthlyDayWeek
        '
        Me.cboMonthlyDayWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthlyDayWeek.Location = New System.Drawing.Point(149, 55)
        Me.cboMonthlyDayWeek.Name = "cboMonthlyDayWeek"
        Me.cboMonthlyDayWeek.Size = New System.Drawing.Size(96, 23)
        Me.cboMonthlyDayWeek.TabIndex = 5
        '
        'cboMonthlyOccurrence
        '
        Me.cboMonthlyOccurrence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonthlyOccurrence.Location = New System.Drawing.Point(73, 55)
        Me.cboMonthlyOccurrence.Name = "cboMonthlyOccurrence"
        Me.cboMonthlyOccurrence.Size = New System.Drawing.Size(72, 23)
        Me.cboMonthlyOccurrence.TabIndex = 5
        '
        'rdbMonthNth
        '
        Me.rdbMonthNth.AutoSize = True
        Me.rdbMonthNth.Location = New System.Drawing.Point(6, 57)
        Me.rdbMonthNth.Name = "rdbMonthNth"
        Me.rdbMonthNth.Size = New System.Drawing.Size(31, 19)
        Me.rdbMonthNth.TabIndex = 10
        Me.rdbMonthNth.Text = "Il"
        Me.rdbMonthNth.UseVisualStyleBackColor = True
        '
        'rdbDayOfMonth
        '
        Me.rdbDayOfMonth.AutoSize = True
        Me.rdbDayOfMonth.Checked = True
        Me.rdbDayOfMonth.Location = New System.Drawing.Point(6, 25)
        Me.rdbDayOfMonth.Name = "rdbDayOfMonth"
        Me.rdbDayOfMonth.Size = New System.Drawing.Size(62, 19)
        Me.rdbDayOfMonth.TabIndex = 9
        Me.rdbDayOfMonth.TabStop = True
        Me.rdbDayOfMonth.Text = "Giorno"
        Me.rdbDayOfMonth.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(245, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 15)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "ogni"
        '
        'txtDayOfMonth
        '
        Me.txtDayOfMonth.Location = New System.Drawing.Point(73, 24)
        Me.txtDayOfMonth.Name = "txtDayOfMonth"
        Me.txtDayOfMonth.Size = New System.Drawing.Size(32, 21)
        Me.txtDayOfMonth.TabIndex = 2
        Me.txtDayOfMonth.Text = "1"
        Me.txtDayOfMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'frmPrgRisorse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 457)
        Me.Controls.Add(Me.uipPlan)
        Me.Controls.Add(Me.uipBottom)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimizeBox = False
        Me.Name = "frmPrgRisorse"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Definizione Risorse da Pianificare"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipBottom.ResumeLayout(False)
        Me.uipBottomContainer.ResumeLayout(False)
        CType(Me.uipPlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipPlan.ResumeLayout(False)
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        Me.uipMainContainer.ResumeLayout(False)
        Me.pnlReminder.ResumeLayout(False)
        Me.pnlReminder.PerformLayout()
        Me.pnlBtn.ResumeLayout(False)
        Me.pnlRecurrenceInfo.ResumeLayout(False)
        Me.pnlRecurrenceInfo.PerformLayout()
        Me.pnlTime.ResumeLayout(False)
        Me.pnlTime.PerformLayout()
        Me.pnlUtilizzo.ResumeLayout(False)
        Me.pnlUtilizzo.PerformLayout()
        Me.pnlInfo.ResumeLayout(False)
        CType(Me.uipRicorrenze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipRicorrenze.ResumeLayout(False)
        Me.uipRicorrenzeContainer.ResumeLayout(False)
        Me.grbRecurrenceRange.ResumeLayout(False)
        Me.grbRecurrenceRange.PerformLayout()
        Me.grbRipetizione.ResumeLayout(False)
        Me.grbRipetizione.PerformLayout()
        Me.grbDailyPattern.ResumeLayout(False)
        Me.grbDailyPattern.PerformLayout()
        Me.grbYearly.ResumeLayout(False)
        Me.grbYearly.PerformLayout()
        Me.grbWeekly.ResumeLayout(False)
        Me.grbWeekly.PerformLayout()
        Me.grbMonthly.ResumeLayout(False)
        Me.grbMonthly.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipBottom As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipBottomContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnChiudi As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ccEndTime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccStartTime As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccEndDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccStartDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents uipPlan As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents uipRicorrenze As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipRicorrenzeContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents pnlUtilizzo As System.Windows.Forms.Panel
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents pnlTime As System.Windows.Forms.Panel
    Friend WithEvents pnlRecurrenceInfo As System.Windows.Forms.Panel
    Friend WithEvents lblInfoRicorrenza As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlReminder As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtWeeklyInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtDayOfMonth As System.Windows.Forms.TextBox
    Friend WithEvents cboYearlyOccurrence As System.Windows.Forms.ComboBox
    Friend WithEvents txtYearlyDayOfMonth As System.Windows.Forms.TextBox
    Friend WithEvents cboYearlyDayOfWeek As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonthOfYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonthOfYearNth As System.Windows.Forms.ComboBox
    Friend WithEvents txtOccurrences As System.Windows.Forms.TextBox
    Friend WithEvents ccRecurrenceStart As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccRecurrenceEndDate As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents grbRipetizione As System.Windows.Forms.GroupBox
    Friend WithEvents grbYearly As System.Windows.Forms.GroupBox
    Friend WithEvents rdbYearly As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents rdbWeekly As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDaily As System.Windows.Forms.RadioButton
    Friend WithEvents rdbYearNth As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMonthOfYear As System.Windows.Forms.RadioButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents grbMonthly As System.Windows.Forms.GroupBox
    Friend WithEvents rdbMonthNth As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDayOfMonth As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMonthNthInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtMonthlyInterval As System.Windows.Forms.TextBox
    Friend WithEvents cboMonthlyDayWeek As System.Windows.Forms.ComboBox
    Friend WithEvents cboMonthlyOccurrence As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents grbWeekly As System.Windows.Forms.GroupBox
    Friend WithEvents chkSunday As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents chkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents chkThursday As System.Windows.Forms.CheckBox
    Friend WithEvents chkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonday As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents grbDailyPattern As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents rdbWeekDay As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDailyInterval As System.Windows.Forms.RadioButton
    Friend WithEvents txtDailyInterval As System.Windows.Forms.TextBox
    Friend WithEvents rdbWeekendDay As System.Windows.Forms.RadioButton
    Friend WithEvents grbRecurrenceRange As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rdbPatternEndDate As System.Windows.Forms.RadioButton
    Friend WithEvents rdbOccurrences As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNoEndDate As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pnlBtn As System.Windows.Forms.Panel
    Friend WithEvents btnRimuoviRicorrenza As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAggiungiRicorrenza As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmbRisorse As Janus.Windows.EditControls.UIComboBox
End Class
