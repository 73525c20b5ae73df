<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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

    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.btnLogin = New Janus.Windows.EditControls.UIButton()
        Me.btnAnnulla = New Janus.Windows.EditControls.UIButton()
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.uiPanelMain = New Janus.Windows.UI.Dock.UIPanel()
        Me.uiPanelMainContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer()
        Me.chcSempreLoggato = New System.Windows.Forms.CheckBox()
        Me.btnLogout = New Janus.Windows.EditControls.UIButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelMain.SuspendLayout()
        Me.uiPanelMainContainer.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsernameLabel
        '
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.Location = New System.Drawing.Point(6, 129)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(220, 23)
        Me.UsernameLabel.TabIndex = 0
        Me.UsernameLabel.Text = "&Nome utente"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PasswordLabel
        '
        Me.PasswordLabel.BackColor = System.Drawing.Color.Transparent
        Me.PasswordLabel.Location = New System.Drawing.Point(6, 182)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.PasswordLabel.TabIndex = 2
        Me.PasswordLabel.Text = "&Password"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UsernameTextBox
        '
        Me.UsernameTextBox.Location = New System.Drawing.Point(8, 155)
        Me.UsernameTextBox.Name = "UsernameTextBox"
        Me.UsernameTextBox.Size = New System.Drawing.Size(218, 21)
        Me.UsernameTextBox.TabIndex = 0
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(8, 208)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordTextBox.Size = New System.Drawing.Size(218, 21)
        Me.PasswordTextBox.TabIndex = 1
        '
        'btnLogin
        '
        Me.btnLogin.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogin.Image = My.Resources.Resources.PasswordOn
        Me.btnLogin.Location = New System.Drawing.Point(8, 290)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(87, 33)
        Me.btnLogin.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnLogin.TabIndex = 3
        Me.btnLogin.Text = "LogIn"
        Me.btnLogin.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnAnnulla
        '
        Me.btnAnnulla.Location = New System.Drawing.Point(139, 342)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(87, 23)
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Text = "Chiudi"
        Me.btnAnnulla.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.AllowAutoHideAnimation = False
        Me.UiPanelManager1.AllowPanelDrag = False
        Me.UiPanelManager1.AllowPanelDrop = False
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.uiPanelMain.Id = New System.Guid("ea899c86-50b1-48b5-87eb-80bdf758bf0a")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("ea899c86-50b1-48b5-87eb-80bdf758bf0a"), Janus.Windows.UI.Dock.PanelDockStyle.Top, New System.Drawing.Size(242, 375), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("ea899c86-50b1-48b5-87eb-80bdf758bf0a"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelMain
        '
        Me.uiPanelMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.uiPanelMain.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.UseFormatStyle
        Me.uiPanelMain.InnerContainer = Me.uiPanelMainContainer
        Me.uiPanelMain.Location = New System.Drawing.Point(3, 3)
        Me.uiPanelMain.Name = "uiPanelMain"
        Me.uiPanelMain.Size = New System.Drawing.Size(242, 375)
        Me.uiPanelMain.TabIndex = 4
        Me.uiPanelMain.Text = "Panel 0"
        '
        'uiPanelMainContainer
        '
        Me.uiPanelMainContainer.Controls.Add(Me.chcSempreLoggato)
        Me.uiPanelMainContainer.Controls.Add(Me.btnLogout)
        Me.uiPanelMainContainer.Controls.Add(Me.PictureBox1)
        Me.uiPanelMainContainer.Controls.Add(Me.UsernameLabel)
        Me.uiPanelMainContainer.Controls.Add(Me.PasswordLabel)
        Me.uiPanelMainContainer.Controls.Add(Me.btnAnnulla)
        Me.uiPanelMainContainer.Controls.Add(Me.btnLogin)
        Me.uiPanelMainContainer.Controls.Add(Me.PasswordTextBox)
        Me.uiPanelMainContainer.Controls.Add(Me.UsernameTextBox)
        Me.uiPanelMainContainer.Location = New System.Drawing.Point(1, 1)
        Me.uiPanelMainContainer.Name = "uiPanelMainContainer"
        Me.uiPanelMainContainer.Size = New System.Drawing.Size(240, 373)
        Me.uiPanelMainContainer.TabIndex = 0
        '
        'chcSempreLoggato
        '
        Me.chcSempreLoggato.AutoSize = True
        Me.chcSempreLoggato.BackColor = System.Drawing.Color.Transparent
        Me.chcSempreLoggato.Location = New System.Drawing.Point(9, 248)
        Me.chcSempreLoggato.Name = "chcSempreLoggato"
        Me.chcSempreLoggato.Size = New System.Drawing.Size(153, 17)
        Me.chcSempreLoggato.TabIndex = 8
        Me.chcSempreLoggato.Text = "mantienimi sempre loggato"
        Me.chcSempreLoggato.UseVisualStyleBackColor = False
        '
        'btnLogout
        '
        Me.btnLogout.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogout.Image = My.Resources.Resources.PasswordOff
        Me.btnLogout.Location = New System.Drawing.Point(139, 290)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(86, 33)
        Me.btnLogout.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.Red
        Me.btnLogout.TabIndex = 7
        Me.btnLogout.Text = "LogOut"
        Me.btnLogout.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.LogoPRIRIMEXOrizzontale
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(240, 126)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'frmLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(248, 381)
        Me.ControlBox = False
        Me.Controls.Add(Me.uiPanelMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gestione Accesso"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelMain.ResumeLayout(False)
        Me.uiPanelMainContainer.ResumeLayout(False)
        Me.uiPanelMainContainer.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLogin As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAnnulla As Janus.Windows.EditControls.UIButton
    Friend WithEvents uiPanelMain As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiPanelMainContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnLogout As Janus.Windows.EditControls.UIButton
    Friend WithEvents chcSempreLoggato As System.Windows.Forms.CheckBox
End Class
