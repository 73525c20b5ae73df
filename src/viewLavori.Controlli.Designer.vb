Imports Janus.Windows.GridEX.EditControls

Partial Class viewLavori
	Inherits StatoAttivita.viewBase

	Friend WithEvents edDataConsegna As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents lblDataConsegna As System.Windows.Forms.Label
	Friend WithEvents edLavorazione As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents lblDocumento As System.Windows.Forms.Label
       Friend WithEvents edTipoDocumento As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents edMezzoConsegna As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents edRecapito As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents edCliente As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents edReferente As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents lblNote As System.Windows.Forms.Label
	Friend WithEvents lblMezzoConsegna As System.Windows.Forms.Label
       Friend WithEvents lblCliente As System.Windows.Forms.Label
	Friend WithEvents lblTelefono As System.Windows.Forms.Label
	Friend WithEvents lblReferente As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents edDataDocumento As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents edStatoLavoro As Janus.Windows.GridEX.EditControls.EditBox
       Friend WithEvents Label2 As System.Windows.Forms.Label
       Friend WithEvents edTipoLavoro As Janus.Windows.GridEX.EditControls.EditBox
       Friend WithEvents lblTipoConsegna As System.Windows.Forms.Label
       Friend WithEvents edMateriale As Janus.Windows.GridEX.EditControls.EditBox
       Friend WithEvents Label3 As System.Windows.Forms.Label
       Friend WithEvents edNoteAmministrative As Janus.Windows.GridEX.EditControls.EditBox
       Friend WithEvents lblCodiceDocumento As System.Windows.Forms.Label
       Friend WithEvents edCodiceDocumento As Janus.Windows.GridEX.EditControls.EditBox

       Friend WithEvents Label14 As System.Windows.Forms.Label

       Public WithEvents gridLavori As Janus.Windows.GridEX.GridEX

       Friend WithEvents lblSocieta As System.Windows.Forms.Label
       Friend WithEvents edSocieta As Janus.Windows.GridEX.EditControls.EditBox
       Friend WithEvents gridAttivita As Janus.Windows.GridEX.GridEX
       Friend WithEvents Timer1 As System.Windows.Forms.Timer
       Friend WithEvents uipMain As Janus.Windows.UI.Dock.UIPanelGroup
       Friend WithEvents uipTabs As Janus.Windows.UI.Dock.UIPanelGroup
       Friend WithEvents uipLavoro As Janus.Windows.UI.Dock.UIPanel
       Friend WithEvents uipLavoroContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
       Friend WithEvents uipMateriale As Janus.Windows.UI.Dock.UIPanel
       Friend WithEvents uipMaterialeContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
       Friend WithEvents uipAllegati As Janus.Windows.UI.Dock.UIPanel
       Friend WithEvents uipAllegatiContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
       Friend WithEvents uipAttivita As Janus.Windows.UI.Dock.UIPanel
       Friend WithEvents uipAttivitaContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
       Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
       Friend WithEvents lblLavoroAttivita As System.Windows.Forms.Label
       Friend WithEvents lblClienteAttivita As System.Windows.Forms.Label
       Friend WithEvents lblLavoroMateriale As System.Windows.Forms.Label
       Friend WithEvents lblClienteMateriale As System.Windows.Forms.Label
       Friend WithEvents lblLavoroAllegati As System.Windows.Forms.Label
       Friend WithEvents lblClienteAllegati As System.Windows.Forms.Label
       Friend WithEvents uipColli As Janus.Windows.UI.Dock.UIPanel
       Friend WithEvents uipColliContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
       Friend WithEvents lblLavoroColli As System.Windows.Forms.Label
       Friend WithEvents lblClienteColli As System.Windows.Forms.Label
       Friend WithEvents gridColli As Janus.Windows.GridEX.GridEX
       Friend WithEvents btnCaricaColli As Janus.Windows.EditControls.UIButton
       Friend WithEvents gridAllegati As Janus.Windows.GridEX.GridEX
       Friend WithEvents btnAggiungiAllegato As Janus.Windows.EditControls.UIButton
       Friend WithEvents btnRimuoviAllegato As Janus.Windows.EditControls.UIButton
       Friend WithEvents btnScaricaAllegato As Janus.Windows.EditControls.UIButton
       Friend WithEvents AllegatiBindingSource As System.Windows.Forms.BindingSource

   End Class
