<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRicercaArticolo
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
        Dim grdArticoli_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRicercaArticolo))
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanel()
        Me.uipMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.btnEsci = New Janus.Windows.EditControls.UIButton()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.grdArticoli = New Janus.Windows.GridEX.GridEX()
        Me.btnCercaArticolo = New Janus.Windows.EditControls.UIButton()
        Me.edDescrizione = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.edCodice = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblDescrizione = New System.Windows.Forms.Label()
        Me.lblArticolo = New System.Windows.Forms.Label()
        Me.chkCercaArtScaduti = New System.Windows.Forms.CheckBox()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        Me.uipMainContainer.SuspendLayout()
        CType(Me.grdArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.SinglePanel
        Me.uipMain.Id = New System.Guid("957d6750-db8b-4e89-99da-8cd9ed3e683c")
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("957d6750-db8b-4e89-99da-8cd9ed3e683c"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(682, 436), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("957d6750-db8b-4e89-99da-8cd9ed3e683c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uipMain
        '
        Me.uipMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uipMain.InnerContainer = Me.uipMainContainer
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(682, 436)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        '
        'uipMainContainer
        '
        Me.uipMainContainer.Controls.Add(Me.chkCercaArtScaduti)
        Me.uipMainContainer.Controls.Add(Me.btnEsci)
        Me.uipMainContainer.Controls.Add(Me.lblInfo)
        Me.uipMainContainer.Controls.Add(Me.grdArticoli)
        Me.uipMainContainer.Controls.Add(Me.btnCercaArticolo)
        Me.uipMainContainer.Controls.Add(Me.edDescrizione)
        Me.uipMainContainer.Controls.Add(Me.edCodice)
        Me.uipMainContainer.Controls.Add(Me.lblDescrizione)
        Me.uipMainContainer.Controls.Add(Me.lblArticolo)
        Me.uipMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipMainContainer.Name = "uipMainContainer"
        Me.uipMainContainer.Size = New System.Drawing.Size(680, 434)
        Me.uipMainContainer.TabIndex = 0
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Image = My.Resources.Resources.button_cancel_24
        Me.btnEsci.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnEsci.Location = New System.Drawing.Point(564, 358)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(87, 35)
        Me.btnEsci.TabIndex = 19
        Me.btnEsci.Text = "Esci"
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.Location = New System.Drawing.Point(51, 323)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(568, 18)
        Me.lblInfo.TabIndex = 16
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdArticoli
        '
        Me.grdArticoli.ColumnAutoResize = True
        grdArticoli_DesignTimeLayout.LayoutString = resources.GetString("grdArticoli_DesignTimeLayout.LayoutString")
        Me.grdArticoli.DesignTimeLayout = grdArticoli_DesignTimeLayout
        Me.grdArticoli.EmptyRows = True
        Me.grdArticoli.EnterKeyBehavior = Janus.Windows.GridEX.EnterKeyBehavior.MoveToNextCellOrRow
        Me.grdArticoli.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdArticoli.GroupByBoxVisible = False
        Me.grdArticoli.Location = New System.Drawing.Point(51, 61)
        Me.grdArticoli.Name = "grdArticoli"
        Me.grdArticoli.Size = New System.Drawing.Size(568, 256)
        Me.grdArticoli.TabIndex = 15
        '
        'btnCercaArticolo
        '
        Me.btnCercaArticolo.ButtonStyle = Janus.Windows.EditControls.ButtonStyle.Borderless
        Me.btnCercaArticolo.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnCercaArticolo.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnCercaArticolo.ImageVerticalAlignment = Janus.Windows.EditControls.ImageVerticalAlignment.Far
        Me.btnCercaArticolo.Location = New System.Drawing.Point(628, 16)
        Me.btnCercaArticolo.Name = "btnCercaArticolo"
        Me.btnCercaArticolo.Size = New System.Drawing.Size(35, 25)
        Me.btnCercaArticolo.TabIndex = 14
        '
        'edDescrizione
        '
        Me.edDescrizione.BackColor = System.Drawing.Color.White
        Me.edDescrizione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edDescrizione.Location = New System.Drawing.Point(292, 18)
        Me.edDescrizione.Name = "edDescrizione"
        Me.edDescrizione.Size = New System.Drawing.Size(327, 23)
        Me.edDescrizione.TabIndex = 13
        '
        'edCodice
        '
        Me.edCodice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edCodice.Location = New System.Drawing.Point(50, 18)
        Me.edCodice.Name = "edCodice"
        Me.edCodice.Size = New System.Drawing.Size(165, 23)
        Me.edCodice.TabIndex = 12
        '
        'lblDescrizione
        '
        Me.lblDescrizione.AutoSize = True
        Me.lblDescrizione.BackColor = System.Drawing.Color.Transparent
        Me.lblDescrizione.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescrizione.Location = New System.Drawing.Point(225, 22)
        Me.lblDescrizione.Name = "lblDescrizione"
        Me.lblDescrizione.Size = New System.Drawing.Size(61, 13)
        Me.lblDescrizione.TabIndex = 11
        Me.lblDescrizione.Text = "Descrizione"
        '
        'lblArticolo
        '
        Me.lblArticolo.AutoSize = True
        Me.lblArticolo.BackColor = System.Drawing.Color.Transparent
        Me.lblArticolo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArticolo.Location = New System.Drawing.Point(8, 22)
        Me.lblArticolo.Name = "lblArticolo"
        Me.lblArticolo.Size = New System.Drawing.Size(39, 13)
        Me.lblArticolo.TabIndex = 10
        Me.lblArticolo.Text = "Codice"
        '
        'chkCercaArtScaduti
        '
        Me.chkCercaArtScaduti.AutoSize = True
        Me.chkCercaArtScaduti.BackColor = System.Drawing.Color.Transparent
        Me.chkCercaArtScaduti.Location = New System.Drawing.Point(51, 325)
        Me.chkCercaArtScaduti.Name = "chkCercaArtScaduti"
        Me.chkCercaArtScaduti.Size = New System.Drawing.Size(156, 17)
        Me.chkCercaArtScaduti.TabIndex = 20
        Me.chkCercaArtScaduti.Text = "cerca anche articoli scaduti"
        Me.chkCercaArtScaduti.UseVisualStyleBackColor = False
        '
        'frmRicercaArticolo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.uipMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRicercaArticolo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ricerca Articolo"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        Me.uipMainContainer.ResumeLayout(False)
        Me.uipMainContainer.PerformLayout()
        CType(Me.grdArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents edDescrizione As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCodice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblDescrizione As System.Windows.Forms.Label
    Friend WithEvents lblArticolo As System.Windows.Forms.Label
    Friend WithEvents grdArticoli As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnCercaArticolo As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnEsci As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkCercaArtScaduti As System.Windows.Forms.CheckBox
End Class
