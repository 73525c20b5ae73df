<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificaNoteMuda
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
        Me.components = New System.ComponentModel.Container
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.uipCmd = New Janus.Windows.UI.Dock.UIPanel
        Me.uipCmdContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.lblPassword = New System.Windows.Forms.Label
        Me.edUtente = New Janus.Windows.GridEX.EditControls.EditBox
        Me.edPassword = New Janus.Windows.GridEX.EditControls.EditBox
        Me.btnOK = New Janus.Windows.EditControls.UIButton
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.uipMain = New Janus.Windows.UI.Dock.UIPanel
        Me.uipMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.edNote = New Janus.Windows.GridEX.EditControls.EditBox
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uipCmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipCmd.SuspendLayout()
        Me.uipCmdContainer.SuspendLayout()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uipMain.SuspendLayout()
        Me.uipMainContainer.SuspendLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.DefaultPanelSettings.CaptionVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.ClientArea
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        Me.uipCmd.Id = New System.Guid("b0fefc03-548c-4b23-905c-9eafbe73f932")
        Me.UiPanelManager1.Panels.Add(Me.uipCmd)
        Me.uipMain.Id = New System.Guid("2f05b403-dbe4-4d15-a340-868bb1b9495f")
        Me.UiPanelManager1.Panels.Add(Me.uipMain)
        '
        'Design Time Panel Info:
        '
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("2f05b403-dbe4-4d15-a340-868bb1b9495f"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(505, 211), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("b0fefc03-548c-4b23-905c-9eafbe73f932"), Janus.Windows.UI.Dock.PanelDockStyle.Bottom, New System.Drawing.Size(505, 114), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("2f05b403-dbe4-4d15-a340-868bb1b9495f"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("b0fefc03-548c-4b23-905c-9eafbe73f932"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2003
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'uipCmd
        '
        Me.uipCmd.InnerContainer = Me.uipCmdContainer
        Me.uipCmd.Location = New System.Drawing.Point(3, 214)
        Me.uipCmd.Name = "uipCmd"
        Me.uipCmd.Size = New System.Drawing.Size(505, 114)
        Me.uipCmd.TabIndex = 4
        Me.uipCmd.Text = "Panel 0"
        '
        'uipCmdContainer
        '
        Me.uipCmdContainer.Controls.Add(Me.lblPassword)
        Me.uipCmdContainer.Controls.Add(Me.edUtente)
        Me.uipCmdContainer.Controls.Add(Me.edPassword)
        Me.uipCmdContainer.Controls.Add(Me.btnOK)
        Me.uipCmdContainer.Controls.Add(Me.btnAnnulla)
        Me.uipCmdContainer.Controls.Add(Me.Label4)
        Me.uipCmdContainer.Location = New System.Drawing.Point(1, 5)
        Me.uipCmdContainer.Name = "uipCmdContainer"
        Me.uipCmdContainer.Size = New System.Drawing.Size(503, 108)
        Me.uipCmdContainer.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(15, 46)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(33, 14)
        Me.lblPassword.TabIndex = 39
        Me.lblPassword.Text = "Psw:"
        '
        'edUtente
        '
        Me.edUtente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edUtente.BackColor = System.Drawing.Color.White
        Me.edUtente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edUtente.Location = New System.Drawing.Point(66, 11)
        Me.edUtente.MaxLength = 255
        Me.edUtente.Name = "edUtente"
        Me.edUtente.Size = New System.Drawing.Size(412, 23)
        Me.edUtente.TabIndex = 34
        Me.edUtente.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.edUtente.VisualStyleManager = Me.VisualStyleManager1
        '
        'edPassword
        '
        Me.edPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edPassword.Location = New System.Drawing.Point(66, 40)
        Me.edPassword.Name = "edPassword"
        Me.edPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.edPassword.Size = New System.Drawing.Size(412, 22)
        Me.edPassword.TabIndex = 35
        Me.edPassword.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.edPassword.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Image = My.Resources.Resources.EditTableHS
        Me.btnOK.Location = New System.Drawing.Point(286, 72)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(98, 25)
        Me.btnOK.TabIndex = 36
        Me.btnOK.Text = "Modifica"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnOK.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnulla.Location = New System.Drawing.Point(390, 72)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(98, 25)
        Me.btnAnnulla.TabIndex = 37
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.btnAnnulla.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 14)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Utente:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uipMain
        '
        Me.uipMain.InnerContainer = Me.uipMainContainer
        Me.uipMain.Location = New System.Drawing.Point(3, 3)
        Me.uipMain.Name = "uipMain"
        Me.uipMain.Size = New System.Drawing.Size(505, 211)
        Me.uipMain.TabIndex = 4
        Me.uipMain.Text = "Panel 0"
        '
        'uipMainContainer
        '
        Me.uipMainContainer.Controls.Add(Me.edNote)
        Me.uipMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uipMainContainer.Name = "uipMainContainer"
        Me.uipMainContainer.Size = New System.Drawing.Size(503, 209)
        Me.uipMainContainer.TabIndex = 0
        '
        'edNote
        '
        Me.edNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.edNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.edNote.Location = New System.Drawing.Point(21, 18)
        Me.edNote.MaxLength = 500
        Me.edNote.Multiline = True
        Me.edNote.Name = "edNote"
        Me.edNote.Size = New System.Drawing.Size(460, 173)
        Me.edNote.TabIndex = 1
        Me.edNote.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.edNote.VisualStyleManager = Me.VisualStyleManager1
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'frmModificaNoteMuda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 331)
        Me.Controls.Add(Me.uipMain)
        Me.Controls.Add(Me.uipCmd)
        Me.MinimizeBox = False
        Me.Name = "frmModificaNoteMuda"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Modifica Note"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uipCmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipCmd.ResumeLayout(False)
        Me.uipCmdContainer.ResumeLayout(False)
        Me.uipCmdContainer.PerformLayout()
        CType(Me.uipMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uipMain.ResumeLayout(False)
        Me.uipMainContainer.ResumeLayout(False)
        Me.uipMainContainer.PerformLayout()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents uipCmd As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipCmdContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents edUtente As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edPassword As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edNote As Janus.Windows.GridEX.EditControls.EditBox
End Class
