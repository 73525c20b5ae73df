<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Partial Class dlgRisorsa
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' procedimento di inizializzazione componenti
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim cmbTipo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim TipoRisorsaLabel As System.Windows.Forms.Label
        Dim TempoMinimoLabel As System.Windows.Forms.Label
        Dim NomeRisorsaLabel As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgRisorsa))
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiPanel1 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel1Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.btnElimina = New Janus.Windows.EditControls.UIButton
        Me.btnSalva = New Janus.Windows.EditControls.UIButton
        Me.btnNuovo = New Janus.Windows.EditControls.UIButton
        Me.btnEsci = New Janus.Windows.EditControls.UIButton
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.updOre = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.chkDisabilita = New Janus.Windows.EditControls.UICheckBox
        Me.cmbRisorse = New Janus.Windows.EditControls.UIComboBox
        Me.updMinuti = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.cmbTipo = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        TipoRisorsaLabel = New System.Windows.Forms.Label
        TempoMinimoLabel = New System.Windows.Forms.Label
        NomeRisorsaLabel = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Label1 = New System.Windows.Forms.Label
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel1.SuspendLayout()
        Me.uiPanel1Container.SuspendLayout()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.cmbTipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TipoRisorsaLabel
        '
        TipoRisorsaLabel.AutoSize = True
        TipoRisorsaLabel.BackColor = System.Drawing.Color.Transparent
        TipoRisorsaLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TipoRisorsaLabel.Location = New System.Drawing.Point(94, 66)
        TipoRisorsaLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        TipoRisorsaLabel.Name = "TipoRisorsaLabel"
        TipoRisorsaLabel.Size = New System.Drawing.Size(44, 16)
        TipoRisorsaLabel.TabIndex = 0
        TipoRisorsaLabel.Text = "Tipo:"
        '
        'TempoMinimoLabel
        '
        TempoMinimoLabel.BackColor = System.Drawing.Color.Transparent
        TempoMinimoLabel.Location = New System.Drawing.Point(94, 139)
        TempoMinimoLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        TempoMinimoLabel.Name = "TempoMinimoLabel"
        TempoMinimoLabel.Size = New System.Drawing.Size(104, 33)
        TempoMinimoLabel.TabIndex = 2
        TempoMinimoLabel.Text = "Utilizzo standard:"
        '
        'NomeRisorsaLabel
        '
        NomeRisorsaLabel.AutoSize = True
        NomeRisorsaLabel.BackColor = System.Drawing.Color.Transparent
        NomeRisorsaLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        NomeRisorsaLabel.Location = New System.Drawing.Point(94, 109)
        NomeRisorsaLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        NomeRisorsaLabel.Name = "NomeRisorsaLabel"
        NomeRisorsaLabel.Size = New System.Drawing.Size(53, 16)
        NomeRisorsaLabel.TabIndex = 6
        NomeRisorsaLabel.Text = "Nome:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.BackColor = System.Drawing.Color.Transparent
        Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(345, 154)
        Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(48, 14)
        Label2.TabIndex = 31
        Label2.Text = "ore:min"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.BackColor = System.Drawing.Color.Transparent
        Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(259, 154)
        Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(11, 14)
        Label1.TabIndex = 35
        Label1.Text = ":"
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.CaptionVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanel1.Id = New System.Guid("da06335b-1426-44a0-bc22-2b798e67cc20")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel1)
        Me.uiPanel0.Id = New System.Guid("51ad37ea-b750-48bf-93d4-5951764e7145")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("da06335b-1426-44a0-bc22-2b798e67cc20"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(607, 77), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("51ad37ea-b750-48bf-93d4-5951764e7145"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(607, 288), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("51ad37ea-b750-48bf-93d4-5951764e7145"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("da06335b-1426-44a0-bc22-2b798e67cc20"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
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
        'uiPanel1
        '
        Me.uiPanel1.InnerContainer = Me.uiPanel1Container
        Me.uiPanel1.Location = New System.Drawing.Point(3, 291)
        Me.uiPanel1.Name = "uiPanel1"
        Me.uiPanel1.Size = New System.Drawing.Size(607, 77)
        Me.uiPanel1.TabIndex = 4
        Me.uiPanel1.Text = "Panel 1"
        '
        'uiPanel1Container
        '
        Me.uiPanel1Container.Controls.Add(Me.btnElimina)
        Me.uiPanel1Container.Controls.Add(Me.btnSalva)
        Me.uiPanel1Container.Controls.Add(Me.btnNuovo)
        Me.uiPanel1Container.Controls.Add(Me.btnEsci)
        Me.uiPanel1Container.Location = New System.Drawing.Point(1, 5)
        Me.uiPanel1Container.Name = "uiPanel1Container"
        Me.uiPanel1Container.Size = New System.Drawing.Size(605, 71)
        Me.uiPanel1Container.TabIndex = 0
        '
        'btnElimina
        '
        Me.btnElimina.Image = CType(resources.GetObject("btnElimina.Image"), System.Drawing.Image)
        Me.btnElimina.Location = New System.Drawing.Point(135, 16)
        Me.btnElimina.Name = "btnElimina"
        Me.btnElimina.Size = New System.Drawing.Size(118, 39)
        Me.btnElimina.TabIndex = 8
        Me.btnElimina.Text = "Elimina"
        Me.btnElimina.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnSalva
        '
        Me.btnSalva.Image = CType(resources.GetObject("btnSalva.Image"), System.Drawing.Image)
        Me.btnSalva.Location = New System.Drawing.Point(259, 16)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(118, 39)
        Me.btnSalva.TabIndex = 7
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnNuovo
        '
        Me.btnNuovo.Image = CType(resources.GetObject("btnNuovo.Image"), System.Drawing.Image)
        Me.btnNuovo.Location = New System.Drawing.Point(11, 16)
        Me.btnNuovo.Name = "btnNuovo"
        Me.btnNuovo.Size = New System.Drawing.Size(118, 39)
        Me.btnNuovo.TabIndex = 9
        Me.btnNuovo.Text = "Nuovo"
        Me.btnNuovo.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(450, 16)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(118, 39)
        Me.btnEsci.TabIndex = 10
        Me.btnEsci.Text = "Chiudi"
        Me.btnEsci.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanel0
        '
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Margin = New System.Windows.Forms.Padding(4)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(607, 288)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Label1)
        Me.uiPanel0Container.Controls.Add(Me.updOre)
        Me.uiPanel0Container.Controls.Add(Me.chkDisabilita)
        Me.uiPanel0Container.Controls.Add(Me.cmbRisorse)
        Me.uiPanel0Container.Controls.Add(Label2)
        Me.uiPanel0Container.Controls.Add(Me.updMinuti)
        Me.uiPanel0Container.Controls.Add(Me.cmbTipo)
        Me.uiPanel0Container.Controls.Add(TipoRisorsaLabel)
        Me.uiPanel0Container.Controls.Add(TempoMinimoLabel)
        Me.uiPanel0Container.Controls.Add(NomeRisorsaLabel)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Margin = New System.Windows.Forms.Padding(4)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(605, 286)
        Me.uiPanel0Container.TabIndex = 0
        '
        'updOre
        '
        Me.updOre.Location = New System.Drawing.Point(194, 150)
        Me.updOre.Margin = New System.Windows.Forms.Padding(4)
        Me.updOre.Maximum = 10000
        Me.updOre.Minimum = -10000000
        Me.updOre.Name = "updOre"
        Me.updOre.Size = New System.Drawing.Size(59, 22)
        Me.updOre.TabIndex = 34
        Me.updOre.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.updOre.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkDisabilita
        '
        Me.chkDisabilita.BackColor = System.Drawing.Color.Transparent
        Me.chkDisabilita.Location = New System.Drawing.Point(194, 193)
        Me.chkDisabilita.Name = "chkDisabilita"
        Me.chkDisabilita.Size = New System.Drawing.Size(104, 23)
        Me.chkDisabilita.TabIndex = 33
        Me.chkDisabilita.Text = "Disabilita"
        Me.chkDisabilita.Visible = False
        '
        'cmbRisorse
        '
        Me.cmbRisorse.Location = New System.Drawing.Point(194, 107)
        Me.cmbRisorse.Name = "cmbRisorse"
        Me.cmbRisorse.Size = New System.Drawing.Size(304, 22)
        Me.cmbRisorse.TabIndex = 32
        Me.cmbRisorse.VisualStyleManager = Me.VisualStyleManager1
        '
        'updMinuti
        '
        Me.updMinuti.Increment = 15
        Me.updMinuti.Location = New System.Drawing.Point(272, 150)
        Me.updMinuti.Margin = New System.Windows.Forms.Padding(4)
        Me.updMinuti.Maximum = 10000
        Me.updMinuti.Minimum = -10000000
        Me.updMinuti.Name = "updMinuti"
        Me.updMinuti.Size = New System.Drawing.Size(59, 22)
        Me.updMinuti.TabIndex = 2
        Me.updMinuti.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.updMinuti.VisualStyleManager = Me.VisualStyleManager1
        '
        'cmbTipo
        '
        Me.cmbTipo.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbTipo_DesignTimeLayout.LayoutString = resources.GetString("cmbTipo_DesignTimeLayout.LayoutString")
        Me.cmbTipo.DesignTimeLayout = cmbTipo_DesignTimeLayout
        Me.cmbTipo.DisplayMember = "Descrizione"
        Me.cmbTipo.Location = New System.Drawing.Point(194, 64)
        Me.cmbTipo.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.SelectedIndex = -1
        Me.cmbTipo.SelectedItem = Nothing
        Me.cmbTipo.Size = New System.Drawing.Size(304, 22)
        Me.cmbTipo.TabIndex = 0
        Me.cmbTipo.ValueMember = "Codice"
        Me.cmbTipo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.cmbTipo.VisualStyleManager = Me.VisualStyleManager1
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'dlgRisorsa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.uiPanel0)
        Me.Controls.Add(Me.uiPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgRisorsa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Definisci Risorsa"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel1.ResumeLayout(False)
        Me.uiPanel1Container.ResumeLayout(False)
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        Me.uiPanel0Container.PerformLayout()
        CType(Me.cmbTipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents updMinuti As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents cmbTipo As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents cmbRisorse As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents uiPanel1 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel1Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents btnElimina As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnNuovo As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnEsci As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkDisabilita As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents updOre As Janus.Windows.GridEX.EditControls.IntegerUpDown
End Class
