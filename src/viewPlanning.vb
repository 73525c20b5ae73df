' Declares the designer-side part of the viewPlanning view, a viewBase subclass, and disposes of
' its component container. The fields are the view's controls and data components: Janus tabs and
' docking panels, two Schedule controls with a Calendar, a GridEX grid, check boxes, command bar
' commands, context menus, a timer and a print document. Each data field pairs a BindingSource
' with a TableAdapter over the typed Planning dataset. A TableAdapterManager sits alongside them.
' A few private module-level fields at the end keep the active schedule, a grid filter condition
' and two grid format styles.
Imports System
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.CalendarCombo
Imports Janus.Windows.EditControls

Imports Janus.Windows.Schedule

Imports System.Transactions
Imports System.Windows.Forms

Imports StatoAttivita.PlanningTableAdapters
Imports StatoAttivita.AttivitaTableAdapters

Imports System.Collections.Generic

''' <summary>
''' Viste di elencoazione delle attività
''' </summary>
''' <remarks></remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class viewPlanning
	Inherits viewBase

	'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' A true disposing flag means the call came from Dispose() rather than the finalizer, so
		' managed objects may still be released. The container is checked for Nothing because it
		' is only created when the designer added components that need it.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		' The base class is called on every path, whatever the flag, so viewBase and the Control
		' chain can release their own resources and window handle. It runs after the container so
		' that owned components are freed first.
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Every control is declared WithEvents, so a method elsewhere in the class with a matching
	''' Handles clause is attached automatically when the field is assigned. That handler is
	''' detached when the field is reassigned or set to Nothing.
	''' </summary>
	Friend WithEvents uiTabPlanning As Janus.Windows.UI.Tab.UITab
	Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
	Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
	Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Friend WithEvents uipPlanning As Janus.Windows.UI.Dock.UIPanelGroup
	Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
	Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
	''' <summary>
	''' This is one of the two Janus Schedule controls. The private scheduleAttivo field below has
	''' the same Schedule type, so it can point at either this control or ScheduleAttivita.
	''' </summary>
	Friend WithEvents ScheduleRisorse As Janus.Windows.Schedule.Schedule
	Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
	Friend WithEvents UiCommandManager1 As Janus.Windows.UI.CommandBars.UICommandManager
	Friend WithEvents BottomRebar1 As Janus.Windows.UI.CommandBars.UIRebar
	Friend WithEvents UiCommandBar1 As Janus.Windows.UI.CommandBars.UICommandBar
	Friend WithEvents cmdPrgRisorsa As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents LeftRebar1 As Janus.Windows.UI.CommandBars.UIRebar
	Friend WithEvents RightRebar1 As Janus.Windows.UI.CommandBars.UIRebar
	Friend WithEvents TopRebar1 As Janus.Windows.UI.CommandBars.UIRebar
	Friend WithEvents cmdNuovaPrg1 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents Calendar As Janus.Windows.Schedule.Calendar
	Friend WithEvents cmdSalvaPrg1 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents cmdSalvaPrg As Janus.Windows.UI.CommandBars.UICommand
	''' <summary>
	''' Each BindingSource sits between controls and a table of the Planning dataset, and its
	''' TableAdapter fills or updates that table. Changing a data source means changing both members
	''' of the pair.
	''' </summary>
	Friend WithEvents RisorseProgrammateBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents Planning As StatoAttivita.Planning
	Friend WithEvents Risorse_ProgrammateTableAdapter As StatoAttivita.PlanningTableAdapters.Planning_RisorseTableAdapter
	Friend WithEvents RisorseBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents RisorseTableAdapter As StatoAttivita.PlanningTableAdapters.RisorseTableAdapter
	Friend WithEvents AttivitaProgrammateBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents Attivita_ProgrammateTableAdapter As StatoAttivita.PlanningTableAdapters.Attivita_ProgrammateTableAdapter
	Friend WithEvents AttivitaDaProgrammareBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents Attivita_DaProgrammareTableAdapter As StatoAttivita.PlanningTableAdapters.Attivita_DaProgrammareTableAdapter
	Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
	Friend WithEvents uipCalendar As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uiPanel1Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents uiPanel1 As Janus.Windows.UI.Dock.UIPanelGroup
	Friend WithEvents uipRisorse As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uipRisorseContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents TipoRisorsaBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents TipoRisorsaTableAdapter As StatoAttivita.PlanningTableAdapters.TipoRisorsaTableAdapter
	''' <summary>
	''' A typed-dataset TableAdapterManager can save several adapters in one UpdateAll call,
	''' ordering inserts, updates and deletes by table relations. System.Transactions is imported
	''' for transactional use.
	''' </summary>
	Friend WithEvents TableAdapterManager As StatoAttivita.PlanningTableAdapters.TableAdapterManager
	Friend WithEvents gridTipoRisorsa As Janus.Windows.GridEX.GridEX
	''' <summary>
	''' These four Janus UICheckBox controls are declared side by side, each raising its own events
	''' through WithEvents.
	''' </summary>
	Friend WithEvents chkSospeso As Janus.Windows.EditControls.UICheckBox
	Friend WithEvents chkInLavoro As Janus.Windows.EditControls.UICheckBox
	Friend WithEvents chkDaAvviare As Janus.Windows.EditControls.UICheckBox
	Friend WithEvents chkNuovo As Janus.Windows.EditControls.UICheckBox
	Friend WithEvents cmdVerificaPrg1 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents cmdVerificaPrg As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
	Friend WithEvents cmdDatiRisorsa As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents Separator1 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents cmdEditaRisorsa1 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents ScheduleAttivita As Janus.Windows.Schedule.Schedule
	Friend WithEvents uipAttDaProg As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uipBottomContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents uipTop As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uipTopContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	''' <summary>
	''' A SchedulePrintDocument renders the content of a Janus Schedule for printing. It behaves as
	''' a standard PrintDocument, so it can feed print or preview dialogs.
	''' </summary>
	Friend WithEvents SchedulePrint As Janus.Windows.Schedule.SchedulePrintDocument
	Friend WithEvents ctmSchedule As System.Windows.Forms.ContextMenu
	Friend WithEvents menuItem4 As System.Windows.Forms.MenuItem
	Friend WithEvents ctmToday As System.Windows.Forms.MenuItem
	''' <summary>
	''' These menus use the legacy System.Windows.Forms ContextMenu and MenuItem types rather than
	''' ContextMenuStrip. Their Click handlers follow the older MenuItem event model.
	''' </summary>
	Friend WithEvents ctmTimeNavigator As System.Windows.Forms.ContextMenu
	Friend WithEvents menuItem6 As System.Windows.Forms.MenuItem
	Friend WithEvents sixtyminutes As System.Windows.Forms.MenuItem
	Friend WithEvents thirtyminutes As System.Windows.Forms.MenuItem
	Friend WithEvents fifteenminutes As System.Windows.Forms.MenuItem
	Friend WithEvents tenminutes As System.Windows.Forms.MenuItem
	Friend WithEvents fiveminutes As System.Windows.Forms.MenuItem
	Friend WithEvents Separator2 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents cmdStampaPrg1 As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents cmdStampaPrg As Janus.Windows.UI.CommandBars.UICommand
	Friend WithEvents uipAttScadute As Janus.Windows.UI.Dock.UIPanel
	Friend WithEvents uipBottom1Container As Janus.Windows.UI.Dock.UIPanelInnerContainer
	Friend WithEvents AttivitaScaduteBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents AttivitaScaduteTableAdapter As StatoAttivita.PlanningTableAdapters.AttivitaScaduteTableAdapter
	Friend WithEvents lblScaduti As System.Windows.Forms.Label
	''' <summary>
	''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update labels and
	''' grids directly without Invoke.
	''' </summary>
	Friend WithEvents tmrScaduti As System.Windows.Forms.Timer
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
	Friend WithEvents lblRisorse As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents gbLegenda As Janus.Windows.EditControls.UIGroupBox
	Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
	Friend WithEvents chkControllaRisorse As Janus.Windows.EditControls.UICheckBox
	Friend WithEvents chkAccodaPrg As Janus.Windows.EditControls.UICheckBox

#Region " Variabili a Livello di Modulo "

	'[] lista tipi risorse
	'[] lista risorse
	'[] lista stati attività
	'[] schedule attivo 
	Private scheduleAttivo As Schedule
	''[] lista appointment attività para schedule attività

    Private fcTipo As GridEXFilterCondition
    ''' <summary>
    ''' GridEXFormatStyle instances are kept at module level so one bold and one normal style can be
    ''' reused for many rows instead of being rebuilt each time. The fcTipo filter condition beside
    ''' them likewise persists between calls.
    ''' </summary>
    Private styleBold As GridEXFormatStyle
    Private styleNormal As GridEXFormatStyle

#End Region

End Class
