<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchedulaAttivita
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
        Dim RisorsaLabel As System.Windows.Forms.Label
        Dim DataInizioPrevistaLabel As System.Windows.Forms.Label
        Dim DataFinePrevistaLabel As System.Windows.Forms.Label
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim cmbRisorsaPrg_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchedulaAttivita))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.lblDurata = New System.Windows.Forms.Label()
        Me.cmbRisorsaPrg = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.ccFinePrg = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.lblLavoro = New System.Windows.Forms.Label()
        Me.ccInizioPrg = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        RisorsaLabel = New System.Windows.Forms.Label()
        DataInizioPrevistaLabel = New System.Windows.Forms.Label()
        DataFinePrevistaLabel = New System.Windows.Forms.Label()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        Me.uipMainContainer.SuspendLayout()
        CType(Me.cmbRisorsaPrg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RisorsaLabel
        '
        RisorsaLabel.AutoSize = True
        RisorsaLabel.BackColor = System.Drawing.Color.Transparent
        RisorsaLabel.Location = New System.Drawing.Point(30, 116)
        RisorsaLabel.Name = "RisorsaLabel"
        RisorsaLabel.Size = New System.Drawing.Size(58, 16)
        RisorsaLabel.TabIndex = 13
        RisorsaLabel.Text = "Risorsa:"
        '
        'DataInizioPrevistaLabel
        '
        DataInizioPrevistaLabel.AutoSize = True
        DataInizioPrevistaLabel.BackColor = System.Drawing.Color.Transparent
        DataInizioPrevistaLabel.Location = New System.Drawing.Point(30, 152)
        DataInizioPrevistaLabel.Name = "DataInizioPrevistaLabel"
        DataInizioPrevistaLabel.Size = New System.Drawing.Size(125, 16)
        DataInizioPrevistaLabel.TabIndex = 15
        DataInizioPrevistaLabel.Text = "Data Inizio Prevista:"
        '
        'DataFinePrevistaLabel
        '
        DataFinePrevistaLabel.AutoSize = True
        DataFinePrevistaLabel.BackColor = System.Drawing.Color.Transparent
        DataFinePrevistaLabel.Location = New System.Drawing.Point(30, 188)
        DataFinePrevistaLabel.Name = "DataFinePrevistaLabel"
        DataFinePrevistaLabel.Size = New System.Drawing.Size(121, 16)
        DataFinePrevistaLabel.TabIndex = 17
        DataFinePrevistaLabel.Text = "Data Fine Prevista:"
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ContainerPanel
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipMain.Id = New System.Guid("38c1e1cd-17f0-4bc7-9d97-4239b02454a6")
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("38c1e1cd-17f0-4bc7-9d97-4239b02454a6"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(462, 328), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("38c1e1cd-17f0-4bc7-9d97-4239b02454a6"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMain.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ContainerPanel
        Me.uipMain.InnerContainer = Me.uipMainContainer
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Margin = New System.Windows.Forms.Padding(4)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(462, 328)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        '
        'uipMainContainer
        '
        Me.uipMainContainer.Controls.Add(Me.lblDurata)
        Me.uipMainContainer.Controls.Add(Me.cmbRisorsaPrg)
        Me.uipMainContainer.Controls.Add(Me.ccFinePrg)
        Me.uipMainContainer.Controls.Add(Me.lblLavoro)
        Me.uipMainContainer.Controls.Add(RisorsaLabel)
        Me.uipMainContainer.Controls.Add(Me.ccInizioPrg)
        Me.uipMainContainer.Controls.Add(Me.btnAnnulla)
        Me.uipMainContainer.Controls.Add(DataInizioPrevistaLabel)
        Me.uipMainContainer.Controls.Add(Me.btnOK)
        Me.uipMainContainer.Controls.Add(DataFinePrevistaLabel)
        Me.uipMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipMainContainer.Margin = New System.Windows.Forms.Padding(4)
        Me.uipMainContainer.Name = "uipMainContainer"
        Me.uipMainContainer.Size = New System.Drawing.Size(460, 326)
        Me.uipMainContainer.TabIndex = 0
        '
        'lblDurata
        '
        Me.lblDurata.AutoSize = True
        Me.lblDurata.BackColor = System.Drawing.Color.Transparent
        Me.lblDurata.Location = New System.Drawing.Point(261, 226)
        Me.lblDurata.Name = "lblDurata"
        Me.lblDurata.Size = New System.Drawing.Size(48, 16)
        Me.lblDurata.TabIndex = 34
        Me.lblDurata.Text = "Durata"
        '
        'cmbRisorsaPrg
        '
        Me.cmbRisorsaPrg.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbRisorsaPrg_DesignTimeLayout.LayoutString = resources.GetString("cmbRisorsaPrg_DesignTimeLayout.LayoutString")
        Me.cmbRisorsaPrg.DesignTimeLayout = cmbRisorsaPrg_DesignTimeLayout
        Me.cmbRisorsaPrg.DisplayMember = "Nome"
        Me.cmbRisorsaPrg.Location = New System.Drawing.Point(133, 110)
        Me.cmbRisorsaPrg.Name = "cmbRisorsaPrg"
        Me.cmbRisorsaPrg.SelectedIndex = -1
        Me.cmbRisorsaPrg.SelectedItem = Nothing
        Me.cmbRisorsaPrg.Size = New System.Drawing.Size(266, 22)
        Me.cmbRisorsaPrg.TabIndex = 0
        Me.cmbRisorsaPrg.ValueMember = "ID"
        '
        'ccFinePrg
        '
        Me.ccFinePrg.BorderStyle = Janus.Windows.CalendarCombo.BorderStyle.Flat
        Me.ccFinePrg.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.ccFinePrg.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.ccFinePrg.DropDownCalendar.Name = ""
        Me.ccFinePrg.IsNullDate = True
        Me.ccFinePrg.Location = New System.Drawing.Point(264, 182)
        Me.ccFinePrg.Name = "ccFinePrg"
        Me.ccFinePrg.Nullable = True
        Me.ccFinePrg.NullButtonText = "Nessuna"
        Me.ccFinePrg.Size = New System.Drawing.Size(135, 22)
        Me.ccFinePrg.TabIndex = 2
        Me.ccFinePrg.TabStop = False
        '
        'lblLavoro
        '
        Me.lblLavoro.BackColor = System.Drawing.Color.Transparent
        Me.lblLavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLavoro.Location = New System.Drawing.Point(33, 21)
        Me.lblLavoro.Name = "lblLavoro"
        Me.lblLavoro.Size = New System.Drawing.Size(366, 65)
        Me.lblLavoro.TabIndex = 33
        Me.lblLavoro.Text = "Lavoro"
        Me.lblLavoro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ccInizioPrg
        '
        Me.ccInizioPrg.BorderStyle = Janus.Windows.CalendarCombo.BorderStyle.Flat
        Me.ccInizioPrg.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.ccInizioPrg.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Custom
        '
        '
        '
        Me.ccInizioPrg.DropDownCalendar.Name = ""
        Me.ccInizioPrg.IsNullDate = True
        Me.ccInizioPrg.Location = New System.Drawing.Point(264, 146)
        Me.ccInizioPrg.Name = "ccInizioPrg"
        Me.ccInizioPrg.Nullable = True
        Me.ccInizioPrg.NullButtonText = "Nessuna"
        Me.ccInizioPrg.ShowNullButton = True
        Me.ccInizioPrg.Size = New System.Drawing.Size(135, 22)
        Me.ccInizioPrg.TabIndex = 1
        Me.ccInizioPrg.TodayButtonText = "Oggi"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(334, 272)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(96, 31)
        Me.btnAnnulla.TabIndex = 31
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.VisualStudio2008
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = Global.StatoAttivita.My.Resources.Resources.EditTableHS
        Me.btnOK.Location = New System.Drawing.Point(232, 272)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(96, 31)
        Me.btnOK.TabIndex = 30
        Me.btnOK.Text = "Modifica"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.VisualStudio2008
        Me.btnOK.VisualStyleManager = Me.VisualStyleManager1
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'frmSchedulaAttivita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 334)
        Me.Controls.Add(Me.uipMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSchedulaAttivita"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Programma Attività"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        Me.uipMainContainer.ResumeLayout(False)
        Me.uipMainContainer.PerformLayout()
        CType(Me.cmbRisorsaPrg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents cmbRisorsaPrg As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents ccFinePrg As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccInizioPrg As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblLavoro As System.Windows.Forms.Label
    Friend WithEvents lblDurata As System.Windows.Forms.Label

End Class
