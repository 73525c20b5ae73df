' Refreshes planning data when the calendar's date range changes and init is set, refilling
' resources for the new range and then reloading the planned activities.
Partial Class viewPlanning
    Inherits StatoAttivita.viewBase

    Public WithEvents gridAttivita As Janus.Windows.GridEX.GridEX

    Private Sub Calendar_DatesChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar.DatesChanged
        If init Then
            Me.startDate = Calendar.DatesRange.Start
            Me.endDate = Calendar.DatesRange.End
            ' Fill receives the end date before the start date.
            Risorse_ProgrammateTableAdapter.Fill(Me.Planning.Planning_Risorse, endDate, startDate)
            Attivita_ProgrammateTableAdapter.Fill(Me.Planning.Attivita_Programmate)
        End If
    End Sub

End Class
