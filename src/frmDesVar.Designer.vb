<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesVar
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
        Me.components = New System.ComponentModel.Container()
        Dim gridChiaviDesvar_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim gridDesVar_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDesVar))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uiPanelLeft = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelLeftContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.gridChiaviDesvar = New Janus.Windows.GridEX.GridEX()
        Me.uiPanelRight = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnChiudi = New Janus.Windows.EditControls.UIButton()
        Me.btnSalva = New Janus.Windows.EditControls.UIButton()
        Me.gridDesVar = New Janus.Windows.GridEX.GridEX()
        Me.DesvarBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet = New StatoAttivita.DataSet()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.DesvarTableAdapter = New StatoAttivita.DataSetTableAdapters.DesvarTableAdapter()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelLeft.SuspendLayout()
        Me.uiPanelLeftContainer.SuspendLayout()
        CType(Me.gridChiaviDesvar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelRight.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.gridDesVar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DesvarBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.AllowAutoHideAnimation = False
        Me.UiPanelManager1.AllowPanelDrag = False
        Me.UiPanelManager1.AllowPanelDrop = False
        Me.UiPanelManager1.AllowPanelResize = False
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.uiPanelLeft.Id = New System.Guid("00159d31-14be-4976-97ab-e2896e695252")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelLeft)
        Me.uiPanelRight.Id = New System.Guid("c3ffe059-1719-489f-b6ab-246ce62a9129")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelRight)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("c3ffe059-1719-489f-b6ab-246ce62a9129"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(713, 570), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("00159d31-14be-4976-97ab-e2896e695252"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(238, 570), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("00159d31-14be-4976-97ab-e2896e695252"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c3ffe059-1719-489f-b6ab-246ce62a9129"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelLeft
        '
        Me.uiPanelLeft.AllowResize = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelLeft.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelLeft.CaptionDisplayMode = Janus.Windows.UI.Dock.PanelCaptionDisplayMode.TextOnly
        Me.uiPanelLeft.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uiPanelLeft.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelLeft.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Window
        Me.uiPanelLeft.InnerContainer = Me.uiPanelLeftContainer
        Me.uiPanelLeft.Location = New System.Drawing.Point(3, 3)
        Me.uiPanelLeft.Name = "uiPanelLeft"
        Me.uiPanelLeft.Size = New System.Drawing.Size(238, 570)
        Me.uiPanelLeft.TabIndex = 4
        Me.uiPanelLeft.Text = "Seleziona Codice"
        '
        'uiPanelLeftContainer
        '
        Me.uiPanelLeftContainer.Controls.Add(Me.gridChiaviDesvar)
        Me.uiPanelLeftContainer.Location = New System.Drawing.Point(1, 23)
        Me.uiPanelLeftContainer.Name = "uiPanelLeftContainer"
        Me.uiPanelLeftContainer.Size = New System.Drawing.Size(232, 546)
        Me.uiPanelLeftContainer.TabIndex = 0
        '
        'gridChiaviDesvar
        '
        Me.gridChiaviDesvar.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gridChiaviDesvar.ColumnAutoResize = True
        Me.gridChiaviDesvar.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.False
        gridChiaviDesvar_DesignTimeLayout.LayoutString = resources.GetString("gridChiaviDesvar_DesignTimeLayout.LayoutString")
        Me.gridChiaviDesvar.DesignTimeLayout = gridChiaviDesvar_DesignTimeLayout
        Me.gridChiaviDesvar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridChiaviDesvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridChiaviDesvar.GroupByBoxVisible = False
        Me.gridChiaviDesvar.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridChiaviDesvar.Location = New System.Drawing.Point(0, 0)
        Me.gridChiaviDesvar.Name = "gridChiaviDesvar"
        Me.gridChiaviDesvar.Office2007CustomColor = System.Drawing.Color.SteelBlue
        Me.gridChiaviDesvar.Size = New System.Drawing.Size(232, 546)
        Me.gridChiaviDesvar.TabIndex = 1
        Me.gridChiaviDesvar.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'uiPanelRight
        '
        Me.uiPanelRight.AllowResize = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelRight.AutoHideButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelRight.CaptionVisible = Janus.Windows.UI.InheritableBoolean.True
        Me.uiPanelRight.CloseButtonVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.uiPanelRight.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Window
        Me.uiPanelRight.InnerContainer = Me.uiPanel0Container
        Me.uiPanelRight.Location = New System.Drawing.Point(241, 3)
        Me.uiPanelRight.Name = "uiPanelRight"
        Me.uiPanelRight.Size = New System.Drawing.Size(713, 570)
        Me.uiPanelRight.TabIndex = 4
        Me.uiPanelRight.Text = "Imposta Valori"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.btnChiudi)
        Me.uiPanel0Container.Controls.Add(Me.btnSalva)
        Me.uiPanel0Container.Controls.Add(Me.gridDesVar)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 23)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(711, 546)
        Me.uiPanel0Container.TabIndex = 0
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.Location = New System.Drawing.Point(605, 515)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(84, 23)
        Me.btnChiudi.TabIndex = 15
        Me.btnChiudi.Text = "Chiudi"
        Me.btnChiudi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Image = My.Resources.Resources.saveHS
        Me.btnSalva.Location = New System.Drawing.Point(515, 515)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(84, 23)
        Me.btnSalva.TabIndex = 14
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'gridDesVar
        '
        Me.gridDesVar.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridDesVar.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gridDesVar.ColumnAutoResize = True
        Me.gridDesVar.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DataSource
        Me.gridDesVar.DataSource = Me.DesvarBindingSource
        gridDesVar_DesignTimeLayout.LayoutString = resources.GetString("gridDesVar_DesignTimeLayout.LayoutString")
        Me.gridDesVar.DesignTimeLayout = gridDesVar_DesignTimeLayout
        Me.gridDesVar.Dock = System.Windows.Forms.DockStyle.Top
        Me.gridDesVar.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridDesVar.GroupByBoxVisible = False
        Me.gridDesVar.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gridDesVar.Location = New System.Drawing.Point(0, 0)
        Me.gridDesVar.Name = "gridDesVar"
        Me.gridDesVar.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.gridDesVar.Size = New System.Drawing.Size(711, 504)
        Me.gridDesVar.TabIndex = 13
        '
        'DesvarBindingSource
        '
        Me.DesvarBindingSource.DataMember = "Desvar"
        Me.DesvarBindingSource.DataSource = Me.DataSet
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "DataSet"
        Me.DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'DesvarTableAdapter
        '
        Me.DesvarTableAdapter.ClearBeforeFill = True
        '
        'frmDesVar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(957, 576)
        Me.Controls.Add(Me.uiPanelRight)
        Me.Controls.Add(Me.uiPanelLeft)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDesVar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Definizioni dei campi a tendina"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelLeft.ResumeLayout(False)
        Me.uiPanelLeftContainer.ResumeLayout(False)
        CType(Me.gridChiaviDesvar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelRight.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.gridDesVar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DesvarBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uiPanelRight As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uiPanelLeft As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelLeftContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents gridChiaviDesvar As Janus.Windows.GridEX.GridEX
    Friend WithEvents DesvarBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents gridDesVar As Janus.Windows.GridEX.GridEX
    Friend WithEvents DataSet As StatoAttivita.DataSet
    Friend WithEvents DesvarTableAdapter As StatoAttivita.DataSetTableAdapters.DesvarTableAdapter
    Friend WithEvents btnChiudi As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
End Class
