Imports Janus.Windows.UI.Dock
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.Common
Imports Janus.Windows.EditControls
Imports Janus.Windows.GridEX

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Ribbon1 As Janus.Windows.Ribbon.Ribbon
    Friend WithEvents RTLavori As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RGLavori As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnNuovoLavoro As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTAttivita As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiViewPanel As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uiViewPanelContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents RGAttivita As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnNuovaAttivita As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents btnSalvaAttivita As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnModificaLavoro As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTUtenti As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents frmMainStatusBar As Janus.Windows.Ribbon.RibbonStatusBar
    Friend WithEvents lcUtente As Janus.Windows.Ribbon.LabelCommand
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lcData As Janus.Windows.Ribbon.LabelCommand
    Friend WithEvents RGUtenti As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnModificaUtente As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnNuovoUtente As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTReparti As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RGReparti As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnNuovoReparto As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTArchivio As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RGArchivio As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnModificaArchivio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnSalvaReparto As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCancellaReparto As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCancellaAttivita As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnRimuoviFiltroLavoro As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnFiltraLavori As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnLogin As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents TimerInAttivita As System.Windows.Forms.Timer
    Friend WithEvents ButtonCommand1 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents ButtonCommand2 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTMagazzino As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RTMuda As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RGMuda As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnInserisciMuda As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnModificaMuda As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCancellaMuda As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnEsportaMuda As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnDesVar As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnImpostazioni As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCancellaLavoro As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCancellaArchivio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RGMagazzino As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnScaricoMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnControllaMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnEsportaMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnInventarioMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnStampaLavoro As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnStampaArchivio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnAggiornaLavori As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnAggiornaArchivio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTConsegna As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RGConsegna As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnModificaConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCancellaConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnFiltraConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnRimuoviFiltroConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnStampaConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnAggiornaConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnNuovoConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTStatistica As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RibbonGroup1 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnStatisticaLavori As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnStatisticaReparti As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnStatisticaOperatori As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RTArticoliCF As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RibbonGroup2 As Janus.Windows.Ribbon.RibbonGroup

End Class
