<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmArticoloCF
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
        Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim comboArticolo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticoloCF))
        Dim comboCliente_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim gridBarcode_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim gridBarcode_DesignTimeLayout_Reference_0 As Janus.Windows.Common.Layouts.JanusLayoutReference = New Janus.Windows.Common.Layouts.JanusLayoutReference("GridEXLayoutData.RootTable.Columns.Column3.ButtonImage")
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnCancella = New Janus.Windows.EditControls.UIButton()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.btnSalva = New Janus.Windows.EditControls.UIButton()
        Me.UiTabArticolo = New Janus.Windows.UI.Tab.UITab()
        Me.uiTabDatiArticolo = New Janus.Windows.UI.Tab.UITabPage()
        Me.btnAddBarcode = New Janus.Windows.EditControls.UIButton()
        Me.edBarcode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.comboArticolo = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.comboCliente = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.gridBarcode = New Janus.Windows.GridEX.GridEX()
        Me.BarcodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArticoliCF = New StatoAttivita.ArticoliCF()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.BarcodeTableAdapter = New StatoAttivita.ArticoliCFTableAdapters.BarcodeTableAdapter()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.UiTabArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabArticolo.SuspendLayout()
        Me.uiTabDatiArticolo.SuspendLayout()
        CType(Me.comboArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanel0.Id = New System.Guid("a87b91ec-0ba9-47f5-a217-e582ce8fcd1c")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        '
        '_Design 
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("a87b91ec-0ba9-47f5-a217-e582ce8fcd1c"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(586, 470), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a87b91ec-0ba9-47f5-a217-e582ce8fcd1c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        Scheme0.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme0.Name = "Scheme0"
        Scheme0.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[True]
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormBorder
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(586, 470)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.btnCancella)
        Me.uiPanel0Container.Controls.Add(Me.btnAnnulla)
        Me.uiPanel0Container.Controls.Add(Me.btnSalva)
        Me.uiPanel0Container.Controls.Add(Me.UiTabArticolo)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(584, 468)
        Me.uiPanel0Container.TabIndex = 0
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Image = My.Resources.Resources.DeleteHS
        Me.btnCancella.Location = New System.Drawing.Point(396, 437)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(84, 23)
        Me.btnCancella.TabIndex = 1
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnCancella.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(486, 437)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 23)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Esci"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Image = My.Resources.Resources.saveHS
        Me.btnSalva.Location = New System.Drawing.Point(306, 437)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(84, 23)
        Me.btnSalva.TabIndex = 0
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnSalva.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiTabArticolo
        '
        Me.UiTabArticolo.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiTabArticolo.Location = New System.Drawing.Point(0, 0)
        Me.UiTabArticolo.Name = "UiTabArticolo"
        Me.UiTabArticolo.Size = New System.Drawing.Size(584, 424)
        Me.UiTabArticolo.TabIndex = 4
        Me.UiTabArticolo.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabDatiArticolo})
        Me.UiTabArticolo.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        Me.UiTabArticolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiTabDatiArticolo
        '
        Me.uiTabDatiArticolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiTabDatiArticolo.Controls.Add(Me.btnAddBarcode)
        Me.uiTabDatiArticolo.Controls.Add(Me.edBarcode)
        Me.uiTabDatiArticolo.Controls.Add(Me.comboArticolo)
        Me.uiTabDatiArticolo.Controls.Add(Me.comboCliente)
        Me.uiTabDatiArticolo.Controls.Add(Me.gridBarcode)
        Me.uiTabDatiArticolo.Controls.Add(Me.Label10)
        Me.uiTabDatiArticolo.Controls.Add(Me.Label13)
        Me.uiTabDatiArticolo.Controls.Add(Me.Label12)
        Me.uiTabDatiArticolo.Controls.Add(Me.Label2)
        Me.uiTabDatiArticolo.Controls.Add(Me.edDescrizione)
        Me.uiTabDatiArticolo.Controls.Add(Me.Label7)
        Me.uiTabDatiArticolo.Location = New System.Drawing.Point(1, 21)
        Me.uiTabDatiArticolo.Name = "uiTabDatiArticolo"
        Me.uiTabDatiArticolo.Size = New System.Drawing.Size(582, 402)
        Me.uiTabDatiArticolo.TabStop = True
        Me.uiTabDatiArticolo.Text = "Dati Articolo"
        '
        'btnAddBarcode
        '
        Me.btnAddBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddBarcode.Location = New System.Drawing.Point(460, 168)
        Me.btnAddBarcode.Name = "btnAddBarcode"
        Me.btnAddBarcode.Size = New System.Drawing.Size(84, 23)
        Me.btnAddBarcode.TabIndex = 4
        Me.btnAddBarcode.Text = "Aggiungi"
        Me.btnAddBarcode.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnAddBarcode.VisualStyleManager = Me.VisualStyleManager1
        '
        'edBarcode
        '
        Me.edBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edBarcode.Location = New System.Drawing.Point(106, 169)
        Me.edBarcode.Name = "edBarcode"
        Me.edBarcode.Size = New System.Drawing.Size(338, 21)
        Me.edBarcode.TabIndex = 3
        '
        'comboArticolo
        '
        Me.comboArticolo.AutoComplete = False
        comboArticolo_DesignTimeLayout.LayoutString = resources.GetString("comboArticolo_DesignTimeLayout.LayoutString")
        Me.comboArticolo.DesignTimeLayout = comboArticolo_DesignTimeLayout
        Me.comboArticolo.DisplayMember = "codice"
        Me.comboArticolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboArticolo.Location = New System.Drawing.Point(106, 57)
        Me.comboArticolo.Name = "comboArticolo"
        Me.comboArticolo.SelectedIndex = -1
        Me.comboArticolo.SelectedItem = Nothing
        Me.comboArticolo.Size = New System.Drawing.Size(233, 20)
        Me.comboArticolo.TabIndex = 1
        Me.comboArticolo.ValueMember = "idarticolo"
        Me.comboArticolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'comboCliente
        '
        Me.comboCliente.AutoComplete = False
        comboCliente_DesignTimeLayout.LayoutString = resources.GetString("comboCliente_DesignTimeLayout.LayoutString")
        Me.comboCliente.DesignTimeLayout = comboCliente_DesignTimeLayout
        Me.comboCliente.DisplayMember = "RagioneSociale"
        Me.comboCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCliente.Location = New System.Drawing.Point(106, 21)
        Me.comboCliente.Name = "comboCliente"
        Me.comboCliente.SelectedIndex = -1
        Me.comboCliente.SelectedItem = Nothing
        Me.comboCliente.Size = New System.Drawing.Size(454, 20)
        Me.comboCliente.TabIndex = 0
        Me.comboCliente.ValueMember = "IDCliente"
        Me.comboCliente.VisualStyleManager = Me.VisualStyleManager1
        '
        'gridBarcode
        '
        Me.gridBarcode.ColumnAutoResize = True
        Me.gridBarcode.DataSource = Me.BarcodeBindingSource
        gridBarcode_DesignTimeLayout_Reference_0.Instance = CType(resources.GetObject("gridBarcode_DesignTimeLayout_Reference_0.Instance"), Object)
        gridBarcode_DesignTimeLayout.LayoutReferences.AddRange(New Janus.Windows.Common.Layouts.JanusLayoutReference() {gridBarcode_DesignTimeLayout_Reference_0})
        gridBarcode_DesignTimeLayout.LayoutString = resources.GetString("gridBarcode_DesignTimeLayout.LayoutString")
        Me.gridBarcode.DesignTimeLayout = gridBarcode_DesignTimeLayout
        Me.gridBarcode.EmptyRows = True
        Me.gridBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridBarcode.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Dotted
        Me.gridBarcode.GroupByBoxVisible = False
        Me.gridBarcode.Location = New System.Drawing.Point(106, 207)
        Me.gridBarcode.Name = "gridBarcode"
        Me.gridBarcode.Size = New System.Drawing.Size(363, 183)
        Me.gridBarcode.TabIndex = 5
        Me.gridBarcode.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridBarcode.VisualStyleManager = Me.VisualStyleManager1
        '
        'BarcodeBindingSource
        '
        Me.BarcodeBindingSource.DataMember = "Barcode"
        Me.BarcodeBindingSource.DataSource = Me.ArticoliCF
        '
        'ArticoliCF
        '
        Me.ArticoliCF.DataSetName = "ArticoliCF"
        Me.ArticoliCF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Cliente :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(11, 132)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(550, 1)
        Me.Label13.TabIndex = 16
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 16)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Barcodes"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(20, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Descrizione:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrizione
        '
        Me.edDescrizione.BackColor = System.Drawing.Color.White
        Me.edDescrizione.Location = New System.Drawing.Point(106, 91)
        Me.edDescrizione.MaxLength = 150
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(454, 20)
        Me.edDescrizione.TabIndex = 2
        Me.edDescrizione.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 60)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Cod. Articolo:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'BarcodeTableAdapter
        '
        Me.BarcodeTableAdapter.ClearBeforeFill = True
        '
        'frmArticoloCF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 476)
        Me.Controls.Add(Me.uiPanel0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmArticoloCF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ARTICOLO CLIENTE"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.UiTabArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabArticolo.ResumeLayout(False)
        Me.uiTabDatiArticolo.ResumeLayout(False)
        Me.uiTabDatiArticolo.PerformLayout()
        CType(Me.comboArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliCF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiTabArticolo As Janus.Windows.UI.Tab.UITab
    Friend WithEvents uiTabDatiArticolo As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gridBarcode As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents comboCliente As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents comboArticolo As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents btnAddBarcode As Janus.Windows.EditControls.UIButton
    Friend WithEvents edBarcode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents BarcodeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArticoliCF As StatoAttivita.ArticoliCF
    Friend WithEvents BarcodeTableAdapter As StatoAttivita.ArticoliCFTableAdapters.BarcodeTableAdapter
End Class
