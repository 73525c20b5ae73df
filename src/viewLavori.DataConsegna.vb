' Keeps the delivery date of the current job row in step with stored data. settaDataConsegna
' snapshots the row's date and hour into dtaConsegna and clears dtaConsegnavariata.
' aggiornaDataConsegna later compares the row with that snapshot, saves a change through
' LavoroManager.aggiornaLavoro, then takes a new snapshot. Grouping, cell and selection events on
' both grids call InUtilizzo.
Imports StatoAttivita.Manager
Imports System.Windows.Forms
Imports StatoAttivita.App
Imports StatoAttivita.Dao
Imports Janus.Windows.GridEX
Imports System

Partial Public Class viewLavori
    Inherits viewBase

#Region "aggiorna_date"
    Private Sub settaDataConsegna()
        dtaConsegnavariata = False
        If gridLavori.GetValue("DataConsegna") Is DBNull.Value OrElse gridLavori.GetValue("DataConsegna") Is Nothing Then
            dtaConsegna = Nothing
        Else
            Dim dd = CDate(gridLavori.GetValue("DataConsegna"))
            ' Converting to a short date string and back drops the time part, so only OraConsegna
            ' sets the hour: a stored 10:30 with OraConsegna 14 gives midnight plus 14 hours.
            Dim di = CDate(dd.ToShortDateString())
            dtaConsegna = di.AddHours(CInt(If(gridLavori.GetValue("OraConsegna") IsNot DBNull.Value, gridLavori.GetValue("OraConsegna"), 0)))
        End If
    End Sub

    Private Sub aggiornaDataConsegna()
        ' Saves only for a record row, with the cursor on a date or hour cell, and after
        ' dtaConsegnavariata was set.
        If gridLavori.GetRow.RowType = RowType.Record AndAlso
            (gridLavori.CurrentColumn.Key = "DataConsegna" OrElse gridLavori.CurrentColumn.Key = "OraConsegna") AndAlso
            dtaConsegnavariata Then
            ' An empty date becomes DateTime.MinValue with no hour added.
            Dim dataNuova As DateTime = If(gridLavori.GetValue("DataConsegna") IsNot DBNull.Value, CDate(CDate(gridLavori.GetValue("DataConsegna")).ToShortDateString()), DateTime.MinValue)
            If dataNuova > DateTime.MinValue Then
                dataNuova = dataNuova.AddHours(CInt(If(gridLavori.GetValue("OraConsegna") IsNot DBNull.Value, gridLavori.GetValue("OraConsegna"), 0)))
            End If
            If Not dtaConsegna.Equals(dataNuova) Then
                If Not LavoroManager.aggiornaLavoro(CLng(gridLavori.GetRow.Cells("IDLavoro").Value), dataNuova) Then
                    ' On failure the snapshot and the flag are left unchanged.
                    frmMsgBox.MostraMessaggio("Aggiornamento data consegna non riuscito.", frmMsgBox.tipoFinestra.Ok, frmMsgBox.defaultposition.Si)
                Else
                    ' A new snapshot clears the flag, so the same value is not saved again.
                    settaDataConsegna()
                End If
            End If
        End If
    End Sub
#End Region

    Private Sub gridLavori_GroupsChanged(ByVal sender As Object, ByVal e As GroupsChangedEventArgs) Handles gridLavori.GroupsChanged
        InUtilizzo()
    End Sub

    Private Sub gridLavori_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gridLavori.CurrentCellChanged
        InUtilizzo()
    End Sub

    Private Sub gridAttivita_GroupsChanged(ByVal sender As Object, ByVal e As GroupsChangedEventArgs) Handles gridAttivita.GroupsChanged
        InUtilizzo()
    End Sub

    Private Sub gridAttivita_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gridAttivita.CurrentCellChanged
        InUtilizzo()
    End Sub

    Private Sub gridAttivita_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles gridAttivita.SelectionChanged
        InUtilizzo()
    End Sub

End Class
