<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelezioneCliente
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
        Dim Scheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim comboCliente_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelezioneCliente))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.UiTabArticolo = New Janus.Windows.UI.Tab.UITab()
        Me.uiTabDatiArticolo = New Janus.Windows.UI.Tab.UITabPage()
        Me.comboCliente = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.btnOk = New Janus.Windows.EditControls.UIButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.BarcodeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ArticoliCF = New StatoAttivita.ArticoliCF()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.BarcodeTableAdapter = New StatoAttivita.ArticoliCFTableAdapters.BarcodeTableAdapter()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.UiTabArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabArticolo.SuspendLayout()
        Me.uiTabDatiArticolo.SuspendLayout()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2010
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanel0.Id = New System.Guid("a87b91ec-0ba9-47f5-a217-e582ce8fcd1c")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        '-----------------------------------------------------------------------------------
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("a87b91ec-0ba9-47f5-a217-e582ce8fcd1c"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(586, 151), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a87b91ec-0ba9-47f5-a217-e582ce8fcd1c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        Scheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme1.Name = "Scheme0"
        Scheme1.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2010
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme1)
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.VisualStyleManager
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(586, 151)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.btnAnnulla)
        Me.uiPanel0Container.Controls.Add(Me.UiTabArticolo)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(584, 149)
        Me.uiPanel0Container.TabIndex = 0
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(486, 118)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 23)
        Me.btnAnnulla.TabIndex = 2
        Me.btnAnnulla.Text = "Esci"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiTabArticolo
        '
        Me.UiTabArticolo.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiTabArticolo.Location = New System.Drawing.Point(0, 0)
        Me.UiTabArticolo.Name = "UiTabArticolo"
        Me.UiTabArticolo.Size = New System.Drawing.Size(584, 150)
        Me.UiTabArticolo.TabIndex = 4
        Me.UiTabArticolo.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.uiTabDatiArticolo})
        Me.UiTabArticolo.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2010
        Me.UiTabArticolo.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiTabDatiArticolo
        '
        Me.uiTabDatiArticolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uiTabDatiArticolo.Controls.Add(Me.comboCliente)
        Me.uiTabDatiArticolo.Controls.Add(Me.btnOk)
        Me.uiTabDatiArticolo.Controls.Add(Me.Label10)
        Me.uiTabDatiArticolo.Location = New System.Drawing.Point(1, 21)
        Me.uiTabDatiArticolo.Name = "uiTabDatiArticolo"
        Me.uiTabDatiArticolo.Size = New System.Drawing.Size(582, 128)
        Me.uiTabDatiArticolo.TabStop = True
        Me.uiTabDatiArticolo.Text = "Lista Clienti"
        '
        'comboCliente
        '
        Me.comboCliente.AutoComplete = False
        comboCliente_DesignTimeLayout.LayoutString = resources.GetString("comboCliente_DesignTimeLayout.LayoutString")
        Me.comboCliente.DesignTimeLayout = comboCliente_DesignTimeLayout
        Me.comboCliente.DisplayMember = "RagioneSociale"
        Me.comboCliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCliente.Location = New System.Drawing.Point(103, 38)
        Me.comboCliente.Name = "comboCliente"
        Me.comboCliente.SelectedIndex = -1
        Me.comboCliente.SelectedItem = Nothing
        Me.comboCliente.Size = New System.Drawing.Size(454, 20)
        Me.comboCliente.TabIndex = 0
        Me.comboCliente.ValueMember = "IDCliente"
        Me.comboCliente.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Image = Global.StatoAttivita.My.Resources.Resources.bottone_ok_24
        Me.btnOk.Location = New System.Drawing.Point(395, 97)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(84, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK"
        Me.btnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        Me.btnOk.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(21, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Cliente :"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'BarcodeTableAdapter
        '
        Me.BarcodeTableAdapter.ClearBeforeFill = True
        '
        'frmSelezioneCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 157)
        Me.Controls.Add(Me.uiPanel0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmSelezioneCliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SELEZIONA CLIENTE"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        CType(Me.UiTabArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabArticolo.ResumeLayout(False)
        Me.uiTabDatiArticolo.ResumeLayout(False)
        Me.uiTabDatiArticolo.PerformLayout()
        CType(Me.comboCliente, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents comboCliente As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents BarcodeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ArticoliCF As StatoAttivita.ArticoliCF
    Friend WithEvents BarcodeTableAdapter As StatoAttivita.ArticoliCFTableAdapters.BarcodeTableAdapter
End Class
