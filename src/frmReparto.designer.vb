<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReparto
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
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uiPanel0 = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanel0Container = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnCancella = New Janus.Windows.EditControls.UIButton()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.btnSalva = New Janus.Windows.EditControls.UIButton()
        Me.chkProponiSempre = New Janus.Windows.EditControls.UICheckBox()
        Me.SequenzaUpDown = New Janus.Windows.GridEX.EditControls.IntegerUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.edNoteReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.edDescrReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edCodiceReparto = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lbcIDCliente = New System.Windows.Forms.Label()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanel0.SuspendLayout()
        Me.uiPanel0Container.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uiPanel0.Id = New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e")
        Me.UiPanelManager1.Panels.Add(Me.uiPanel0)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(586, 213), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("5adf6757-28c9-4a0f-8b66-614df78c6d7e"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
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
        'uiPanel0
        '
        Me.uiPanel0.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanel0.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseInnerControlBackColor
        Me.uiPanel0.InnerContainer = Me.uiPanel0Container
        Me.uiPanel0.Location = New System.Drawing.Point(3, 3)
        Me.uiPanel0.Name = "uiPanel0"
        Me.uiPanel0.Size = New System.Drawing.Size(586, 213)
        Me.uiPanel0.TabIndex = 4
        Me.uiPanel0.Text = "Panel 0"
        '
        'uiPanel0Container
        '
        Me.uiPanel0Container.Controls.Add(Me.btnCancella)
        Me.uiPanel0Container.Controls.Add(Me.btnAnnulla)
        Me.uiPanel0Container.Controls.Add(Me.btnSalva)
        Me.uiPanel0Container.Controls.Add(Me.chkProponiSempre)
        Me.uiPanel0Container.Controls.Add(Me.SequenzaUpDown)
        Me.uiPanel0Container.Controls.Add(Me.Label4)
        Me.uiPanel0Container.Controls.Add(Me.edNoteReparto)
        Me.uiPanel0Container.Controls.Add(Me.lblDescrizione)
        Me.uiPanel0Container.Controls.Add(Me.edDescrReparto)
        Me.uiPanel0Container.Controls.Add(Me.edCodiceReparto)
        Me.uiPanel0Container.Controls.Add(Me.lblNote)
        Me.uiPanel0Container.Controls.Add(Me.lbcIDCliente)
        Me.uiPanel0Container.Location = New System.Drawing.Point(1, 1)
        Me.uiPanel0Container.Name = "uiPanel0Container"
        Me.uiPanel0Container.Size = New System.Drawing.Size(584, 211)
        Me.uiPanel0Container.TabIndex = 0
        '
        'btnCancella
        '
        Me.btnCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancella.Image = Global.StatoAttivita.My.Resources.Resources.DeleteHS
        Me.btnCancella.Location = New System.Drawing.Point(393, 175)
        Me.btnCancella.Name = "btnCancella"
        Me.btnCancella.Size = New System.Drawing.Size(84, 23)
        Me.btnCancella.TabIndex = 8
        Me.btnCancella.Text = "Cancella"
        Me.btnCancella.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnCancella.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.Location = New System.Drawing.Point(483, 175)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(84, 23)
        Me.btnAnnulla.TabIndex = 6
        Me.btnAnnulla.Text = "Annulla"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnSalva
        '
        Me.btnSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSalva.Image = Global.StatoAttivita.My.Resources.Resources.saveHS
        Me.btnSalva.Location = New System.Drawing.Point(303, 175)
        Me.btnSalva.Name = "btnSalva"
        Me.btnSalva.Size = New System.Drawing.Size(84, 23)
        Me.btnSalva.TabIndex = 5
        Me.btnSalva.Text = "Salva"
        Me.btnSalva.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnSalva.VisualStyleManager = Me.VisualStyleManager1
        '
        'chkProponiSempre
        '
        Me.chkProponiSempre.BackColor = System.Drawing.Color.Transparent
        Me.chkProponiSempre.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProponiSempre.Location = New System.Drawing.Point(175, 78)
        Me.chkProponiSempre.Name = "chkProponiSempre"
        Me.chkProponiSempre.Size = New System.Drawing.Size(104, 23)
        Me.chkProponiSempre.TabIndex = 14
        Me.chkProponiSempre.Text = "Proponi Sempre"
        Me.chkProponiSempre.VisualStyleManager = Me.VisualStyleManager1
        '
        'SequenzaUpDown
        '
        Me.SequenzaUpDown.Location = New System.Drawing.Point(84, 79)
        Me.SequenzaUpDown.Maximum = 10000
        Me.SequenzaUpDown.Name = "SequenzaUpDown"
        Me.SequenzaUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SequenzaUpDown.TabIndex = 13
        Me.SequenzaUpDown.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.SequenzaUpDown.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(13, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Sequenza:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edNoteReparto
        '
        Me.edNoteReparto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNoteReparto.BackColor = System.Drawing.Color.White
        Me.edNoteReparto.Location = New System.Drawing.Point(84, 108)
        Me.edNoteReparto.MaxLength = 255
        Me.edNoteReparto.Multiline = True
        Me.edNoteReparto.Name = "edNoteReparto"
        Me.edNoteReparto.Size = New System.Drawing.Size(487, 42)
        Me.edNoteReparto.TabIndex = 3
        Me.edNoteReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Location = New System.Drawing.Point(13, 52)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(65, 13)
        Me.lblDescrizione.TabIndex = 1
        Me.lblDescrizione.Text = "Descrizione:"
        Me.lblDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'edDescrReparto
        '
        Me.edDescrReparto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edDescrReparto.BackColor = System.Drawing.Color.White
        Me.edDescrReparto.ButtonFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrReparto.Location = New System.Drawing.Point(84, 50)
        Me.edDescrReparto.MaxLength = 150
        Me.edDescrReparto.Name = "edDescrReparto"
        Me.edDescrReparto.Size = New System.Drawing.Size(487, 20)
        Me.edDescrReparto.TabIndex = 1
        Me.edDescrReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'edCodiceReparto
        '
        Me.edCodiceReparto.BackColor = System.Drawing.Color.White
        Me.edCodiceReparto.ButtonFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodiceReparto.Location = New System.Drawing.Point(84, 20)
        Me.edCodiceReparto.MaxLength = 20
        Me.edCodiceReparto.Name = "edCodiceReparto"
        Me.edCodiceReparto.Size = New System.Drawing.Size(195, 21)
        Me.edCodiceReparto.TabIndex = 0
        Me.edCodiceReparto.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Location = New System.Drawing.Point(13, 108)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(33, 13)
        Me.lblNote.TabIndex = 10
        Me.lblNote.Text = "Note:"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbcIDCliente
        '
        Me.lbcIDCliente.AutoSize = True
        Me.lbcIDCliente.BackColor = System.Drawing.Color.Transparent
        Me.lbcIDCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbcIDCliente.Location = New System.Drawing.Point(13, 24)
        Me.lbcIDCliente.Name = "lbcIDCliente"
        Me.lbcIDCliente.Size = New System.Drawing.Size(47, 13)
        Me.lbcIDCliente.TabIndex = 0
        Me.lbcIDCliente.Text = "Codice:"
        Me.lbcIDCliente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Descrizione:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Note:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Codice:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReparto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 219)
        Me.Controls.Add(Me.uiPanel0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmReparto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MODIFICA DATI REPARTO"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanel0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanel0.ResumeLayout(False)
        Me.uiPanel0Container.ResumeLayout(False)
        Me.uiPanel0Container.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uiPanel0 As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanel0Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents edNoteReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents edDescrReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCodiceReparto As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lbcIDCliente As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSalva As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancella As Janus.Windows.EditControls.UIButton
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents chkProponiSempre As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents SequenzaUpDown As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
