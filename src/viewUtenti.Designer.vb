<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class viewUtenti
    Inherits StatoAttivita.viewBase

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim gridUtenti_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(viewUtenti))
        Me.gridUtenti = New Janus.Windows.GridEX.GridEX
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uiPanelProva.SuspendLayout()
        Me.uiPanelProvaContainer.SuspendLayout()
        CType(Me.gridUtenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uiPanelProva
        '
        Me.uiPanelProva.Text = "Utenti"
        '
        'uiPanelProvaContainer
        '
        Me.uiPanelProvaContainer.Controls.Add(Me.gridUtenti)
        '
        'gridUtenti
        '
        Me.gridUtenti.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gridUtenti.ColumnAutoResize = True
        gridUtenti_DesignTimeLayout.LayoutString = resources.GetString("gridUtenti_DesignTimeLayout.LayoutString")
        Me.gridUtenti.DesignTimeLayout = gridUtenti_DesignTimeLayout
        Me.gridUtenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridUtenti.GroupByBoxVisible = False
        Me.gridUtenti.Location = New System.Drawing.Point(0, 0)
        Me.gridUtenti.Name = "gridUtenti"
        Me.gridUtenti.TabIndex = 0
        Me.gridUtenti.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'viewUtenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "viewUtenti"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uiPanelProva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uiPanelProva.ResumeLayout(False)
        Me.uiPanelProvaContainer.ResumeLayout(False)
        CType(Me.gridUtenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gridUtenti As Janus.Windows.GridEX.GridEX
End Class
