<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMUDA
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim VisualStyleManager1_OfficeColorScheme As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim cmbOperatore3_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMUDA))
        Dim cmbOperatore_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim cmbOperatore2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim cmbOperatore1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim cmbReparto_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim cmbGravita_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim cmbTipo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbOperatore3 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.btnCommenti = New Janus.Windows.EditControls.UIButton()
        Me.edCosto = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.lblCosto = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.edMinuti = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.edOre = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.edSuggerimenti = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.edSoluzione = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edModo = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbOperatore = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbOperatore2 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.cmbOperatore1 = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblReparto = New System.Windows.Forms.Label()
        Me.cmbReparto = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.chkNuovo = New Janus.Windows.EditControls.UICheckBox()
        Me.cmbGravita = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ccData = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTipo = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        Me.uiPanelMain = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.edUtente = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnCancella = New Janus.Windows.EditControls.UIButton()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.btnSalva = New Janus.Windows.EditControls.UIButton()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.cmbOperatore3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOperatore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOperatore2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOperatore1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbReparto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbGravita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelMain.SuspendLayout()
        Me.uiPanelMainContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ToolbarStyle
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanel0.Id = New System.Guid("50e699a5-7224-49c9-a504-2c02813fa924")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        Me.uiPanelMain.Id = New System.Guid("43abcced-5445-4c81-8170-6e498b6340c1")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelMain)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("43abcced-5445-4c81-8170-6e498b6340c1"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(705, 85), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("50e699a5-7224-49c9-a504-2c02813fa924"), Janus.Windows.UI.Dock.PanelDockStyle.Top, New System.Drawing.Size(705, 372), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("43abcced-5445-4c81-8170-6e498b6340c1"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("50e699a5-7224-49c9-a504-2c02813fa924"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        VisualStyleManager1_OfficeColorScheme.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        VisualStyleManager1_OfficeColorScheme.Name = "Scheme0"
        VisualStyleManager1_OfficeColorScheme.Office2007CustomColor = System.Drawing.Color.Empty
        VisualStyleManager1_OfficeColorScheme.VisualStyle = Janus.Windows.Common.VisualStyle.Office2010Beta1Black
        Me.VisualStyleManager1.ColorSchemes.Add(VisualStyleManager1_OfficeColorScheme)
        '
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(705, 372)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Muda"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.Label4)
        Me.uiPanel0Container.Controls.Add(Me.cmbOperatore3)
        Me.uiPanel0Container.Controls.Add(Me.btnCommenti)
        Me.uiPanel0Container.Controls.Add(Me.edCosto)
        Me.uiPanel0Container.Controls.Add(Me.lblCosto)
        Me.uiPanel0Container.Controls.Add(Me.Label12)
        Me.uiPanel0Container.Controls.Add(Me.edMinuti)
        Me.uiPanel0Container.Controls.Add(Me.edOre)
        Me.uiPanel0Container.Controls.Add(Me.lblDescrizione)
        Me.uiPanel0Container.Controls.Add(Me.edSuggerimenti)
        Me.uiPanel0Container.Controls.Add(Me.Label11)
        Me.uiPanel0Container.Controls.Add(Me.edSoluzione)
        Me.uiPanel0Container.Controls.Add(Me.edModo)
        Me.uiPanel0Container.Controls.Add(Me.Label10)
        Me.uiPanel0Container.Controls.Add(Me.Label7)
        Me.uiPanel0Container.Controls.Add(Me.cmbOperatore)
        Me.uiPanel0Container.Controls.Add(Me.Label6)
        Me.uiPanel0Container.Controls.Add(Me.cmbOperatore2)
        Me.uiPanel0Container.Controls.Add(Me.cmbOperatore1)
        Me.uiPanel0Container.Controls.Add(Me.Label8)
        Me.uiPanel0Container.Controls.Add(Me.lblNote)
        Me.uiPanel0Container.Controls.Add(Me.edDescrizione)
        Me.uiPanel0Container.Controls.Add(Me.lblReparto)
        Me.uiPanel0Container.Controls.Add(Me.cmbReparto)
        Me.uiPanel0Container.Controls.Add(Me.chkNuovo)
        Me.uiPanel0Container.Controls.Add(Me.cmbGravita)
        Me.uiPanel0Container.Controls.Add(Me.Label1)
        Me.uiPanel0Container.Controls.Add(Me.Label5)
        Me.uiPanel0Container.Controls.Add(Me.Label2)
        Me.uiPanel0Container.Controls.Add(Me.ccData)
        Me.uiPanel0Container.Controls.Add(Me.Label3)
        Me.uiPanel0Container.Controls.Add(Me.cmbTipo)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(703, 366)
        Me.uiPanel0Container.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 319)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 40)
        Me.Label4.TabIndex = 65
        Me.Label4.Text = "Persona coinvolta 2:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbOperatore3
        '
        Me.cmbOperatore3.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbOperatore3_DesignTimeLayout.LayoutString = resources.GetString("cmbOperatore3_DesignTimeLayout.LayoutString")
        Me.cmbOperatore3.DesignTimeLayout = cmbOperatore3_DesignTimeLayout
        Me.cmbOperatore3.DisplayMember = "Nome"
        Me.cmbOperatore3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperatore3.Location = New System.Drawing.Point(432, 328)
        Me.cmbOperatore3.Name = "cmbOperatore3"
        Me.cmbOperatore3.SelectedIndex = -1
        Me.cmbOperatore3.SelectedItem = Nothing
        Me.cmbOperatore3.Size = New System.Drawing.Size(250, 23)
        Me.cmbOperatore3.TabIndex = 64
        Me.cmbOperatore3.ValueMember = "Nome"
        Me.cmbOperatore3.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbOperatore3.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnCommenti
        '
        Me.btnCommenti.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Button
        Me.btnCommenti.Location = New System.Drawing.Point(22, 125)
        Me.btnCommenti.Name = "btnCommenti"
        Me.btnCommenti.Size = New System.Drawing.Size(42, 34)
        Me.btnCommenti.TabIndex = 63
        Me.btnCommenti.Text = "UiButton1"
        Me.btnCommenti.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCosto
        '
        Me.edCosto.DecimalDigits = 2
        Me.edCosto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCosto.Location = New System.Drawing.Point(236, 180)
        Me.edCosto.MaxLength = 8
        Me.edCosto.Name = "edCosto"
        Me.edCosto.Size = New System.Drawing.Size(80, 23)
        Me.edCosto.TabIndex = 15
        Me.edCosto.Text = "0,00"
        Me.edCosto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.edCosto.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblCosto
        '
        Me.lblCosto.AutoSize = True
        Me.lblCosto.BackColor = System.Drawing.Color.Transparent
        Me.lblCosto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCosto.Location = New System.Drawing.Point(183, 184)
        Me.lblCosto.Name = "lblCosto"
        Me.lblCosto.Size = New System.Drawing.Size(47, 14)
        Me.lblCosto.TabIndex = 62
        Me.lblCosto.Text = "Costo:"
        Me.lblCosto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(118, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 14)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = ":"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edMinuti
        '
        Me.edMinuti.DecimalDigits = 0
        Me.edMinuti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edMinuti.FormatString = "00"
        Me.edMinuti.Location = New System.Drawing.Point(131, 180)
        Me.edMinuti.MaxLength = 2
        Me.edMinuti.Name = "edMinuti"
        Me.edMinuti.Size = New System.Drawing.Size(23, 23)
        Me.edMinuti.TabIndex = 12
        Me.edMinuti.Text = "00"
        Me.edMinuti.Value = CType(0, Byte)
        Me.edMinuti.ValueType = Janus.Windows.GridEX.NumericEditValueType.UInt8
        Me.edMinuti.VisualStyleManager = Me.VisualStyleManager1
        '
        'edOre
        '
        Me.edOre.DecimalDigits = 0
        Me.edOre.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edOre.FormatString = "00"
        Me.edOre.Location = New System.Drawing.Point(90, 180)
        Me.edOre.MaxLength = 2
        Me.edOre.Name = "edOre"
        Me.edOre.Size = New System.Drawing.Size(23, 23)
        Me.edOre.TabIndex = 11
        Me.edOre.Text = "00"
        Me.edOre.Value = CType(0, Byte)
        Me.edOre.ValueType = Janus.Windows.GridEX.NumericEditValueType.UInt8
        Me.edOre.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblDescrizione
        '
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(11, 170)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(64, 43)
        Me.lblDescrizione.TabIndex = 58
        Me.lblDescrizione.Text = "Tempo imp.:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edSuggerimenti
        '
        Me.edSuggerimenti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSuggerimenti.BackColor = System.Drawing.Color.White
        Me.edSuggerimenti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edSuggerimenti.Location = New System.Drawing.Point(432, 223)
        Me.edSuggerimenti.MaxLength = 250
        Me.edSuggerimenti.Multiline = True
        Me.edSuggerimenti.Name = "edSuggerimenti"
        Me.edSuggerimenti.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edSuggerimenti.Size = New System.Drawing.Size(250, 41)
        Me.edSuggerimenti.TabIndex = 14
        Me.edSuggerimenti.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(360, 228)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 31)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Perché non si ripeta:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.UseMnemonic = False
        '
        'edSoluzione
        '
        Me.edSoluzione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edSoluzione.BackColor = System.Drawing.Color.White
        Me.edSoluzione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edSoluzione.Location = New System.Drawing.Point(432, 172)
        Me.edSoluzione.MaxLength = 250
        Me.edSoluzione.Multiline = True
        Me.edSoluzione.Name = "edSoluzione"
        Me.edSoluzione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edSoluzione.Size = New System.Drawing.Size(250, 41)
        Me.edSoluzione.TabIndex = 10
        Me.edSoluzione.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.edSoluzione.VisualStyleManager = Me.VisualStyleManager1
        '
        'edModo
        '
        Me.edModo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edModo.BackColor = System.Drawing.Color.White
        Me.edModo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edModo.Location = New System.Drawing.Point(90, 223)
        Me.edModo.MaxLength = 250
        Me.edModo.Multiline = True
        Me.edModo.Name = "edModo"
        Me.edModo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.edModo.Size = New System.Drawing.Size(250, 41)
        Me.edModo.TabIndex = 13
        Me.edModo.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 229)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 29)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "Perché è successo:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(360, 320)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 39)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Persona coinvolta 3:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbOperatore
        '
        Me.cmbOperatore.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbOperatore_DesignTimeLayout.LayoutString = resources.GetString("cmbOperatore_DesignTimeLayout.LayoutString")
        Me.cmbOperatore.DesignTimeLayout = cmbOperatore_DesignTimeLayout
        Me.cmbOperatore.DisplayMember = "Nome"
        Me.cmbOperatore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperatore.Location = New System.Drawing.Point(90, 286)
        Me.cmbOperatore.Name = "cmbOperatore"
        Me.cmbOperatore.SelectedIndex = -1
        Me.cmbOperatore.SelectedItem = Nothing
        Me.cmbOperatore.Size = New System.Drawing.Size(250, 23)
        Me.cmbOperatore.TabIndex = 0
        Me.cmbOperatore.ValueMember = "Nome"
        Me.cmbOperatore.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbOperatore.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(360, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 40)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Persona coinvolta 1:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbOperatore2
        '
        Me.cmbOperatore2.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbOperatore2_DesignTimeLayout.LayoutString = resources.GetString("cmbOperatore2_DesignTimeLayout.LayoutString")
        Me.cmbOperatore2.DesignTimeLayout = cmbOperatore2_DesignTimeLayout
        Me.cmbOperatore2.DisplayMember = "Nome"
        Me.cmbOperatore2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperatore2.Location = New System.Drawing.Point(90, 328)
        Me.cmbOperatore2.Name = "cmbOperatore2"
        Me.cmbOperatore2.SelectedIndex = -1
        Me.cmbOperatore2.SelectedItem = Nothing
        Me.cmbOperatore2.Size = New System.Drawing.Size(250, 23)
        Me.cmbOperatore2.TabIndex = 9
        Me.cmbOperatore2.ValueMember = "Nome"
        Me.cmbOperatore2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbOperatore2.VisualStyleManager = Me.VisualStyleManager1
        '
        'cmbOperatore1
        '
        Me.cmbOperatore1.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbOperatore1_DesignTimeLayout.LayoutString = resources.GetString("cmbOperatore1_DesignTimeLayout.LayoutString")
        Me.cmbOperatore1.DesignTimeLayout = cmbOperatore1_DesignTimeLayout
        Me.cmbOperatore1.DisplayMember = "Nome"
        Me.cmbOperatore1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOperatore1.Location = New System.Drawing.Point(432, 286)
        Me.cmbOperatore1.Name = "cmbOperatore1"
        Me.cmbOperatore1.SelectedIndex = -1
        Me.cmbOperatore1.SelectedItem = Nothing
        Me.cmbOperatore1.Size = New System.Drawing.Size(250, 23)
        Me.cmbOperatore1.TabIndex = 8
        Me.cmbOperatore1.ValueMember = "Nome"
        Me.cmbOperatore1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbOperatore1.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(360, 177)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 31)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Soluzione adottata:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(11, 101)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(79, 14)
        Me.lblNote.TabIndex = 29
        Me.lblNote.Text = "Descrizione:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrizione
        '
        Me.edDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrizione.BackColor = System.Drawing.Color.White
        Me.edDescrizione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrizione.Location = New System.Drawing.Point(90, 101)
        Me.edDescrizione.MaxLength = 250
        Me.edDescrizione.Multiline = True
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(593, 58)
        Me.edDescrizione.TabIndex = 4
        Me.edDescrizione.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblReparto
        '
        Me.lblReparto.AutoSize = True
        Me.lblReparto.BackColor = System.Drawing.Color.Transparent
        Me.lblReparto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReparto.Location = New System.Drawing.Point(11, 63)
        Me.lblReparto.Name = "lblReparto"
        Me.lblReparto.Size = New System.Drawing.Size(61, 14)
        Me.lblReparto.TabIndex = 30
        Me.lblReparto.Text = "Reparto:"
        Me.lblReparto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbReparto
        '
        Me.cmbReparto.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbReparto_DesignTimeLayout.LayoutString = resources.GetString("cmbReparto_DesignTimeLayout.LayoutString")
        Me.cmbReparto.DesignTimeLayout = cmbReparto_DesignTimeLayout
        Me.cmbReparto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbReparto.Location = New System.Drawing.Point(90, 57)
        Me.cmbReparto.Name = "cmbReparto"
        Me.cmbReparto.SelectedIndex = -1
        Me.cmbReparto.SelectedItem = Nothing
        Me.cmbReparto.Size = New System.Drawing.Size(250, 23)
        Me.cmbReparto.TabIndex = 3
        Me.cmbReparto.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkNuovo
        '
        Me.chkNuovo.BackColor = System.Drawing.Color.Transparent
        Me.chkNuovo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNuovo.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkNuovo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNuovo.Location = New System.Drawing.Point(594, 57)
        Me.chkNuovo.Name = "chkNuovo"
        Me.chkNuovo.Size = New System.Drawing.Size(66, 23)
        Me.chkNuovo.TabIndex = 7
        Me.chkNuovo.Text = "Nuovo"
        Me.chkNuovo.VisualStyleManager = Me.VisualStyleManager1
        '
        'cmbGravita
        '
        Me.cmbGravita.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbGravita_DesignTimeLayout.LayoutString = resources.GetString("cmbGravita_DesignTimeLayout.LayoutString")
        Me.cmbGravita.DesignTimeLayout = cmbGravita_DesignTimeLayout
        Me.cmbGravita.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbGravita.Location = New System.Drawing.Point(432, 57)
        Me.cmbGravita.Name = "cmbGravita"
        Me.cmbGravita.SelectedIndex = -1
        Me.cmbGravita.SelectedItem = Nothing
        Me.cmbGravita.Size = New System.Drawing.Size(128, 23)
        Me.cmbGravita.TabIndex = 6
        Me.cmbGravita.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbGravita.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 290)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 14)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Operatore:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(360, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 14)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Gravità:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 14)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Data:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ccData
        '
        '
        '
        '
        Me.ccData.DropDownCalendar.Name = ""
        Me.ccData.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.ccData.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccData.IsNullDate = True
        Me.ccData.Location = New System.Drawing.Point(90, 18)
        Me.ccData.Name = "ccData"
        Me.ccData.Size = New System.Drawing.Size(113, 23)
        Me.ccData.TabIndex = 1
        Me.ccData.TodayButtonText = "Oggi"
        Me.ccData.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.ccData.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(360, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 14)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Tipo:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTipo
        '
        Me.cmbTipo.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cmbTipo_DesignTimeLayout.LayoutString = resources.GetString("cmbTipo_DesignTimeLayout.LayoutString")
        Me.cmbTipo.DesignTimeLayout = cmbTipo_DesignTimeLayout
        Me.cmbTipo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipo.Location = New System.Drawing.Point(432, 17)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.SelectedIndex = -1
        Me.cmbTipo.SelectedItem = Nothing
        Me.cmbTipo.Size = New System.Drawing.Size(250, 23)
        Me.cmbTipo.TabIndex = 2
        Me.cmbTipo.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        Me.cmbTipo.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanelMain
        '
        Me.uiPanelMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelMain.InnerContainer = Me.uiPanelMainContainer
        Me.uiPanelMain.Location = New System.Drawing.Point(3, 375)
        Me.uiPanelMain.Name = "uiPanelMain"
        Me.uiPanelMain.Size = New System.Drawing.Size(705, 85)
        Me.uiPanelMain.TabIndex = 4
        Me.uiPanelMain.Text = "Panel 0"
        '
        'uiPanelMainContainer
        '
        Me.uiPanelMainContainer.Controls.Add(Me.lblPassword)
        Me.uiPanelMainContainer.Controls.Add(Me.edUtente)
        Me.uiPanelMainContainer.Controls.Add(Me.edPassword)
        Me.uiPanelMainContainer.Controls.Add(Me.Label9)
        Me.uiPanelMainContainer.Controls.Add(Me.btnCancella)
        Me.uiPanelMainContainer.Controls.Add(Me.btnAnnulla)
        Me.uiPanelMainContainer.Controls.Add(Me.btnSalva)
        Me.uiPanelMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiPanelMainContainer.Name = "uiPanelMainContainer"
        Me.uiPanelMainContainer.Size = New System.Drawing.Size(703, 83)
        Me.uiPanelMainContainer.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(4, 45)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(33, 14)
        Me.lblPassword.TabIndex = 31
        Me.lblPassword.Text = "Psw:"
        '
        'edUtente
        '
        Me.edUtente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edUtente.BackColor = System.Drawing.Color.White
        Me.edUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edUtente.Location = New System.Drawing.Point(55, 13)
        Me.edUtente.MaxLength = 255
        Me.edUtente.Name = "edUtente"
        Me.edUtente.Size = New System.Drawing.Size(383, 23)
        Me.edUtente.TabIndex = 0
        Me.edUtente.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edUtente.VisualStyleManager = Me.VisualStyleManager1
        '
        'edPassword
        '
        Me.edPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPassword.Location = New System.Drawing.Point(55, 42)
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(383, 22)
        Me.edPassword.TabIndex = 1
        Me.edPassword.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edPassword.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 14)
        Me.Label9.TabIndex = 53
        Me.Label9.Text = "Utente:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancella.Image = My.Resources.Resources.DeleteHS
        Me.btnCancella.Location = New System.Drawing.Point(444, 27)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(79, 28)
        Me.btnCancella.TabIndex = 3
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.PlainMediaPlayer
        Me.btnCancella.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(616, 27)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(79, 28)
        Me.btnAnnulla.TabIndex = 0
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.PlainMediaPlayer
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalva.Image = My.Resources.Resources.saveHS
        Me.btnSalva.Location = New System.Drawing.Point(530, 27)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(79, 28)
        Me.btnSalva.TabIndex = 2
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.PlainMediaPlayer
        Me.btnSalva.VisualStyleManager = Me.VisualStyleManager1
        '
        'frmMUDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 463)
        Me.Controls.Add(Me.uiPanelMain)
        Me.Controls.Add(Me.uiPanel0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMUDA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica dati MUDA"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        Me.uiPanel0Container.PerformLayout()
        CType(Me.cmbOperatore3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOperatore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOperatore2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOperatore1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbReparto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbGravita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelMain.ResumeLayout(False)
        Me.uiPanelMainContainer.ResumeLayout(False)
        Me.uiPanelMainContainer.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiPanelMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkNuovo As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cmbReparto As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents lblReparto As System.Windows.Forms.Label
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ccData As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbOperatore As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbGravita As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbOperatore2 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents cmbOperatore1 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents edUtente As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edSuggerimenti As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents edSoluzione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edModo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents edMinuti As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents edOre As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edCosto As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents lblCosto As System.Windows.Forms.Label
    Friend WithEvents btnCommenti As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbOperatore3 As Janus.Windows.GridEX.EditControls.MultiColumnCombo
End Class
