Imports System.Drawing.Printing

''' <summary>
''' The job sheet: the job's data and its activities with their states, drawn on a PrintDocument,
''' shown in a preview and printed from it. frmMain uses the default instance, which
''' precaricamento prepares at start.
''' </summary>
Public Class frmReports

    Private mLavoro As Manager.LavoroManager.Lavoro
    Private mAttivita As DataTable
    Private mRiga As Integer
    Private mPagina As Integer
    Private mPrimaPagina As Integer

    Private ReadOnly fTitolo As New Font("Arial", 14, FontStyle.Bold)
    Private ReadOnly fGrassetto As New Font("Arial", 9, FontStyle.Bold)
    Private ReadOnly fTesto As New Font("Arial", 9)

    ' Activity columns: caption and share of the page width.
    Private ReadOnly colonne() As String = {"Seq.", "Codice", "Attività", "Reparto", "Stato", "Operatore", "Ore"}
    Private ReadOnly larghezze() As Single = {0.06, 0.12, 0.27, 0.17, 0.12, 0.18, 0.08}

    Public Sub New()
        InitializeComponent()
        ' The preview's number for its first page: 0 on .NET, 1 under Mono.
        mPrimaPagina = anteprima.StartPage
    End Sub

    ''' <summary>Creates the window at start, so the first sheet opens without that wait.</summary>
    Public Sub precaricamento()
        If Not IsHandleCreated Then CreateHandle()
    End Sub

    ''' <summary>Reads the job and its activities and shows the sheet.</summary>
    Public Sub caricaReportLavoro(ByVal IDLavoro As Long)
        mLavoro = Manager.LavoroManager.getLavoro(IDLavoro, False)
        If mLavoro Is Nothing Then Throw New ApplicationException("Lavoro " & IDLavoro & " non trovato.")
        mAttivita = Manager.LavoroManager.getAttivitaLavoro(IDLavoro)

        documento.DocumentName = "Scheda lavoro " & mLavoro.CodiceDocumento & " - " & mLavoro.RagioneSocialeCliente
        Me.Text = documento.DocumentName
        If anteprima.StartPage <> mPrimaPagina Then anteprima.StartPage = mPrimaPagina
        anteprima.InvalidatePreview()
        Me.ShowDialog()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Using dlg As New PrintDialog
            dlg.Document = documento
            dlg.UseEXDialog = True
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                ' Under Mono the preview leaves its own controller on the document: the sheet is
                ' printed with the standard one, then the document goes back to the preview.
                documento.PrintController = New StandardPrintController
                documento.Print()
                anteprima.Document = documento
            End If
        End Using
    End Sub

    Private Sub btnPrecedente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrecedente.Click
        If anteprima.StartPage > mPrimaPagina Then anteprima.StartPage -= 1
    End Sub

    ''' <summary>The preview stops at the last page by itself.</summary>
    Private Sub btnSuccessiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuccessiva.Click
        anteprima.StartPage += 1
    End Sub

    Private Sub documento_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles documento.BeginPrint
        mRiga = 0
        mPagina = 0
    End Sub

    ''' <summary>
    ''' Page 1 carries the job's data; every page carries the title, the activity table's header
    ''' and as many activities as fit.
    ''' </summary>
    Private Sub documento_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles documento.PrintPage
        Dim g As Graphics = e.Graphics
        ' Mono's printer places and sizes text in points but clips and draws the rest in 1/100 inch: there the
        ' page is drawn in points scaled to 1/100 inch, as the preview draws it. Line heights are taken in
        ' 1/100 inch, the page's unit, whatever the unit of the Graphics.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not documento.PrintController.IsPreview Then
            g.PageUnit = GraphicsUnit.Point
            g.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        End If
        Dim area As Rectangle = e.MarginBounds
        Dim altezza As Single = fTesto.GetHeight(100) + 4
        Dim y As Single = area.Top
        mPagina += 1

        g.DrawString("SCHEDA LAVORO  " & mLavoro.TipoDocumento & " " & mLavoro.CodiceDocumento & " del " & mLavoro.DataDocumento.ToString("dd/MM/yyyy"), fTitolo, Brushes.Black, area.Left, y)
        y += fTitolo.GetHeight(100) + 10

        If mPagina = 1 Then
            Dim consegna As String = If(mLavoro.DataConsegna.HasValue, mLavoro.DataConsegna.Value.ToString("dd/MM/yyyy HH:mm"), "")
            y = scriviDato(g, area, y, "Cliente", mLavoro.CodiceCliente & " - " & mLavoro.RagioneSocialeCliente)
            y = scriviDato(g, area, y, "Commessa", mLavoro.NumCommessa)
            y = scriviDato(g, area, y, "Creato il", If(mLavoro.DataCreazione = Nothing, "", mLavoro.DataCreazione.ToString("dd/MM/yyyy")))
            y = scriviDato(g, area, y, "Consegna", consegna & "   " & mLavoro.ConsegnaMezzo)
            y = scriviDato(g, area, y, "Priorità", mLavoro.Priorita)
            y = scriviDato(g, area, y, "Stato", mLavoro.Stato)
            y = scriviDato(g, area, y, "Lavorazione", Join(mLavoro.Lavorazioni, vbNewLine))
            y = scriviDato(g, area, y, "Note", mLavoro.NoteAmministrative)
            y += 10
        End If

        scriviRiga(g, area, y, colonne, fGrassetto)
        y += altezza
        g.DrawLine(Pens.Black, area.Left, y, area.Right, y)
        y += 2

        ' One line is kept free at the bottom for the page number.
        Do While mRiga < mAttivita.Rows.Count AndAlso y + 2 * altezza <= area.Bottom
            Dim r As DataRow = mAttivita.Rows(mRiga)
            Dim operatore As String = testo(r, "UtenteFine")
            If operatore = "" Then operatore = testo(r, "UtenteAvvio")
            If operatore = "" Then operatore = testo(r, "OperatorePref")
            Dim ore As String = String.Format("{0}:{1:00}", Val(testo(r, "OreLavoro")), Val(testo(r, "MinutiLavoro")))
            scriviRiga(g, area, y, {testo(r, "Sequenza"), testo(r, "CodiceAttivita"), testo(r, "Attivita"), testo(r, "Reparto"), testo(r, "Stato"), operatore, ore}, fTesto)
            y += altezza
            mRiga += 1
        Loop

        g.DrawString("Pagina " & mPagina, fTesto, Brushes.Black, area.Left, area.Bottom - altezza)
        e.HasMorePages = mRiga < mAttivita.Rows.Count
    End Sub

    ''' <summary>Writes a caption and its value (wrapped over the page width); returns the next y.</summary>
    Private Function scriviDato(ByVal g As Graphics, ByVal area As Rectangle, ByVal y As Single, ByVal etichetta As String, ByVal valore As String) As Single
        Dim rettangolo As New RectangleF(area.Left + 110, y, area.Width - 110, area.Bottom - y)
        g.DrawString(etichetta & ":", fGrassetto, Brushes.Black, area.Left, y)
        g.DrawString(valore, fTesto, Brushes.Black, rettangolo)
        Return y + Math.Max(fTesto.GetHeight(100), g.MeasureString(valore, fTesto, CInt(rettangolo.Width)).Height) + 3
    End Function

    Private Sub scriviRiga(ByVal g As Graphics, ByVal area As Rectangle, ByVal y As Single, ByVal celle() As String, ByVal carattere As Font)
        Dim formato As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
        Dim x As Single = area.Left
        For i As Integer = 0 To celle.Length - 1
            Dim larghezza As Single = area.Width * larghezze(i)
            g.DrawString(celle(i), carattere, Brushes.Black, New RectangleF(x, y, larghezza - 4, carattere.GetHeight(100) + 2), formato)
            x += larghezza
        Next
    End Sub

    Private Shared Function testo(ByVal r As DataRow, ByVal colonna As String) As String
        Return If(r(colonna) Is DBNull.Value, "", r(colonna).ToString)
    End Function
End Class
