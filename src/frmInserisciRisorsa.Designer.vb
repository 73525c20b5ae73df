<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInserisciRisorsa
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

    'Richiesto da Progettazione Windows
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows
    'Può essere modificata in Progettazione Windows.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Scheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim TipoRisorsaLabel As System.Windows.Forms.Label
        Dim QtaLabel As System.Windows.Forms.Label
        Dim DurataLabel As System.Windows.Forms.Label
        Dim LavorazioneLabel As System.Windows.Forms.Label
        Dim RisorsaLabel As System.Windows.Forms.Label
        Dim DataInizioPrevistaLabel As System.Windows.Forms.Label
        Dim DataFinePrevistaLabel As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInserisciRisorsa))
        Dim cmbRisorsaPrg_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim cmbLavorazione_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim cmbTipoRisorsa_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanel
        Me.uipMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.edOre = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.gbPlanning = New Janus.Windows.EditControls.UIGroupBox
        Me.cmbRisorsaPrg = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.ccFinePrg = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.ccInizioPrg = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.cmbLavorazione = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.cmbTipoRisorsa = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.edMinuti = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.edQta = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.btnOK = New Janus.Windows.EditControls.UIButton
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        TipoRisorsaLabel = New System.Windows.Forms.Label
        QtaLabel = New System.Windows.Forms.Label
        DurataLabel = New System.Windows.Forms.Label
        LavorazioneLabel = New System.Windows.Forms.Label
        RisorsaLabel = New System.Windows.Forms.Label
        DataInizioPrevistaLabel = New System.Windows.Forms.Label
        DataFinePrevistaLabel = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        Me.uipMainContainer.SuspendLayout()
        CType(Me.gbPlanning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPlanning.SuspendLayout()
        CType(Me.cmbRisorsaPrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLavorazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoRisorsa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TipoRisorsaLabel
        '
        TipoRisorsaLabel.AutoSize = True
        TipoRisorsaLabel.BackColor = System.Drawing.Color.Transparent
        TipoRisorsaLabel.Location = New System.Drawing.Point(45, 32)
        TipoRisorsaLabel.Name = "TipoRisorsaLabel"
        TipoRisorsaLabel.Size = New System.Drawing.Size(89, 16)
        TipoRisorsaLabel.TabIndex = 5
        TipoRisorsaLabel.Text = "Tipo Risorsa:"
        '
        'QtaLabel
        '
        QtaLabel.AutoSize = True
        QtaLabel.BackColor = System.Drawing.Color.Transparent
        QtaLabel.Location = New System.Drawing.Point(45, 102)
        QtaLabel.Name = "QtaLabel"
        QtaLabel.Size = New System.Drawing.Size(35, 16)
        QtaLabel.TabIndex = 7
        QtaLabel.Text = "Q.tà:"
        '
        'DurataLabel
        '
        DurataLabel.AutoSize = True
        DurataLabel.BackColor = System.Drawing.Color.Transparent
        DurataLabel.Location = New System.Drawing.Point(46, 137)
        DurataLabel.Name = "DurataLabel"
        DurataLabel.Size = New System.Drawing.Size(110, 16)
        DurataLabel.TabIndex = 9
        DurataLabel.Text = "Tempo (ore:min):"
        '
        'LavorazioneLabel
        '
        LavorazioneLabel.AutoSize = True
        LavorazioneLabel.BackColor = System.Drawing.Color.Transparent
        LavorazioneLabel.Location = New System.Drawing.Point(45, 67)
        LavorazioneLabel.Name = "LavorazioneLabel"
        LavorazioneLabel.Size = New System.Drawing.Size(85, 16)
        LavorazioneLabel.TabIndex = 11
        LavorazioneLabel.Text = "Lavorazione:"
        '
        'RisorsaLabel
        '
        RisorsaLabel.AutoSize = True
        RisorsaLabel.BackColor = System.Drawing.Color.Transparent
        RisorsaLabel.Location = New System.Drawing.Point(32, 33)
        RisorsaLabel.Name = "RisorsaLabel"
        RisorsaLabel.Size = New System.Drawing.Size(58, 16)
        RisorsaLabel.TabIndex = 13
        RisorsaLabel.Text = "Risorsa:"
        '
        'DataInizioPrevistaLabel
        '
        DataInizioPrevistaLabel.AutoSize = True
        DataInizioPrevistaLabel.BackColor = System.Drawing.Color.Transparent
        DataInizioPrevistaLabel.Location = New System.Drawing.Point(32, 69)
        DataInizioPrevistaLabel.Name = "DataInizioPrevistaLabel"
        DataInizioPrevistaLabel.Size = New System.Drawing.Size(125, 16)
        DataInizioPrevistaLabel.TabIndex = 15
        DataInizioPrevistaLabel.Text = "Data Inizio Prevista:"
        '
        'DataFinePrevistaLabel
        '
        DataFinePrevistaLabel.AutoSize = True
        DataFinePrevistaLabel.BackColor = System.Drawing.Color.Transparent
        DataFinePrevistaLabel.Location = New System.Drawing.Point(32, 105)
        DataFinePrevistaLabel.Name = "DataFinePrevistaLabel"
        DataFinePrevistaLabel.Size = New System.Drawing.Size(121, 16)
        DataFinePrevistaLabel.TabIndex = 17
        DataFinePrevistaLabel.Text = "Data Fine Prevista:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Location = New System.Drawing.Point(370, 134)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(11, 16)
        Label1.TabIndex = 4
        Label1.Text = ":"
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipMain
        '
        Me.uipMain.Id = New System.Guid("9ef2157b-9cb1-4d6b-8c8f-b27bb458c819")
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("9ef2157b-9cb1-4d6b-8c8f-b27bb458c819"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(462, 387), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("9ef2157b-9cb1-4d6b-8c8f-b27bb458c819"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        Scheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme1.Name = "Scheme0"
        Scheme1.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme1)
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMain.InnerContainer = Me.uipMainContainer
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(462, 387)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        '
        'uipMainContainer
        '
        Me.uipMainContainer.Controls.Add(Label1)
        Me.uipMainContainer.Controls.Add(Me.edOre)
        Me.uipMainContainer.Controls.Add(Me.gbPlanning)
        Me.uipMainContainer.Controls.Add(Me.cmbLavorazione)
        Me.uipMainContainer.Controls.Add(Me.cmbTipoRisorsa)
        Me.uipMainContainer.Controls.Add(Me.edMinuti)
        Me.uipMainContainer.Controls.Add(Me.edQta)
        Me.uipMainContainer.Controls.Add(Me.btnAnnulla)
        Me.uipMainContainer.Controls.Add(Me.btnOK)
        Me.uipMainContainer.Controls.Add(TipoRisorsaLabel)
        Me.uipMainContainer.Controls.Add(QtaLabel)
        Me.uipMainContainer.Controls.Add(DurataLabel)
        Me.uipMainContainer.Controls.Add(LavorazioneLabel)
        Me.uipMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipMainContainer.Name = "uipMainContainer"
        Me.uipMainContainer.Size = New System.Drawing.Size(460, 385)
        Me.uipMainContainer.TabIndex = 0
        '
        'edOre
        '
        Me.edOre.DecimalDigits = 0
        Me.edOre.FormatString = "n0"
        Me.edOre.Location = New System.Drawing.Point(337, 131)
        Me.edOre.MaxLength = 2
        Me.edOre.Name = "edOre"
        Me.edOre.Size = New System.Drawing.Size(30, 22)
        Me.edOre.TabIndex = 3
        Me.edOre.Text = "0"
        Me.edOre.Value = CType(0, Byte)
        Me.edOre.ValueType = Janus.Windows.GridEX.NumericEditValueType.FloatValue
        '
        'gbPlanning
        '
        Me.gbPlanning.BackColor = System.Drawing.Color.Transparent
        Me.gbPlanning.Controls.Add(Me.cmbRisorsaPrg)
        Me.gbPlanning.Controls.Add(Me.ccFinePrg)
        Me.gbPlanning.Controls.Add(RisorsaLabel)
        Me.gbPlanning.Controls.Add(Me.ccInizioPrg)
        Me.gbPlanning.Controls.Add(DataInizioPrevistaLabel)
        Me.gbPlanning.Controls.Add(DataFinePrevistaLabel)
        Me.gbPlanning.Location = New System.Drawing.Point(14, 177)
        Me.gbPlanning.Name = "gbPlanning"
        Me.gbPlanning.Size = New System.Drawing.Size(432, 136)
        Me.gbPlanning.TabIndex = 29
        Me.gbPlanning.Text = "Programmazione"
        '
        'cmbRisorsaPrg
        '
        Me.cmbRisorsaPrg.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbRisorsaPrg_DesignTimeLayout.LayoutString = resources.GetString("cmbRisorsaPrg_DesignTimeLayout.LayoutString")
        Me.cmbRisorsaPrg.DesignTimeLayout = cmbRisorsaPrg_DesignTimeLayout
        Me.cmbRisorsaPrg.DisplayMember = "Nome"
        Me.cmbRisorsaPrg.Location = New System.Drawing.Point(135, 27)
        Me.cmbRisorsaPrg.Name = "cmbRisorsaPrg"
        Me.cmbRisorsaPrg.SelectedIndex = -1
        Me.cmbRisorsaPrg.SelectedItem = Nothing
        Me.cmbRisorsaPrg.Size = New System.Drawing.Size(266, 22)
        Me.cmbRisorsaPrg.TabIndex = 0
        Me.cmbRisorsaPrg.ValueMember = "ID"
        '
        'ccFinePrg
        '
        Me.ccFinePrg.BorderStyle = Janus.Windows.CalendarCombo.BorderStyle.None
        Me.ccFinePrg.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.ccFinePrg.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.ccFinePrg.DropDownCalendar.Name = ""
        Me.ccFinePrg.IsNullDate = True
        Me.ccFinePrg.Location = New System.Drawing.Point(266, 99)
        Me.ccFinePrg.Name = "ccFinePrg"
        Me.ccFinePrg.Nullable = True
        Me.ccFinePrg.NullButtonText = "Nessuna"
        Me.ccFinePrg.ReadOnly = True
        Me.ccFinePrg.Size = New System.Drawing.Size(135, 22)
        Me.ccFinePrg.TabIndex = 2
        Me.ccFinePrg.TabStop = False
        '
        'ccInizioPrg
        '
        Me.ccInizioPrg.BorderStyle = Janus.Windows.CalendarCombo.BorderStyle.None
        Me.ccInizioPrg.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.ccInizioPrg.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        Me.ccInizioPrg.DropDownCalendar.Name = ""
        Me.ccInizioPrg.IsNullDate = True
        Me.ccInizioPrg.Location = New System.Drawing.Point(266, 63)
        Me.ccInizioPrg.Name = "ccInizioPrg"
        Me.ccInizioPrg.Nullable = True
        Me.ccInizioPrg.NullButtonText = "Nessuna"
        Me.ccInizioPrg.ShowNullButton = True
        Me.ccInizioPrg.Size = New System.Drawing.Size(135, 22)
        Me.ccInizioPrg.TabIndex = 1
        Me.ccInizioPrg.TodayButtonText = "Oggi"
        '
        'cmbLavorazione
        '
        Me.cmbLavorazione.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbLavorazione_DesignTimeLayout.LayoutString = resources.GetString("cmbLavorazione_DesignTimeLayout.LayoutString")
        Me.cmbLavorazione.DesignTimeLayout = cmbLavorazione_DesignTimeLayout
        Me.cmbLavorazione.DisplayMember = "Descrizione"
        Me.cmbLavorazione.Location = New System.Drawing.Point(148, 61)
        Me.cmbLavorazione.Name = "cmbLavorazione"
        Me.cmbLavorazione.SelectedIndex = -1
        Me.cmbLavorazione.SelectedItem = Nothing
        Me.cmbLavorazione.Size = New System.Drawing.Size(266, 22)
        Me.cmbLavorazione.TabIndex = 1
        Me.cmbLavorazione.ValueMember = "Codice"
        '
        'cmbTipoRisorsa
        '
        Me.cmbTipoRisorsa.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbTipoRisorsa_DesignTimeLayout.LayoutString = resources.GetString("cmbTipoRisorsa_DesignTimeLayout.LayoutString")
        Me.cmbTipoRisorsa.DesignTimeLayout = cmbTipoRisorsa_DesignTimeLayout
        Me.cmbTipoRisorsa.DisplayMember = "Descrizione"
        Me.cmbTipoRisorsa.Location = New System.Drawing.Point(148, 26)
        Me.cmbTipoRisorsa.Name = "cmbTipoRisorsa"
        Me.cmbTipoRisorsa.SelectedIndex = -1
        Me.cmbTipoRisorsa.SelectedItem = Nothing
        Me.cmbTipoRisorsa.Size = New System.Drawing.Size(266, 22)
        Me.cmbTipoRisorsa.TabIndex = 0
        Me.cmbTipoRisorsa.ValueMember = "Codice"
        '
        'edMinuti
        '
        Me.edMinuti.DecimalDigits = 0
        Me.edMinuti.FormatString = "n0"
        Me.edMinuti.Location = New System.Drawing.Point(384, 131)
        Me.edMinuti.MaxLength = 2
        Me.edMinuti.Name = "edMinuti"
        Me.edMinuti.Size = New System.Drawing.Size(30, 22)
        Me.edMinuti.TabIndex = 23
        Me.edMinuti.Text = "0"
        Me.edMinuti.Value = CType(0, Byte)
        Me.edMinuti.ValueType = Janus.Windows.GridEX.NumericEditValueType.FloatValue
        '
        'edQta
        '
        Me.edQta.DecimalDigits = 0
        Me.edQta.Location = New System.Drawing.Point(280, 96)
        Me.edQta.Name = "edQta"
        Me.edQta.Size = New System.Drawing.Size(134, 22)
        Me.edQta.TabIndex = 2
        Me.edQta.Text = "0"
        Me.edQta.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(350, 335)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(96, 31)
        Me.btnAnnulla.TabIndex = 6
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = Global.StatoAttivita.My.Resources.Resources.AddTableHS
        Me.btnOK.Location = New System.Drawing.Point(248, 335)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 31)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "Inserisci"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Me.btnOK.VisualStyleManager = Me.VisualStyleManager1
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'frmInserisciRisorsa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 393)
        Me.Controls.Add(Me.uipMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInserisciRisorsa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inserisci Risorsa"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        Me.uipMainContainer.ResumeLayout(False)
        Me.uipMainContainer.PerformLayout()
        CType(Me.gbPlanning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPlanning.ResumeLayout(False)
        Me.gbPlanning.PerformLayout()
        CType(Me.cmbRisorsaPrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLavorazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoRisorsa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents edMinuti As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents edQta As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents ccFinePrg As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccInizioPrg As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cmbRisorsaPrg As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents cmbLavorazione As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents cmbTipoRisorsa As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents gbPlanning As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents edOre As Janus.Windows.GridEX.EditControls.NumericEditBox
End Class
