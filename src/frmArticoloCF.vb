' Edits one customer's articles and their barcodes in a dialog. Picking a customer reloads that
' customer's article list. Picking an article shows its description and refills the barcode grid
' through BarcodeTableAdapter. Barcodes added by the user stay in the grid, marked with Stato "N",
' until salva writes them, while deleting an already stored barcode is written at once. The fields
' idclientesel, idarticolosel and articolosel carry the current selection between handlers, and -1
' or Nothing means no article.
Imports Janus.Windows.GridEX

Public Class frmArticoloCF

    Private articoliCFMng As New ArticoliCFManager
    Private idclientesel As String = Nothing
    ''' <summary>
    ''' -1 means no stored article is selected. The value comes from the constructor and is reset to
    ''' -1 when the selection clears or the article is deleted.
    ''' </summary>
    Private idarticolosel As Long = -1
    Private articolosel As ArticoliCFManager.ArticoloCF
    Private lstArticoli As List(Of ArticoliCFManager.ArticoloCF) = Nothing
    Private lstClienti As List(Of Manager.ClientiManager.Cliente) = Nothing

    Private Sub frmArticoloCF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clientiMng As New Manager.ClientiManager
        lstClienti = clientiMng.elenca()
        comboCliente.DataSource = lstClienti
        comboCliente.DisplayMember = "RagioneSociale"
        comboCliente.ValueMember = "IDCliente"
        clientiMng = Nothing

        ' The customer is set before the article because comboCliente_ValueChanged clears the
        ' article and replaces its list, which would wipe out an article set earlier.
        If Not idclientesel Is Nothing Then
            comboCliente.Value = idclientesel
            If idarticolosel <> -1 Then
                comboArticolo.Value = idarticolosel
            End If
        End If
    End Sub

    Private Sub comboCliente_TextChanged(sender As Object, e As EventArgs) Handles comboCliente.TextChanged
        comboCliente.DroppedDown = False
    End Sub

    Private Sub comboCliente_ValueChanged(sender As Object, e As EventArgs) Handles comboCliente.ValueChanged

        ' Description and barcode text are cleared before the new list is bound, so text left over
        ' from the previous customer's article does not carry across.
        comboArticolo.Value = Nothing
        comboArticolo.Text = ""
        edDescrizione.Text = ""
        edBarcode.Text = ""
        idclientesel = comboCliente.Value
        lstArticoli = articoliCFMng.elenca(idclientesel)
        comboArticolo.DataSource = lstArticoli
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub comboArticolo_ValueChanged(sender As Object, e As EventArgs) Handles comboArticolo.ValueChanged
        ' SelectedItem is Nothing when the typed text matches no list entry. The article then
        ' counts as new, and the grid is refilled for id -1.
        If Not comboArticolo.SelectedItem Is Nothing Then
            idarticolosel = comboArticolo.Value
            articolosel = comboArticolo.SelectedItem
            edDescrizione.Text = articolosel.Descrizione
        Else
            idarticolosel = -1
            articolosel = Nothing
            edDescrizione.Text = ""
        End If
        BarcodeTableAdapter.FillBy(ArticoliCF.Barcode, idarticolosel)

        ' New grid rows take the current article id, or -1 for an article that is not yet saved.
        gridBarcode.RootTable.Columns("IDArticolo").DefaultValue = idarticolosel

    End Sub

    Private Sub gridBarcode_ColumnButtonClick(sender As Object, e As ColumnActionEventArgs) Handles gridBarcode.ColumnButtonClick
        Dim key As String = e.Column.Key

        If key = "Elimina" Then
            ' A row with Stato "N" exists only in the grid, so deleting the row is enough. Other
            ' rows are first removed from the store, and if that call throws, the grid row stays.
            If CStr(gridBarcode.GetValue("Stato")) = "N" Then
                '''''''''''''' elimina
                Dim dataRowView As DataRowView = BarcodeBindingSource.Current

                dataRowView.Row.Delete()
            Else
                If frmMsgBox.MostraMessaggio("Sei sicuro di voler eliminare il barcode '" & CStr(gridBarcode.GetValue("Barcode")) & "' ?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
                    Try

                        ArticoliCFManager.eliminaBarcode(idarticolosel, gridBarcode.GetValue("Barcode"))

                        Dim dataRowView As DataRowView = BarcodeBindingSource.Current

                        dataRowView.Row.Delete()

                    Catch ex As Exception
                        frmMsgBox.MostraMessaggio("Errore nella cancellazione del barcode:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                    End Try

                End If
            End If


        End If

    End Sub

    Private Sub btnAddBarcode_Click(sender As Object, e As EventArgs) Handles btnAddBarcode.Click


        If comboCliente.SelectedItem Is Nothing Then
            frmMsgBox.MostraMessaggio("Selezionare un cliente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            comboCliente.Focus()
            Exit Sub
        End If

        If comboArticolo.Text = "" Then
            frmMsgBox.MostraMessaggio("Inserire/selezionare un articolo.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            comboArticolo.Focus()
            Exit Sub
        End If

        ' This finds duplicates among the grid's rows, ignoring rows whose Stato is "E". For
        ' example, typing 123 while a row with barcode 123 and Stato "" is present gives a count
        ' of 1, and no row is added.
        Dim cond As New GridEXFilterCondition(gridBarcode.RootTable.Columns("Barcode"), ConditionOperator.Equal, edBarcode.Text)
        cond.AddCondition(New GridEXFilterCondition(gridBarcode.RootTable.Columns("Stato"), ConditionOperator.NotEqual, "E"))

        If CInt(gridBarcode.GetTotal(gridBarcode.RootTable.Columns("Barcode"), AggregateFunction.Count, cond)) > 0 Then
            frmMsgBox.MostraMessaggio("Barcode già presente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Else
            BarcodeBindingSource.AddNew()
            ' For a typed, unsaved article this stores -1. salva later sends the new article's
            ' real id when it writes the barcode.
            CType(BarcodeBindingSource.Current, DataRowView).Row("IDArticolo") = idarticolosel
            CType(BarcodeBindingSource.Current, DataRowView).Row("Barcode") = edBarcode.Text
            CType(BarcodeBindingSource.Current, DataRowView).Row("Stato") = "N"

            ' EndEdit commits the new row to the bound table, and Refetch makes the grid show it.
            BarcodeBindingSource.EndEdit()

            gridBarcode.Refetch()
        End If

        ' Focus returns to the barcode box with its text selected, so the next scanned or typed
        ' code replaces it.
        edBarcode.Focus()
        edBarcode.SelectAll()

    End Sub

    Private Sub edBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles edBarcode.KeyDown
        If (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return) Then
            ' Pressing Enter in the barcode box works the same as clicking the add button.
            btnAddBarcode_Click(Me, New EventArgs)
        End If
    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        salva()

    End Sub

    ''' <summary>
    ''' An existing article is saved only when its description changed. Otherwise a new article is
    ''' built from the typed code and description with id -1, and its IDArticolo is read back after
    ''' articoliCFMng.salva. In both saving branches the article list is reloaded. The pending
    ''' barcodes are written last, so they use the article's final id.
    ''' </summary>
    Private Sub salva()
        Try

            If Not articolosel Is Nothing Then
                If articolosel.Descrizione <> edDescrizione.Text Then
                    articolosel.Descrizione = edDescrizione.Text
                    articoliCFMng.salva(articolosel)
                    lstArticoli = articoliCFMng.elenca(idclientesel)
                    comboArticolo.DataSource = lstArticoli
                End If
            Else
                Dim newart As New ArticoliCFManager.ArticoloCF(idclientesel, comboArticolo.Text, edDescrizione.Text, Nothing, -1)
                articoliCFMng.salva(newart)

                articolosel = newart
                idarticolosel = articolosel.IDArticolo

                lstArticoli = articoliCFMng.elenca(idclientesel)
                comboArticolo.DataSource = lstArticoli
            End If

            ' salva barcode
            Dim rows = gridBarcode.GetDataRows
            ' Each pending row is written, and its Stato is then cleared so a second save does not
            ' add it again. If a write throws, the rows written before it keep their cleared state
            ' and the error message is shown.
            For Each row As GridEXRow In rows
                If CStr(row.Cells("Stato").Value) = "N" Then
                    ArticoliCFManager.aggiungiBarcode(idarticolosel, row.Cells("Barcode").Value)
                    row.BeginEdit()

                    row.Cells("Stato").Value = ""

                    row.EndEdit()
                End If
            Next

            frmMsgBox.MostraMessaggio("Salvataggio dati effettuato correttamente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            frmMsgBox.MostraMessaggio("Errore nel salvataggio dell'articolo:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' Both arguments are optional, and with the defaults the dialog opens with nothing selected.
    ''' The KeyDown handlers are attached here with AddHandler instead of a Handles clause.
    ''' </summary>
    Public Sub New(Optional ByVal idcliente As String = Nothing, Optional ByVal idarticolo As Long = -1)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        idclientesel = idcliente
        idarticolosel = idarticolo

        ' Add any initialization after the InitializeComponent() call.

        AddHandler comboCliente.KeyDown, AddressOf comboCliente_KeyDown
        AddHandler comboArticolo.KeyDown, AddressOf comboArticolo_KeyDown
    End Sub

    ' Enter moves on: from the customer to the article, from the article to its barcodes.
    Private Sub comboCliente_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then comboArticolo.Focus()
    End Sub

    Private Sub comboArticolo_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then edBarcode.Focus()
    End Sub

    Private Sub comboArticolo_TextChanged(sender As Object, e As EventArgs) Handles comboArticolo.TextChanged
        comboArticolo.DroppedDown = False
    End Sub

    Private Sub btnCancella_Click(sender As Object, e As EventArgs) Handles btnCancella.Click
        If frmMsgBox.MostraMessaggio("Sei sicuro di voler eliminare questo articolo?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then

            Try

                ' An article that was typed but never saved has id -1 and nothing in the store to
                ' delete. The list is still reloaded and the selection cleared.
                If Not idarticolosel = -1 Then
                    articoliCFMng.cancella(idarticolosel)
                    idarticolosel = -1
                End If

                lstArticoli = articoliCFMng.elenca(idclientesel)
                comboArticolo.DataSource = lstArticoli
                comboArticolo.SelectedIndex = -1

            Catch ex As Exception
                frmMsgBox.MostraMessaggio("Errore nella cancellazione dell'articolo:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
            End Try

        End If
    End Sub
End Class
