' Manages the barcodes attached to each customer's articles. The grid list articoliconBarcode
' holds the rows read from the ArticoliconBarcode table, plus unsaved rows that come from a CSV
' import or from manual entry; articoliXLS keeps those same unsaved objects so that a reload can
' add them back. After every change, impostaStatoArticoliXLS gives each row an anomaly code and
' builds a new sorted list, so each caller then rebinds gridArticoli to it. salvaEtichette writes
' the rows whose idarticolo is -1 through ArticoliCFManager and then reloads, discarding the
' unsaved list.
Imports StatoAttivita.fendalia.common

Public Class viewArticoliCliente
    Inherits viewBase

    ''' <summary>
    ''' One manager instance, shared by the customer's article list in comboCliente_ValueChanged and
    ''' by the article saves in salvaEtichette.
    ''' </summary>
    Private articoliCFMng As New ArticoliCFManager

    ' utilizzato per l'inserimento manuale
    Private lstArticoli As List(Of ArticoliCFManager.ArticoloCF) = Nothing
    ''' <summary>
    ''' Customer ID from comboCliente. It is given to rows added by hand, used as the grid default
    ''' for new rows, and used in place of a null IDCliente when rows are loaded.
    ''' </summary>
    Private clientesel As String
    ''' <summary>
    ''' Filled in Load from ClientiManager.elenca and used as the data source of comboCliente.
    ''' </summary>
    Private lstClienti As List(Of StatoAttivita.Manager.ClientiManager.Cliente) = Nothing

    ' modifiche alle articoli
    Private articoliconBarcode As New List(Of articoloXLS)

    ' contiene le righe non salvate: quelle del file XLS e quelle aggiunte a mano
    Private articoliXLS As New List(Of articoloXLS)

    ''' <summary>
    ''' Barcode being checked or added. cercaArticoloXLS reads it because List.Exists passes only
    ''' the row, so it must be set before each Exists call.
    ''' </summary>
    Private barcode As String

    ''' <summary>
    ''' Pairs an anomaly code with its label, so the grid's "Stato" drop-down can show text for the
    ''' numeric stato column.
    ''' </summary>
    Private Class statoXLS
        Private _codice As Integer
        Public ReadOnly Property codice() As Integer
            Get
                Return _codice
            End Get
        End Property
        Private _descrizione As String
        Public ReadOnly Property descrizione() As String
            Get
                Return _descrizione
            End Get
        End Property
        Public Sub New(codice As Integer, descrizione As String)
            _codice = codice
            _descrizione = descrizione
        End Sub
    End Class

    ''' <summary>
    ''' One grid row: customer, article code, description and barcode, plus the computed anomaly
    ''' code. The same object can sit in both articoliconBarcode and articoliXLS.
    ''' </summary>
    Private Class articoloXLS
        Private _riga As Integer = 0
        Public Property riga() As Integer
            Get
                Return _riga
            End Get
            Set(value As Integer)
                _riga = value
            End Set
        End Property
        ''' <summary>
        ''' -1 marks a row not yet in the database. salvaEtichette saves only these rows, and the
        ''' delete button removes them without asking.
        ''' </summary>
        Private _idarticolo As Long = -1
        Public Property idarticolo() As Long
            Get
                Return _idarticolo
            End Get
            Set(value As Long)
                _idarticolo = value
            End Set
        End Property
        Private _codcliente As String = Nothing
        Public ReadOnly Property idcliente() As String
            Get
                Return _codcliente
            End Get
        End Property
        Private _articolo As String = Nothing
        Public ReadOnly Property codice() As String
            Get
                Return _articolo
            End Get
        End Property
        Private _descrizione As String = Nothing
        Public ReadOnly Property descrizione() As String
            Get
                Return _descrizione
            End Get
        End Property
        Private _barcode As String = Nothing
        Public ReadOnly Property barcode() As String
            Get
                Return _barcode
            End Get
        End Property
        ' stato=0 nessuna anomalia
        ' stato=1 articolo con più descrizioni
        ' stato=2 barcode non definito
        ' stato=3 barcode con più articoli
        ' stato=4 barcode con più articoli e articolo con più descrizioni
        Private _stato As Integer = 0
        Public Property stato() As Integer
            Get
                Return _stato
            End Get
            Set(value As Integer)
                _stato = value
            End Set
        End Property
        ''' <summary>
        ''' Rows from CSV or manual entry use the defaults: stato 0 and idarticolo -1. Database rows
        ''' pass their IDArticolo.
        ''' </summary>
        Public Sub New(codicecliente As String, _
                       articolo As String, _
                       descrizione As String, _
                       barcode As String, _
                       Optional stato As Integer = 0, _
                       Optional idarticolo As Long = -1, _
                       Optional riga As Integer = 0)
            _riga = riga
            _idarticolo = idarticolo
            _codcliente = codicecliente
            _articolo = articolo
            _descrizione = descrizione
            _barcode = barcode
            _stato = stato
        End Sub
    End Class


    Public Sub New()
        ' Questa chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Labels for codes 0 to 4, matching the values that impostaStatoArticoloXLS assigns.
        Dim lsv As New List(Of statoXLS)
        lsv.Add(New statoXLS(0, " "))
        lsv.Add(New statoXLS(1, "ART.CON PIU' DESCRIZIONI"))
        lsv.Add(New statoXLS(2, "BARCODE NON DEFINITO"))
        lsv.Add(New statoXLS(3, "BARCODE CON PIU' ARTICOLI"))
        lsv.Add(New statoXLS(4, "BARC.CON PIU' ART./ART.CON PIU' DESC."))
        CType(gridArticoli.DropDowns("Stato"), Janus.Windows.GridEX.GridEX).SetDataBinding(lsv, "Stato")
        CType(gridArticoli.DropDowns("Cliente"), Janus.Windows.GridEX.GridEX).SetDataBinding(lstClienti, "Clienti")

        ' The list is still empty here, so this only binds an empty grid. Real rows arrive in
        ' Load.
        impostaStatoArticoliXLS()
        gridArticoli.DataSource = articoliconBarcode
    End Sub

    Private Sub viewArticoliCliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clienteMng As New Manager.ClientiManager
        lstClienti = clienteMng.elenca()
        comboCliente.DataSource = lstClienti
        comboCliente.DisplayMember = "RagioneSociale"
        comboCliente.ValueMember = "IDCliente"
        clienteMng = Nothing


        ' Null descriptions and barcodes become "", so a row without a barcode later gets stato 2
        ' rather than failing a string comparison.
        Me.ArticoliconBarcodeTableAdapter.Fill(ArticoliCF.ArticoliconBarcode)
        Dim tbl As DataTable = ArticoliCF.Tables("ArticoliconBarcode")
        articoliconBarcode = tbl.Rows.Cast(Of ArticoliCF.ArticoliconBarcodeRow). _
            Select(Function(r As ArticoliCF.ArticoliconBarcodeRow) New articoloXLS(If(r.IsIDClienteNull, clientesel, r.IDCliente), r.Codice, If(r.IsDescrizioneNull, "", r.Descrizione), If(r.IsBarcodeNull, "", r.Barcode), idarticolo:=r.IDArticolo)). _
            ToList()
        ' impostaStatoArticoliXLS replaces articoliconBarcode with a new sorted list, so the grid
        ' is bound only after it runs.
        impostaStatoArticoliXLS()
        gridArticoli.DataSource = articoliconBarcode

    End Sub

    ''<summary>
    '' sistema il comportamento grafico delle combo
    ''</summary>
    Private Sub comboCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboCliente.TextChanged
        CType(comboCliente, Janus.Windows.GridEX.EditControls.ComboBase).DroppedDown = False
    End Sub

    Private Sub comboCliente_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboCliente.ValueChanged
        ' Changing customer clears the article inputs, because the old article may not exist for
        ' the new customer.
        comboArticolo.Value = Nothing
        comboArticolo.Text = ""
        edDescrizione.Text = ""
        edBarcode.Text = ""
        clientesel = comboCliente.Value
        ' Reloads the article choices and the Articoli table for the new customer.
        lstArticoli = articoliCFMng.elenca(clientesel)
        comboArticolo.DataSource = lstArticoli
        ArticoliTableAdapter.FillBy(ArticoliCF.Articoli, clientesel)
        ' Grid rows created directly in the grid start as unsaved (-1) and belong to the selected
        ' customer.
        gridArticoli.RootTable.Columns.Item("IDArticolo").DefaultValue = -1
        gridArticoli.RootTable.Columns.Item("IDCliente").DefaultValue = clientesel
    End Sub

    ''<summary>
    '' sistema il comportamento grafico delle combo
    ''</summary>
    Private Sub comboArticolo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboArticolo.TextChanged
        CType(comboArticolo, Janus.Windows.GridEX.EditControls.ComboBase).DroppedDown = False
    End Sub

    Private Sub comboArticolo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comboArticolo.ValueChanged
        ' An article picked from the list brings its own description and locks the box. A code
        ' typed by hand leaves the box editable for a new description.
        If Not comboArticolo.SelectedItem Is Nothing Then

            edDescrizione.Text = CType(comboArticolo.SelectedItem, ArticoliCFManager.ArticoloCF).Descrizione
            edDescrizione.ReadOnly = True
            edDescrizione.TabStop = False
            edDescrizione.BackColor = Color.LightGray
        Else
            edDescrizione.Text = ""
            edDescrizione.ReadOnly = False
            edDescrizione.TabStop = True
            edDescrizione.BackColor = Color.White
        End If
    End Sub

    ' Enter moves on: from the customer to the article, from the article to its barcode. A code typed
    ' by hand, not in the customer's list, first opens its description for typing.
    Private Sub comboCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles comboCliente.KeyDown
        If e.KeyCode = Keys.Enter Then comboArticolo.Focus()
    End Sub

    Private Sub comboArticolo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles comboArticolo.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        If comboArticolo.SelectedItem Is Nothing Then
            ' Runs the ValueChanged logic directly, so the description box is unlocked and cleared
            ' before it takes focus.
            comboArticolo_ValueChanged(sender, e)
            edDescrizione.Focus()
        Else
            edBarcode.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Each line is split on ";". With no IDCliente, the fields are customer, code, description and
    ''' barcode, and both customer and code must be non-empty. With an IDCliente, the fields are
    ''' code, description and barcode, and the code must be non-empty. A line with too few fields
    ''' throws an exception, which reaches the caller's Catch.
    ''' </summary>
    Private Sub caricaDaXLS(ByVal filename As String, IDCliente As String)
        Dim articoliXLSLocal As New List(Of articoloXLS)
        Dim campi() As String
        Dim riga As String
        If IO.File.Exists(filename) Then
            Using lettore As New IO.StreamReader(filename)
                Do While lettore.Peek <> -1
                    riga = lettore.ReadLine
                    campi = Split(riga, ";")
                    If IDCliente Is Nothing Then
                        If campi(0) <> "" AndAlso campi(1) <> "" Then
                            articoliXLSLocal.Add(New articoloXLS(campi(0), campi(1), campi(2), campi(3)))
                        End If
                    Else
                        If campi(0) <> "" Then
                            articoliXLSLocal.Add(New articoloXLS(IDCliente, campi(0), campi(1), campi(2)))
                        End If
                    End If
                Loop
            End Using
        End If
        ' Imported rows go into articoliXLS as well, so caricaEtichette(False) keeps them after a
        ' reload until they are saved.
        articoliXLS.AddRange(articoliXLSLocal)

        articoliconBarcode.AddRange(articoliXLSLocal)
        ' If the file does not exist, no rows are added, but the list is still re-rated and
        ' rebound.
        impostaStatoArticoliXLS()
        gridArticoli.DataSource = articoliconBarcode
        gridArticoli.Refetch()
        ' Clears any grid filter, so the newly imported rows are visible.
        gridArticoli.RootTable.RemoveFilter()
        gridArticoli.RootTable.FilterCondition = Nothing
    End Sub

    Private Sub impostaStatoArticoliXLS()
        For Each articolo As articoloXLS In articoliconBarcode
            impostaStatoArticoloXLS(articolo)
        Next

        ' Anomalies come first: stato 4, 3, 2 and 1 before 0. Within a code, rows are ordered by
        ' barcode, customer and article code, so rows sharing a barcode end up next to each other.
        articoliconBarcode = articoliconBarcode.OrderByDescending(Function(obj) obj.stato).ThenBy(Function(obj) obj.barcode).ThenBy(Function(obj) obj.idcliente).ThenBy(Function(obj) obj.codice).Select(Function(obj) obj).ToList
    End Sub

    ''' <summary>
    ''' VB lambdas cannot capture a ByRef parameter, so the LINQ queries below use the local copy
    ''' artCorrente.
    ''' </summary>
    Private Sub impostaStatoArticoloXLS(ByRef art As articoloXLS)
        Dim artCorrente As articoloXLS = art
        art.stato = 0

        ' An empty barcode gives 2. Otherwise, another row with the same customer and barcode but
        ' a different code gives 3. For example, (C1, A, "123") and (C1, B, "123") both get 3.
        If art.barcode Is Nothing OrElse art.barcode = "" Then
            art.stato = 2
        Else
            Dim art1 As articoloXLS = articoliconBarcode.Where(Function(obj) obj.barcode = artCorrente.barcode AndAlso obj.idcliente = artCorrente.idcliente AndAlso obj.codice <> artCorrente.codice).Select(Function(obj) obj).FirstOrDefault
            If Not art1 Is Nothing Then
                art.stato = 3
            End If
        End If
        ' The description check runs for every row, even one without a barcode. Two rows (C1, A,
        ' "x", "") and (C1, A, "z", "9") both get 1, because the first row's 2 is overwritten. A
        ' row already at 3 becomes 4.
        Dim art2 As articoloXLS = articoliconBarcode.Where(Function(obj) obj.idcliente = artCorrente.idcliente AndAlso obj.codice = artCorrente.codice AndAlso obj.descrizione <> artCorrente.descrizione).Select(Function(obj) obj).FirstOrDefault
        If Not art2 Is Nothing Then
            If art.stato = 3 Then
                art.stato = 4
            Else
                art.stato = 1
            End If
        End If
    End Sub

    Private Sub btnAggiungi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiungi.Click
        Try
            ' A customer and an article code are required. An empty description or an empty
            ' barcode is accepted.
            If comboCliente.SelectedItem Is Nothing Then
                frmMsgBox.MostraMessaggio("Selezionare un cliente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                comboCliente.Focus()
                Return
            End If
            If comboArticolo.Text = "" Then
                ' ci vuole l'articolo
                frmMsgBox.MostraMessaggio("Inserire/selezionare un articolo.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                comboArticolo.Focus()
                Return
            End If
            ' Different values in the two barcode boxes mean a range. The loop finds the first
            ' differing position up to the shorter length. If one value is a prefix of the other,
            ' the loop ends with i at that length.
            If edBarcode.Text <> edBarcodeA.Text Then
                Dim lenBarc As Integer = If(edBarcode.Text.Length < edBarcodeA.Text.Length, edBarcode.Text.Length, edBarcodeA.Text.Length)
                Dim i As Integer
                For i = 0 To lenBarc - 1
                    If edBarcode.Text(i) <> edBarcodeA.Text(i) Then
                        Exit For
                    End If
                Next
                ' The numeric part starts one character before the first difference. For "ABC0098"
                ' and "ABC0102", the first difference is at 4, so i becomes 3, the prefix is "ABC"
                ' and the suffixes are "0098" and "0102".
                If i > 0 Then
                    i -= 1
                End If
                If IsNumeric(edBarcode.Text.Substring(i)) AndAlso IsNumeric(edBarcodeA.Text.Substring(i)) Then
                    Dim barcodepre As String = edBarcode.Text.Substring(0, i)
                    Dim dal As Long = edBarcode.Text.Substring(i)
                    Dim al As Long = edBarcodeA.Text.Substring(i)
                    ' From the example, dal=98 and al=102, so diff=4. The prompt asks about 4
                    ' labels, though the inclusive loop creates five: ABC0098 to ABC0102. A step
                    ' of -1 lets the range run downward.
                    Dim diff As Long = al - dal
                    Dim segno As Integer = If(diff < 0, -1, 1)
                    If Math.Abs(diff) = 1 OrElse frmMsgBox.MostraMessaggio("Sei sicuro di voler inserire " & Math.Abs(diff) & " etichette?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
                        For cont As Long = dal To al Step segno
                            ' Pads the number to the width of the shorter input, minus the prefix:
                            ' 7-3=4 digits, so 98 becomes "0098".
                            barcode = barcodepre & cont.ToString.PadLeft(lenBarc - i, "0"c)
                            Dim artc As articoloXLS = New articoloXLS(clientesel, comboArticolo.Text, edDescrizione.Text, barcode)
                            ' Inside a range, a duplicate barcode is skipped without a message.
                            If Not articoliconBarcode.Exists(AddressOf cercaArticoloXLS) Then
                                articoliconBarcode.Add(artc)
                                articoliXLS.Add(artc)
                            End If
                        Next
                        impostaStatoArticoliXLS()
                        gridArticoli.DataSource = articoliconBarcode
                        gridArticoli.Refetch()
                    Else
                        Return
                    End If
                Else
                    ' Suffixes that are not both numeric add the two boxes as separate barcodes.
                    ' If only the second box is filled, the first box is empty, IsNumeric("") is
                    ' False, and only the second value is added.
                    If edBarcode.Text <> "" Then
                        barcode = edBarcode.Text
                        Dim artc As articoloXLS = New articoloXLS(clientesel, comboArticolo.Text, edDescrizione.Text, barcode)
                        If Not articoliconBarcode.Exists(AddressOf cercaArticoloXLS) Then
                            articoliconBarcode.Add(artc)
                            articoliXLS.Add(artc)
                        Else
                            frmMsgBox.MostraMessaggio("Etichetta '" & barcode & "' già presente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        End If
                    End If
                    If edBarcodeA.Text <> "" Then
                        barcode = edBarcodeA.Text
                        Dim artc As articoloXLS = New articoloXLS(clientesel, comboArticolo.Text, edDescrizione.Text, barcode)
                        If Not articoliconBarcode.Exists(AddressOf cercaArticoloXLS) Then
                            articoliconBarcode.Add(artc)
                            articoliXLS.Add(artc)
                        Else
                            frmMsgBox.MostraMessaggio("Etichetta '" & barcode & "' già presente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                        End If
                    End If
                    impostaStatoArticoliXLS()
                    gridArticoli.DataSource = articoliconBarcode
                    gridArticoli.Refetch()
                End If
            Else
                ' When both boxes match, one row is added. If both are empty, the row has no
                ' barcode and is rated stato 2.
                barcode = edBarcode.Text
                Dim artc As articoloXLS = New articoloXLS(clientesel, comboArticolo.Text, edDescrizione.Text, barcode)
                If Not articoliconBarcode.Exists(AddressOf cercaArticoloXLS) Then
                    articoliconBarcode.Add(artc)
                    articoliXLS.Add(artc)
                Else
                    frmMsgBox.MostraMessaggio("Etichetta '" & barcode & "' già presente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                End If
                impostaStatoArticoliXLS()
                gridArticoli.DataSource = articoliconBarcode
                gridArticoli.Refetch()
            End If
            edBarcodeA.Clear()
            edBarcode.SelectAll()
            edBarcode.Focus()
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewArticoliCF", "Errore in inserimento etichette", ex)
            frmMsgBox.MostraMessaggio("Errore in inserimento nuove etichette:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the article dialog for the selected article, or -1 for none. It then reloads from the
    ''' database while keeping the unsaved rows.
    ''' </summary>
    Public Sub impostaDatiArticoloCF()
        Dim frm As New frmArticoloCF(clientesel, If(Not comboArticolo.SelectedItem Is Nothing, CType(comboArticolo.SelectedItem, ArticoliCFManager.ArticoloCF).IDArticolo, -1))
        frm.ShowDialog()

        caricaEtichette(False)
    End Sub

    ' azione della routine
    Public Sub importaDatiArticoliCFdaXLS()

        ' si fa scegliere il cliente
        Dim selCliente As New frmSelezioneCliente(Nothing)
        ' The customer chosen here is passed to caricaDaXLS, which then reads the three-field CSV
        ' layout.
        If selCliente.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim IDCliente As String = selCliente.IDCliente
            selCliente.Dispose()
            Me.Refresh()

            ' definisce il file XLS
            Dim FileXLS As String = ""
            Dim dlgLoad As New OpenFileDialog
            dlgLoad.DefaultExt = "*.csv"
            dlgLoad.AddExtension = True
            dlgLoad.Title = "Seleziona il file contenente le etichette del cliente"
            dlgLoad.Filter = "File di testo tabulato(*.csv)|*.csv|Tutti i file (*.*)|*.*"
            If dlgLoad.ShowDialog = Windows.Forms.DialogResult.OK Then
                FileXLS = dlgLoad.FileName
            End If
            dlgLoad.Dispose()
            Me.Refresh()
            If FileXLS <> "" Then

                Try
                    Cursor.Current = Cursors.WaitCursor
                    ' elenca
                    caricaDaXLS(FileXLS, IDCliente)
                    ' ok
                    Cursor.Current = Cursors.Default
                Catch ex As Exception
                    MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewArticoliCF", "Errore nell'importazione da XLS", ex)
                    frmMsgBox.MostraMessaggio("Errore nell'importazione da CSV:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Finally
                    ' The cursor is reset in Finally as well, so an exception during import does
                    ' not leave the wait cursor showing.
                    Cursor.Current = Cursors.Default
                End Try
            End If
        End If

    End Sub


    Public Sub salvaEtichette()
        Try
            Dim articoloOLD As ArticoliCFManager.ArticoloCF = Nothing
            ' Only unsaved rows are written. They are sorted by customer and code, so consecutive
            ' rows of one article share articoloOLD, and the article is looked up or created once
            ' per group.
            For Each artXLS As articoloXLS In articoliconBarcode.Where(Function(obj) obj.idarticolo = -1).OrderBy(Function(obj) obj.idcliente).ThenBy(Function(obj) obj.codice).Select(Function(obj) obj).ToList
                ' se nuovo cliente o codice articolo va cercato o creato articolo
                If articoloOLD Is Nothing OrElse articoloOLD.IDCliente <> artXLS.idcliente OrElse articoloOLD.Codice <> artXLS.codice Then
                    ' getArticolo finds an existing article for this customer and code. If none
                    ' exists, a new one is built with id -1 and saved. If one exists with a
                    ' different description, the row's description replaces it.
                    Dim articolo As ArticoliCFManager.ArticoloCF = ArticoliCFManager.getArticolo(artXLS.idcliente, artXLS.codice)
                    If articolo Is Nothing Then
                        articolo = New ArticoliCFManager.ArticoloCF(artXLS.idcliente, artXLS.codice, artXLS.descrizione, Nothing, -1)
                        articoliCFMng.salva(articolo)
                    Else
                        If articolo.Descrizione <> artXLS.descrizione Then
                            articolo.Descrizione = artXLS.descrizione
                            articoliCFMng.salva(articolo)
                        End If
                    End If
                    articoloOLD = articolo
                    ' se stesso cliente e articolo ma descrizione nuova viene cambiato in articolo.
                ElseIf articoloOLD IsNot Nothing AndAlso articoloOLD.Descrizione <> artXLS.descrizione Then
                    ' modificare articolo
                    articoloOLD.Descrizione = artXLS.descrizione
                    ' Within one group, each row with a new description saves again, so the last
                    ' such row in the sort order sets the stored description.
                    articoliCFMng.salva(articoloOLD)
                End If
                ' Every unsaved row adds its barcode to the article found or created for its
                ' group.
                ArticoliCFManager.aggiungiBarcode(articoloOLD.IDArticolo, artXLS.barcode)
            Next
            ' forse c'è qualcosa da aggiornare
            caricaEtichette(True)
            ' This point is reached only after all rows are written. An exception stops the loop,
            ' skips the reload, and leaves earlier rows already stored.
            frmMsgBox.MostraMessaggio("Salvataggio dati effettuato correttamente.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & "): viewArticoliCF", "Errore nel salvataggio delle etichette", ex)
            frmMsgBox.MostraMessaggio("Errore nel salvataggio delle etichette:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
        End Try
    End Sub

    ''' <summary>
    ''' A reload rebuilds the list from the database. With resettaModifiche False the unsaved rows,
    ''' imported or added by hand, are added back; with True they are discarded.
    ''' </summary>
    Public Sub caricaEtichette(Optional ByVal resettaModifiche As Boolean = True)
        ' Uses the same row mapping as Load. articoliconBarcode is replaced, so the grid must be
        ' rebound at the end.
        Me.ArticoliconBarcodeTableAdapter.Fill(ArticoliCF.ArticoliconBarcode)
        Dim tbl As DataTable = ArticoliCF.Tables("ArticoliconBarcode")
        articoliconBarcode = tbl.Rows.Cast(Of ArticoliCF.ArticoliconBarcodeRow). _
            Select(Function(r As ArticoliCF.ArticoliconBarcodeRow) New articoloXLS(If(r.IsIDClienteNull, clientesel, r.IDCliente), r.Codice, If(r.IsDescrizioneNull, "", r.Descrizione), If(r.IsBarcodeNull, "", r.Barcode), idarticolo:=r.IDArticolo)). _
            ToList

        If resettaModifiche Then
            articoliXLS.Clear()
        Else
            ' The unsaved objects are the same instances shown before the reload, so their edits
            ' and positions in articoliXLS carry over.
            articoliconBarcode.AddRange(articoliXLS)
        End If
        ' diamo lo stato
        impostaStatoArticoliXLS()

        gridArticoli.DataSource = articoliconBarcode
    End Sub

    ''' <summary>
    ''' Predicate for List.Exists. A row is a duplicate when its customer, article code and barcode
    ''' match the selected customer, the article text and the barcode field.
    ''' </summary>
    Private Function cercaArticoloXLS(articolo As articoloXLS) As Boolean
        If articolo.idcliente = clientesel AndAlso _
            articolo.codice = comboArticolo.Text AndAlso _
            articolo.barcode = barcode Then
            Return True
        End If
        Return False
    End Function

    Private Sub gridArticoli_ColumnButtonClick(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles gridArticoli.ColumnButtonClick
        ' se click su elimina mette in flag eliminazione
        Select Case e.Column.Key
            Case "Elimina"
                ' Values are read from the current grid row, which is the row whose button was
                ' clicked.
                Dim idarticolo As Long = gridArticoli.GetValue("idarticolo")
                Dim articolo As String = gridArticoli.GetValue("Codice")
                Dim eancode As String = gridArticoli.GetValue("Barcode")
                ' A row without a barcode is not deleted here.
                If eancode <> "" Then
                    ' An unsaved row exists only in memory. It is removed from articoliXLS so the
                    ' reload below does not add it back, and no confirmation is asked.
                    If idarticolo = -1 Then
                        articoliXLS.Remove(gridArticoli.GetRow.DataRow)
                        gridArticoli.GetRow.Delete()
                    Else
                        If frmMsgBox.MostraMessaggio("Sei sicuro di voler eliminare il barcode '" & eancode & "' per l'articolo '" & articolo & "'?", frmMsgBox.tipoFinestra.SiNo, frmMsgBox.defaultposition.Si) Then
                            Try
                                ' A stored barcode is deleted from the database after
                                ' confirmation. If that fails, a message is shown and the row
                                ' stays.
                                ArticoliCFManager.eliminaBarcode(idarticolo, eancode)
                                gridArticoli.GetRow.Delete()
                            Catch ex As Exception
                                frmMsgBox.MostraMessaggio("Errore nella cancellazione del barcode:" & vbCrLf & ex.Message, frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                            End Try
                        End If
                    End If
                    ' Rebuilds from the database and keeps the remaining unsaved rows, so anomaly
                    ' codes are recomputed without the deleted barcode.
                    caricaEtichette(False)
                End If
        End Select
    End Sub


End Class
