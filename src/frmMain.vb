' Declares the main window's designer part: a Dispose override that frees the designer's component
' container, the ribbon commands, groups and print dialog as event-bound fields, and public fields
' for shared state. The view, user and list fields are public so other code can read and fill
' them. They are not created here and stay Nothing until assigned.
Imports StatoAttivita.Manager
Imports StatoAttivita.fendalia.MessageBoxEx
Imports StatoAttivita.fendalia.common
Imports System.Security.Cryptography
Imports System.Transactions
Imports StatoAttivita.Report
Imports AutoUpdate


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form cleanup still runs even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose call, when disposing is True,
            ' and only if the container was created.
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
    ''' WithEvents lets Handles clauses in the class bind to these commands. Assigning a new
    ''' instance moves the handlers to it.
    ''' </summary>
    Friend WithEvents btnDatiArticoloCF As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnArticoliCFdaXLS As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnSalvaArticoliCF As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnAnnullaModificheArticoliCF As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCommentiMuda As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnEtichetteOp As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnOreLavorate As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCambiamenti As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnCambiamenti1 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnOreLavorate1 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnModificaAttivita As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnModificaReparto As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnDuplicaLavoro As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnDuplicaConsegna As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnDuplicaArchivio As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RGRichiesteMagazzino As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnRichiediMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnControllaRichiesteMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnEsportaRichiesteMagazzino As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnEtichettaOp1 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents btnEtichettaOp2 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents RibbonGroup3 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnStampaEtichetteOrdiniClienti As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RibbonGroup4 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents RibbonGroup5 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnStampaEtichetteOrdiniClienti1 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RibbonGroup6 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents RibbonGroup7 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents btnStampaEtichetteOrdiniClienti2 As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents ButtonCommand3 As Janus.Windows.Ribbon.ButtonCommand

    ''' <summary>
    ''' Both start as Nothing, so code that reads them must run after they are assigned.
    ''' </summary>
    Public objCurrentView As CurrentView
    Public UtenteCorrente As fendalia.common.CurrentUser

    ''' <summary>
    ''' This list starts as Nothing, so it must be assigned before any Add or enumeration.
    ''' </summary>
    Public lstAttivita As List(Of AttivitaManager.Attivita)
    ''' <summary>
    ''' Five fields share the DesVar element type, so the only thing that tells their contents apart
    ''' is which field holds them.
    ''' </summary>
    Public lstPriorita As List(Of DesvarManager.DesVar)
    Public lstStato As List(Of DesvarManager.DesVar)
    Public lstConsegna As List(Of DesvarManager.DesVar)
    Public lstDocumenti As List(Of DesvarManager.DesVar)
    Public lstOre As List(Of DesvarManager.DesVar)
    ''' <summary>
    ''' Like the lists above, it starts as Nothing until assigned.
    ''' </summary>
    Public lstClienti As List(Of ClientiManager.Cliente)

End Class
