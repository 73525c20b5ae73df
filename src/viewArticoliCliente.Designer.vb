<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewArticoliCliente
    Inherits viewBase

    'Form-Overrider sostituisce il metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewArticoliCliente))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim JanusLayoutReference1 As Janus.Windows.Common.Layouts.JanusLayoutReference = New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column0.ButtonImage")
        Me.Label3 = New System.Windows.Forms.Label
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.edBarcode = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox
        Me.comboArticolo = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.comboCliente = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.lblCliente = New System.Windows.Forms.Label
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.gridArticoli = New Janus.Windows.GridEX.GridEX
        Me.ArticoliconBarcodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArticoliCF = New StatoAttivita.ArticoliCF
        Me.ArticoliBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArticoliTableAdapter = New StatoAttivita.ArticoliCFTableAdapters.ArticoliTableAdapter
        Me.TableAdapterManager = New StatoAttivita.ArticoliCFTableAdapters.TableAdapterManager
        Me.ArticoliconBarcodeTableAdapter = New StatoAttivita.ArticoliCFTableAdapters.ArticoliconBarcodeTableAdapter
        Me.btnAggiungi = New Janus.Windows.EditControls.UIButton
        Me.edBarcodeA = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.comboArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.gridArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliconBarcodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.AllowPanelDrag = True
        Me.UiPanelManager1.AllowPanelDrop = True
        Me.UiPanelManager1.AllowPanelResize = True
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.ActiveCaption
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Maximize
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Panel
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ControlContainer
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uipMain
        '
        Me.uipMain.Id = New System.Guid("504e8004-49bc-45a5-aba2-4bf01bf55b48")
        Me.uipMain.StaticGroup = True
        Me.uiPanel0.Id = New System.Guid("cb73a257-41af-4b6d-b70a-0a5daf08179c")
        Me.uipMain.Panels.Add(Me.uiPanel0)
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.uipMain.Panels.Add(Me.uiPanelProva)
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("504e8004-49bc-45a5-aba2-4bf01bf55b48"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(778, 413), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("cb73a257-41af-4b6d-b70a-0a5daf08179c"), New System.Guid("504e8004-49bc-45a5-aba2-4bf01bf55b48"), 279, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Guid("504e8004-49bc-45a5-aba2-4bf01bf55b48"), 130, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("b86ea38e-7803-4241-9333-87516de182af"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f6877a6a-5cfd-4473-9f1a-c1e6eeb8a9cf"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("504e8004-49bc-45a5-aba2-4bf01bf55b48"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("cb73a257-41af-4b6d-b70a-0a5daf08179c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("c9752c54-44b4-4caf-be00-9e347159db2a"), Janus.Windows.UI.Dock.PanelGroupStyle.Office, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.AllowResize = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uiPanelProva.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiPanelProva.Location = New System.Drawing.Point(0, 283)
        Me.uiPanelProva.Size = New System.Drawing.Size(778, 130)
        Me.uiPanelProva.Text = "crea/aggiungi etichetta"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.edBarcodeA)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label4)
        Me.uiPanelProvaContainer.Controls.Add(Me.btnAggiungi)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label3)
        Me.uiPanelProvaContainer.Controls.Add(Me.edBarcode)
        Me.uiPanelProvaContainer.Controls.Add(Me.edDescrizione)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label2)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label1)
        Me.uiPanelProvaContainer.Controls.Add(Me.comboArticolo)
        Me.uiPanelProvaContainer.Controls.Add(Me.lblCliente)
        Me.uiPanelProvaContainer.Controls.Add(Me.comboCliente)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(776, 106)
        '
        'Label3
        '
        Me.Label3.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(313, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Descrizione"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'Label2
        '
        Me.Label2.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "da Barcode"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edBarcode
        '
        Me.edBarcode.Location = New System.Drawing.Point(75, 74)
        Me.edBarcode.Name = "edBarcode"
        Me.edBarcode.Size = New System.Drawing.Size(233, 21)
        Me.edBarcode.TabIndex = 3
        Me.edBarcode.VisualStyleManager = Me.VisualStyleManager1
        '
        'edDescrizione
        '
        Me.edDescrizione.Location = New System.Drawing.Point(375, 41)
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.ReadOnly = True
        Me.edDescrizione.Size = New System.Drawing.Size(386, 21)
        Me.edDescrizione.TabIndex = 2
        Me.edDescrizione.TabStop = False
        Me.edDescrizione.VisualStyleManager = Me.VisualStyleManager1
        '
        'comboArticolo
        '
        Me.comboArticolo.AutoComplete = False
        GridEXLayout1.LayoutString = resources.GetString("comboArticolo_DesignTimeLayout.LayoutString")
        Me.comboArticolo.DesignTimeLayout = GridEXLayout1
        Me.comboArticolo.DisplayMember = "codice"
        Me.comboArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboArticolo.Location = New System.Drawing.Point(75, 42)
        Me.comboArticolo.Name = "comboArticolo"
        Me.comboArticolo.SelectedIndex = -1
        Me.comboArticolo.SelectedItem = Nothing
        Me.comboArticolo.Size = New System.Drawing.Size(232, 20)
        Me.comboArticolo.TabIndex = 1
        Me.comboArticolo.ValueMember = "idarticolo"
        Me.comboArticolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label1
        '
        Me.Label1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Articolo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboCliente
        '
        Me.comboCliente.AutoComplete = False
        GridEXLayout2.LayoutString = resources.GetString("comboCliente_DesignTimeLayout.LayoutString")
        Me.comboCliente.DesignTimeLayout = GridEXLayout2
        Me.comboCliente.DisplayMember = "RagioneSociale"
        Me.comboCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCliente.Location = New System.Drawing.Point(75, 9)
        Me.comboCliente.Name = "comboCliente"
        Me.comboCliente.SelectedIndex = -1
        Me.comboCliente.SelectedItem = Nothing
        Me.comboCliente.Size = New System.Drawing.Size(686, 20)
        Me.comboCliente.TabIndex = 0
        Me.comboCliente.ValueMember = "IDCliente"
        Me.comboCliente.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblCliente
        '
        Me.lblCliente.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblCliente.AutoSize = True
        Me.lblCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(15, 13)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(40, 13)
        Me.lblCliente.TabIndex = 22
        Me.lblCliente.Text = "Cliente"
        Me.lblCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(778, 413)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        Me.uipMain.Controls.SetChildIndex(Me.uiPanelProva, 0)
        Me.uipMain.Controls.SetChildIndex(Me.uiPanel0, 0)
        '
        'uiPanel0
        '
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(0, 0)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(778, 279)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Lista Etichette"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.gridArticoli)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 23)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(776, 255)
        Me.uiPanel0Container.TabIndex = 0
        '
        'gridArticoli
        '
        Me.gridArticoli.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridArticoli.BuiltInTextsData = "<LocalizableData ID=""LocalizableStrings"" Collection=""true""><GroupByBoxInfo>Tras" & _
            "cina qi l'intestazione per raggruppare per la colonna</GroupByBoxInfo></Localizab" & _
            "leData>"
        Me.gridArticoli.ColumnAutoResize = True
        Me.gridArticoli.DataSource = Me.ArticoliconBarcodeBindingSource
        JanusLayoutReference1.Instance = resources.GetObject("gridArticoli_DesignTimeLayout_Reference_0.Instance")
        GridEXLayout3.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {JanusLayoutReference1})
        GridEXLayout3.LayoutString = resources.GetString("gridArticoli_DesignTimeLayout.LayoutString")
        Me.gridArticoli.DesignTimeLayout = GridEXLayout3
        Me.gridArticoli.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridArticoli.DynamicFiltering = True
        Me.gridArticoli.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gridArticoli.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionalOperator
        Me.gridArticoli.Location = New System.Drawing.Point(0, 0)
        Me.gridArticoli.Name = "gridArticoli"
        Me.gridArticoli.Size = New System.Drawing.Size(776, 255)
        Me.gridArticoli.TabIndex = 5
        Me.gridArticoli.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridArticoli.VisualStyleManager = Me.VisualStyleManager1
        '
        'ArticoliconBarcodeBindingSource
        '
        Me.ArticoliconBarcodeBindingSource.DataMember = "ArticoliconBarcode"
        Me.ArticoliconBarcodeBindingSource.DataSource = Me.ArticoliCF
        '
        'ArticoliCF
        '
        Me.ArticoliCF.DataSetName = "ArticoliCF"
        Me.ArticoliCF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ArticoliBindingSource
        '
        Me.ArticoliBindingSource.DataMember = "Articoli"
        Me.ArticoliBindingSource.DataSource = Me.ArticoliCF
        '
        'ArticoliTableAdapter
        '
        Me.ArticoliTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.ArticoliTableAdapter = Me.ArticoliTableAdapter
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.UpdateOrder = StatoAttivita.ArticoliCFTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'ArticoliconBarcodeTableAdapter
        '
        Me.ArticoliconBarcodeTableAdapter.ClearBeforeFill = True
        '
        'btnAggiungi
        '
        Me.btnAggiungi.Location = New System.Drawing.Point(647, 74)
        Me.btnAggiungi.Name = "btnAggiungi"
        Me.btnAggiungi.Size = New System.Drawing.Size(75, 23)
        Me.btnAggiungi.TabIndex = 5
        Me.btnAggiungi.Text = "Aggiungi"
        Me.btnAggiungi.VisualStyleManager = Me.VisualStyleManager1
        '
        'edBarcodeA
        '
        Me.edBarcodeA.Location = New System.Drawing.Point(375, 74)
        Me.edBarcodeA.Name = "edBarcodeA"
        Me.edBarcodeA.Size = New System.Drawing.Size(233, 21)
        Me.edBarcodeA.TabIndex = 4
        Me.edBarcodeA.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(313, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "a Barcode"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'viewArticoliCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Controls.Add(Me.uipMain)
        Me.Name = "viewArticoliCliente"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        Me.uiPanelProvaContainer.PerformLayout()
        CType(Me.comboArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.gridArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliconBarcodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliCF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents comboArticolo As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboCliente As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents edBarcode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents gridArticoli As Janus.Windows.GridEX.GridEX
    Friend WithEvents ArticoliconBarcodeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArticoliCF As StatoAttivita.ArticoliCF
    Friend WithEvents ArticoliBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArticoliTableAdapter As StatoAttivita.ArticoliCFTableAdapters.ArticoliTableAdapter
    Friend WithEvents TableAdapterManager As StatoAttivita.ArticoliCFTableAdapters.TableAdapterManager
    Friend WithEvents ArticoliconBarcodeTableAdapter As StatoAttivita.ArticoliCFTableAdapters.ArticoliconBarcodeTableAdapter
    Friend WithEvents btnAggiungi As Janus.Windows.EditControls.UIButton
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents edBarcodeA As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
