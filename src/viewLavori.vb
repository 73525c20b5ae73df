' Designer-generated half of a form derived from viewBase: it declares the form's Janus buttons
' and edit boxes, labels and a table layout panel, plus private state for filters, a file path and
' an optional date. Dispose releases the designer's component container before the base form
' cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class viewLavori
    Inherits viewBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, and when disposing is False the call comes from
        ' finalization, where managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so viewBase always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in this partial class bind to these controls'
    ''' events.
    ''' </summary>
    Friend WithEvents btnCreaEtichette As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnVisualizzaAllegato As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnTerminato As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnInLavoro As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnDaAvviare As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents edRecapitoRef As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFermo As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents edOraConsegna As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblRuolo As System.Windows.Forms.Label
    Friend WithEvents lblSettore As System.Windows.Forms.Label
    Friend WithEvents edRuolo As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edSettore As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents edCommessa As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents LblCommessa As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim fields are private to the class, shared by every partial part, and start as Nothing.
    ''' </summary>
    Dim filtraPerOperatore As String
    Dim filtraAvviateDa As String
    Dim filtraPerStato As String
    Dim mFilesArchivePath As String
    ''' <summary>
    ''' Nullable so that no value can be told apart from any real DateTime.
    ''' </summary>
    Dim dtaConsegna As Nullable(Of DateTime)

End Class
