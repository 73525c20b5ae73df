<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOreOperatore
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim gridOre_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOreOperatore))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ccDataIni = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ccDataFine = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.btnVisualizza = New Janus.Windows.EditControls.UIButton()
        Me.gridOre = New Janus.Windows.GridEX.GridEX()
        Me.btnChiudi = New Janus.Windows.EditControls.UIButton()
        CType(Me.gridOre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.Text = "Dal:"
        '
        'ccDataIni
        '
        Me.ccDataIni.Location = New System.Drawing.Point(44, 12)
        Me.ccDataIni.Name = "ccDataIni"
        Me.ccDataIni.Size = New System.Drawing.Size(110, 21)
        Me.ccDataIni.TabIndex = 0
        Me.ccDataIni.TodayButtonText = "Oggi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(168, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.Text = "Al:"
        '
        'ccDataFine
        '
        Me.ccDataFine.Location = New System.Drawing.Point(194, 12)
        Me.ccDataFine.Name = "ccDataFine"
        Me.ccDataFine.Size = New System.Drawing.Size(110, 21)
        Me.ccDataFine.TabIndex = 1
        Me.ccDataFine.TodayButtonText = "Oggi"
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Location = New System.Drawing.Point(320, 10)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(90, 25)
        Me.btnVisualizza.TabIndex = 2
        Me.btnVisualizza.Text = "Visualizza"
        '
        'gridOre
        '
        Me.gridOre.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gridOre.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridOre.ColumnAutoResize = True
        gridOre_DesignTimeLayout.LayoutString = resources.GetString("gridOre_DesignTimeLayout.LayoutString")
        Me.gridOre.DesignTimeLayout = gridOre_DesignTimeLayout
        Me.gridOre.GroupByBoxVisible = False
        Me.gridOre.Location = New System.Drawing.Point(12, 44)
        Me.gridOre.Name = "gridOre"
        Me.gridOre.Size = New System.Drawing.Size(400, 265)
        Me.gridOre.TabIndex = 3
        '
        'btnChiudi
        '
        Me.btnChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChiudi.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChiudi.Location = New System.Drawing.Point(322, 320)
        Me.btnChiudi.Name = "btnChiudi"
        Me.btnChiudi.Size = New System.Drawing.Size(90, 25)
        Me.btnChiudi.TabIndex = 4
        Me.btnChiudi.Text = "Chiudi"
        '
        'frmOreOperatore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnChiudi
        Me.ClientSize = New System.Drawing.Size(424, 356)
        Me.Controls.Add(Me.btnChiudi)
        Me.Controls.Add(Me.gridOre)
        Me.Controls.Add(Me.btnVisualizza)
        Me.Controls.Add(Me.ccDataFine)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ccDataIni)
        Me.Controls.Add(Me.Label1)
        Me.MinimizeBox = False
        Me.Name = "frmOreOperatore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ORE LAVORATE PER OPERATORE"
        CType(Me.gridOre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ccDataIni As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ccDataFine As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents btnVisualizza As Janus.Windows.EditControls.UIButton
    Friend WithEvents gridOre As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnChiudi As Janus.Windows.EditControls.UIButton
End Class
