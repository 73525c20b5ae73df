' Declares part of a Windows Forms form class: the standard Dispose override for designer
' components, WithEvents fields for its controls, and private fields for the form's records,
' managers and lists. Disposal first releases the designer's component container and then always
' hands off to the base form.
Imports System.Runtime.InteropServices

Imports Microsoft.VisualBasic.CallType
Imports System.Data.SqlClient
Imports log4net

Imports StatoAttivita.Manager

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLavoro
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' Components are released only on an explicit Dispose call (disposing True), not from
            ' finalization, and only when the designer actually created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and Friend
    ''' access exposes them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents btnScaricaColli As Janus.Windows.EditControls.UIButton
    Friend WithEvents tabAllegati As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents btnRimuoviAllegato As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAggiungiAllegato As Janus.Windows.EditControls.UIButton
    Friend WithEvents gridAllegati As Janus.Windows.GridEX.GridEX
    Friend WithEvents AllegatiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents uipCommand As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents uipCommandContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents btnVisualizzaAllegato As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnStampa As Janus.Windows.EditControls.UIButton
    Friend WithEvents edRecapito As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnCreaEtichette As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comboOreConsegna As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents edRuolo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRuolo As System.Windows.Forms.Label
    Friend WithEvents edSettore As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblSettore As System.Windows.Forms.Label
    Friend WithEvents edCommessa As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblCommessa As System.Windows.Forms.Label

#Region " Variabili "

    ''' <summary>
    ''' These fields have no initializers, so each is Nothing until assigned and must be set before
    ''' its members are used.
    ''' </summary>
    Private Lavoro As LavoroManager.Lavoro
    Private LavoroDaCopiare As LavoroManager.Lavoro
    Private LavoroMng As LavoroManager
    Private AttivitaMng As AttivitaManager
    Private ClientiMng As ClientiManager
    Private lstClienti As List(Of ClientiManager.Cliente)
    Private lstReferenti As List(Of ClientiManager.Cliente.Referente)
    Private lstAllegati As List(Of LavoroManager.Allegato)
    Private StatoLavoro As String

#End Region

End Class
