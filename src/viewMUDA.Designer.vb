<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewMUDA
    Inherits StatoAttivita.viewBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewMUDA))
        Dim gridMuda_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim Scheme0 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Me.gridMuda = New Janus.Windows.GridEX.GridEX
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.GridEXExporter1 = New Janus.Windows.GridEX.Export.GridEXExporter(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ccDaData = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.ccAData = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.btnVisualizza = New Janus.Windows.EditControls.UIButton
        Me.btnContrai = New Janus.Windows.EditControls.UIButton
        Me.btnEspandi = New Janus.Windows.EditControls.UIButton
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.gridMuda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.DefaultPanelSettings.ActiveCaptionMode = Janus.Windows.UI.Dock.ActiveCaptionMode.Never
        Me.UiPanelManager1.DefaultPanelSettings.AutoHideButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.MaximizeFloatingPanel
        Me.UiPanelManager1.DefaultPanelSettings.CaptionStyle = Janus.Windows.UI.Dock.PanelCaptionStyle.Dialog
        Me.UiPanelManager1.DefaultPanelSettings.CloseButtonVisible = False
        Me.UiPanelManager1.DefaultPanelSettings.InnerAreaStyle = Janus.Windows.UI.Dock.PanelInnerAreaStyle.Dialog
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Id = New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87")
        Me.UiPanelManager1.Panels.Add(Me.uiPanelProva)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), Janus.Windows.UI.Dock.PanelDockStyle.Fill, New System.Drawing.Size(1002, 627), True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("23bb2275-ad49-4ab5-b50e-17bf0f23ee87"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Size = New System.Drawing.Size(1002, 627)
        Me.uiPanelProva.Text = "Gestione MUDA"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.btnContrai)
        Me.uiPanelProvaContainer.Controls.Add(Me.btnEspandi)
        Me.uiPanelProvaContainer.Controls.Add(Me.btnVisualizza)
        Me.uiPanelProvaContainer.Controls.Add(Me.ccAData)
        Me.uiPanelProvaContainer.Controls.Add(Me.ccDaData)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label2)
        Me.uiPanelProvaContainer.Controls.Add(Me.Label1)
        Me.uiPanelProvaContainer.Controls.Add(Me.gridMuda)
        Me.uiPanelProvaContainer.Size = New System.Drawing.Size(1000, 603)
        '
        'gridMuda
        '
        Me.gridMuda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gridMuda.BuiltInTextsData = resources.GetString("gridMuda.BuiltInTextsData")
        gridMuda_DesignTimeLayout.LayoutString = resources.GetString("gridMuda_DesignTimeLayout.LayoutString")
        Me.gridMuda.DesignTimeLayout = gridMuda_DesignTimeLayout
        Me.gridMuda.FilterMode = Janus.Windows.GridEX.FilterMode.Manual
        Me.gridMuda.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.gridMuda.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.gridMuda.FrozenColumns = 5
        Me.gridMuda.GridLineStyle = Janus.Windows.GridEX.GridLineStyle.Solid
        Me.gridMuda.HeaderFormatStyle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gridMuda.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.False
        Me.gridMuda.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gridMuda.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gridMuda.Hierarchical = True
        Me.gridMuda.Location = New System.Drawing.Point(0, 76)
        Me.gridMuda.Name = "gridMuda"
        Me.gridMuda.RowFormatStyle.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.gridMuda.Size = New System.Drawing.Size(1000, 527)
        Me.gridMuda.TabIndex = 0
        Me.gridMuda.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gridMuda.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        Scheme0.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        Scheme0.Name = "Scheme0"
        Scheme0.Office2007CustomColor = System.Drawing.Color.Empty
        Scheme0.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(Scheme0)
        '
        'GridEXExporter1
        '
        Me.GridEXExporter1.GridEX = Me.gridMuda
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(143, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "a"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(63, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Visualizza i dati da"
        '
        'ccDaData
        '
        Me.ccDaData.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Long
        '
        '
        '
        Me.ccDaData.DropDownCalendar.Name = ""
        Me.ccDaData.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccDaData.Location = New System.Drawing.Point(182, 14)
        Me.ccDaData.Name = "ccDaData"
        Me.ccDaData.Size = New System.Drawing.Size(177, 21)
        Me.ccDaData.TabIndex = 3
        Me.ccDaData.TodayButtonText = "Oggi"
        Me.ccDaData.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccDaData.VisualStyleManager = Me.VisualStyleManager1
        '
        'ccAData
        '
        Me.ccAData.DateFormat = Janus.Windows.CalendarCombo.DateFormat.Long
        '
        '
        '
        Me.ccAData.DropDownCalendar.Name = ""
        Me.ccAData.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccAData.Location = New System.Drawing.Point(182, 43)
        Me.ccAData.Name = "ccAData"
        Me.ccAData.Size = New System.Drawing.Size(177, 21)
        Me.ccAData.TabIndex = 4
        Me.ccAData.TodayButtonText = "Oggi"
        Me.ccAData.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2007
        Me.ccAData.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnVisualizza
        '
        Me.btnVisualizza.Image = My.Resources.Resources.search
        Me.btnVisualizza.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnVisualizza.Location = New System.Drawing.Point(391, 18)
        Me.btnVisualizza.Name = "btnVisualizza"
        Me.btnVisualizza.Size = New System.Drawing.Size(93, 43)
        Me.btnVisualizza.TabIndex = 5
        Me.btnVisualizza.Text = "Mostra"
        Me.btnVisualizza.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnContrai
        '
        Me.btnContrai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContrai.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContrai.Location = New System.Drawing.Point(917, 83)
        Me.btnContrai.Name = "btnContrai"
        Me.btnContrai.Size = New System.Drawing.Size(19, 19)
        Me.btnContrai.TabIndex = 21
        Me.btnContrai.Text = "-"
        Me.btnContrai.VisualStyleManager = Me.VisualStyleManager1
        '
        'btnEspandi
        '
        Me.btnEspandi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEspandi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEspandi.Location = New System.Drawing.Point(943, 83)
        Me.btnEspandi.Name = "btnEspandi"
        Me.btnEspandi.Size = New System.Drawing.Size(19, 19)
        Me.btnEspandi.TabIndex = 20
        Me.btnEspandi.Text = "+"
        Me.btnEspandi.VisualStyleManager = Me.VisualStyleManager1
        '
        'viewMUDA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "viewMUDA"
        Me.Size = New System.Drawing.Size(1008, 633)
        Me.Controls.SetChildIndex(Me.uiPanelProva, 0)
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        Me.uiPanelProvaContainer.PerformLayout()
        CType(Me.gridMuda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridMuda As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEXExporter1 As Janus.Windows.GridEX.Export.GridEXExporter
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnVisualizza As Janus.Windows.EditControls.UIButton
    Friend WithEvents ccAData As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents ccDaData As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents btnContrai As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnEspandi As Janus.Windows.EditControls.UIButton

End Class
