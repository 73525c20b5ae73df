' Reads and writes the resource catalogue in the Risorse table through SqlClient, with each call
' opening its own connection from SQLDatabase.getNewOpenConnection, and turns Janus schedule
' recurrence patterns into Italian sentences. Resources travel as the nested Risorsa record.
' salvaRisorsa updates or inserts one and then refreshes its ID through getMioID, while getRisorsa
' and getRisorse rebuild records from rows. cancellaRisorsa removes a resource together with its
' rows in Planning_Attivita and Planning_Risorse inside one transaction. Errors are logged with
' MyLog.SystemError and mostly rethrown, but the ID-based getRisorsa returns Nothing instead.
Imports System.Data.SqlClient
Imports StatoAttivita.fendalia.common
Imports Janus.Windows

Public Class PlanningManager

    Public Enum tipoProgrammazione
        Attivita
        Risorsa
    End Enum

    ''' <summary>
    ''' In-memory copy of one Risorse row. ID can only be set by the constructor or by getMioID, so
    ''' a record built before saving keeps its given ID, -1 by default, until getMioID runs.
    ''' </summary>
    Public Class Risorsa

        Private mID As Long
        Public ReadOnly Property ID As Long
            Get
                Return mID
            End Get
        End Property

        Private mNome As String
        Public Property Nome As String
            Get
                Return mNome
            End Get
            Set(value As String)
                mNome = value
            End Set
        End Property

        Private mTipo As String
        Public Property Tipo As String
            Get
                Return mTipo
            End Get
            Set(value As String)
                mTipo = value
            End Set
        End Property

        Private mOre As Integer
        Public Property Ore As Integer
            Get
                Return mOre
            End Get
            Set(value As Integer)
                mOre = value
            End Set
        End Property
        Private mMinuti As Integer
        Public Property Minuti As Integer
            Get
                Return mMinuti
            End Get
            Set(value As Integer)
                mMinuti = value
            End Set
        End Property

        Private mDisabilitata As Boolean
        Public Property Disabilitata As Boolean
            Get
                Return mDisabilitata
            End Get
            Set(value As Boolean)
                mDisabilitata = value
            End Set
        End Property

        ''' <summary>
        ''' Ore and Minuti default to zero and Disabilitata to False. ID defaults to -1 for a
        ''' resource that has not been read from the database.
        ''' </summary>
        Public Sub New(nome As String, tipo As String, Optional ore As Integer = 0, Optional minuti As Integer = 0, Optional disabilita As Boolean = False, Optional ID As Long = -1)
            mID = ID
            mNome = nome
            mTipo = tipo
            mOre = ore
            mMinuti = minuti
            mDisabilitata = disabilita
        End Sub

        ''' <summary>
        ''' Finds the ID by name and type rather than trusting the current one, and the Finally
        ''' stores the result in mID in every case. It is -1 when no row matches, and also -1 when
        ''' the query fails, because the Finally runs before the exception is rethrown.
        ''' </summary>
        Friend Function getMioID() As Long
            Dim mysqlc As SqlCommand
            Dim retVal As Long = -1
            mysqlc = New SqlCommand("SELECT ID FROM [Risorse] WHERE ([Nome]=@NomeRisorsa AND [Tipo]=@TipoRisorsa)")
            mysqlc.Parameters.Add("@NomeRisorsa", SqlDbType.NVarChar, 50)
            mysqlc.Parameters.Add("@TipoRisorsa", SqlDbType.NVarChar, 20)
            mysqlc.Parameters("@NomeRisorsa").Value = Me.Nome
            mysqlc.Parameters("@TipoRisorsa").Value = Me.Tipo

            Try
                Using cn = SQLDatabase.getNewOpenConnection
                    mysqlc.Connection = cn
                    Dim r = mysqlc.ExecuteScalar
                    If (Not r Is Nothing) Then

                        retVal = CLng(r)
                    End If
                End Using
            Catch ex As Exception
                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - RisorsaManager", "Errore in Risorsa.getMioID", ex)
                Throw ex
            Finally
                mID = retVal
                getMioID = retVal
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Saves a resource in two steps: the UPDATE runs first, and the INSERT follows when it touched
    ''' nothing. Afterwards getMioID reloads the ID, so the caller's object carries the database ID
    ''' even for a newly inserted row.
    ''' </summary>
    Public Shared Function salvaRisorsa(ByRef risorsa As PlanningManager.Risorsa) As Boolean
        ' This matches either the row with this ID or the row with the same name and type,
        ' whether or not any stored value differs. Only a resource with no such row goes on to
        ' the INSERT below.
        Dim mysqlc_U As SqlCommand = New SqlCommand("UPDATE [Risorse] SET [Nome]=@NomeRisorsa,[Tipo]=@TipoRisorsa,[Ore]=@Ore,[Minuti]=@Minuti,[Disabilitata]=@Disabilitata,[UserMod]=@UserMod,[DataMod]=@DataMod WHERE (ID=@ID) OR ([Nome]=@NomeRisorsa AND [Tipo]=@TipoRisorsa)")
        mysqlc_U.Parameters.Add("@NomeRisorsa", SqlDbType.NVarChar, 50)
        mysqlc_U.Parameters.Add("@TipoRisorsa", SqlDbType.NVarChar, 20)
        mysqlc_U.Parameters.Add("@Ore", SqlDbType.Int)
        mysqlc_U.Parameters.Add("@Minuti", SqlDbType.Int)
        mysqlc_U.Parameters.Add("@Disabilitata", SqlDbType.Bit)
        mysqlc_U.Parameters.Add("@UserMod", SqlDbType.NVarChar, 50)
        mysqlc_U.Parameters.Add("@DataMod", SqlDbType.DateTime)
        mysqlc_U.Parameters.Add("@ID", SqlDbType.Int)

        Dim mysqlc_I As SqlCommand = New SqlCommand("INSERT INTO [Risorse]([Nome],[Tipo],[Ore],[Minuti],[Disabilitata],[UserIns],[DataIns]) VALUES (@NomeRisorsa,@TipoRisorsa,@Ore,@Minuti,@Disabilitata,@UserIns,@DataIns)")
        mysqlc_I.Parameters.Add("@NomeRisorsa", SqlDbType.NVarChar, 50)
        mysqlc_I.Parameters.Add("@TipoRisorsa", SqlDbType.NVarChar, 20)
        mysqlc_I.Parameters.Add("@Ore", SqlDbType.Int)
        mysqlc_I.Parameters.Add("@Minuti", SqlDbType.Int)
        mysqlc_I.Parameters.Add("@Disabilitata", SqlDbType.Bit)
        mysqlc_I.Parameters.Add("@UserIns", SqlDbType.NVarChar, 50)
        mysqlc_I.Parameters.Add("@DataIns", SqlDbType.DateTime)

        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection

                    mysqlc_U.Parameters("@NomeRisorsa").Value = risorsa.Nome
                    mysqlc_U.Parameters("@TipoRisorsa").Value = risorsa.Tipo
                    mysqlc_U.Parameters("@Ore").Value = risorsa.Ore
                    mysqlc_U.Parameters("@Minuti").Value = risorsa.Minuti
                    mysqlc_U.Parameters("@Disabilitata").Value = risorsa.Disabilitata
                    ' On update, the current user's name and the local clock go into the
                    ' modification columns. The INSERT branch fills UserIns and DataIns instead.
                    mysqlc_U.Parameters("@UserMod").Value = CurrentUser.GetInstance.Nome
                    mysqlc_U.Parameters("@DataMod").Value = Now
                    mysqlc_U.Parameters("@ID").Value = risorsa.ID

                    mysqlc_U.Connection = cn

                    ' ExecuteNonQuery returns the number of affected rows, so zero means neither
                    ' the ID nor the name-and-type pair found a row.
                    If (mysqlc_U.ExecuteNonQuery() = 0) Then
                        mysqlc_I.Parameters("@NomeRisorsa").Value = risorsa.Nome
                        mysqlc_I.Parameters("@TipoRisorsa").Value = risorsa.Tipo
                        mysqlc_I.Parameters("@Ore").Value = risorsa.Ore
                        mysqlc_I.Parameters("@Minuti").Value = risorsa.Minuti
                        mysqlc_I.Parameters("@Disabilitata").Value = risorsa.Disabilitata
                        mysqlc_I.Parameters("@UserIns").Value = CurrentUser.GetInstance.Nome
                        mysqlc_I.Parameters("@DataIns").Value = Now
                        mysqlc_I.Connection = cn
                        mysqlc_I.ExecuteNonQuery()
                    End If
                ' Runs after either branch. getMioID opens a second connection of its own and
                ' reads the ID back by name and type, the same key the UPDATE and INSERT use.
                risorsa.getMioID()
                End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore in salvaRisorse", ex)
            ' Every failure surfaces with this duplicate message, whatever its cause. The original
            ' exception is kept in the log and as the inner exception.
            Throw New Exception("Risorsa già presente: impossibile creare duplicati per nome e tipo risorsa.", ex)
        End Try
    End Function

    ''' <summary>
    ''' True when at least one Planning_Attivita row references the resource. The rethrown exception
    ''' carries only the original message text, with no inner exception, so the stack trace is found
    ''' only in the log.
    ''' </summary>
    Public Shared Function getRisorsaProgrammata(idRisorsa As Long) As Boolean
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection
                Dim mysql As SqlCommand = New SqlCommand("SELECT COUNT(*) FROM Planning_Attivita WHERE ID_Risorsa = @IDRisorsa", cn)
                mysql.Parameters.Add("@IDRisorsa", SqlDbType.BigInt).Value = idRisorsa
                ' COUNT(*) always returns exactly one row, so ExecuteScalar yields a number here
                ' and CLng does not meet Nothing.
                Return CLng(mysql.ExecuteScalar()) > 0
            End Using
        Catch ex As Exception
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore in getRisorsaProgrammata", ex)
            Throw New Exception("Impossibile recuperare le programmazioni della risorsa:" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the resource's rows in Planning_Attivita, then in Planning_Risorse, and the Risorse
    ''' row last. All three share one ReadCommitted transaction, so if any step fails, none of the
    ''' deletions is committed.
    ''' </summary>
    Public Shared Sub cancellaRisorsa(idRisorsa As Long)
        Dim myqslc_P As New SqlCommand("DELETE FROM Planning_Attivita WHERE ID_Risorsa = @IDRisorsa")
        myqslc_P.Parameters.Add("@IDRisorsa", SqlDbType.BigInt).Value = idRisorsa
        Dim myqslc_Pr As New SqlCommand("DELETE FROM Planning_Risorse WHERE IDRisorsa = @IDRisorsa")
        myqslc_Pr.Parameters.Add("@IDRisorsa", SqlDbType.BigInt).Value = idRisorsa
        Dim myqslc As New SqlCommand("DELETE FROM Risorse WHERE ID = @IDRisorsa")
        myqslc.Parameters.Add("@IDRisorsa", SqlDbType.BigInt).Value = idRisorsa
        ' If opening the connection fails, trans is still Nothing when the Catch runs and Rollback
        ' throws. The inner Try absorbs any Rollback failure so the original error is still logged
        ' and rethrown.
        Dim trans As SqlTransaction = Nothing
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection
                trans = cn.BeginTransaction(IsolationLevel.ReadCommitted)
                myqslc_P.Transaction = trans
                myqslc_P.Connection = cn
                myqslc_P.ExecuteNonQuery()
                myqslc_Pr.Transaction = trans
                myqslc_Pr.Connection = cn
                myqslc_Pr.ExecuteNonQuery()
                myqslc.Transaction = trans
                myqslc.Connection = cn
                myqslc.ExecuteNonQuery()

                ' Commit is reached only when all three deletes succeeded. Any exception before it
                ' skips it and ends in the Catch, which rethrows wrapped with the resource ID in
                ' the message.
                trans.Commit()
            End Using
        Catch ex As Exception
            Try
                trans.Rollback()
            Catch exrb As Exception
                MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore nel rollback della transazione in cancellazione della risorsa " & idRisorsa.ToString, ex)
            End Try
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore nella cancellazione della risora " & idRisorsa.ToString, ex)
            Throw New Exception("Errore nella cancellazione della risorsa " & idRisorsa.ToString, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing when no row has this name and type, and the first row read wins if several
    ''' do. On failure it logs and rethrows. The Finally still closes the reader and assigns the
    ''' return value, which the throw then discards.
    ''' </summary>
    Public Shared Function getRisorsa(nome As String, tipo As String) As Risorsa
        Dim mysqlr As SqlDataReader = Nothing
        Dim myrisorsa As Risorsa = Nothing
        Dim mysqlc As SqlCommand = New SqlCommand("SELECT ID, Ore, Minuti, Disabilitata FROM Risorse WHERE Nome=@Nome AND Tipo=@Tipo")
        mysqlc.Parameters.Add("@Nome", SqlDbType.NVarChar, 50)
        mysqlc.Parameters.Add("@Tipo", SqlDbType.NVarChar, 20)

        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection
                mysqlc.Parameters("@Nome").Value = nome
                mysqlc.Parameters("@Tipo").Value = tipo
                mysqlc.Connection = cn
                mysqlr = mysqlc.ExecuteReader()
                If mysqlr.Read Then
                    myrisorsa = New Risorsa(nome, tipo, CInt(mysqlr("Ore")), CInt(mysqlr("Minuti")), CBool(mysqlr("Disabilitata")), CLng(mysqlr("ID")))
                End If
                mysqlr.Close()
            End Using
        Catch ex As Exception
            myrisorsa = Nothing
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore nella lettura dei dati risorsa.", ex)
            Throw New Exception("Errore nella lettura della risorsa " & nome & "-" & tipo, ex)
        Finally
            If Not mysqlr Is Nothing Then
                If Not mysqlr.IsClosed Then
                    mysqlr.Close()
                End If
            End If
            mysqlr = Nothing
            getRisorsa = myrisorsa
            myrisorsa = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Unlike the name-and-type overload, a failure here is logged but not rethrown. Nothing
    ''' therefore means either that no row has this ID or that the read failed. The returned record
    ''' takes idRisorsa as its ID.
    ''' </summary>
    Public Shared Function getRisorsa(idRisorsa As Long) As Risorsa
        Dim mysqlr As SqlDataReader = Nothing
        Dim myrisorsa As Risorsa = Nothing
        Dim mysqlc As SqlCommand = New SqlCommand("SELECT Nome,Tipo,Ore,Minuti,Disabilitata FROM Risorse WHERE ID=@ID")
        mysqlc.Parameters.Add("@ID", SqlDbType.Int)
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection
                mysqlc.Parameters("@ID").Value = idRisorsa
                mysqlc.Connection = cn
                mysqlr = mysqlc.ExecuteReader()
                If mysqlr.Read Then
                    myrisorsa = New Risorsa(CStr(mysqlr("Nome")), CStr(mysqlr("Tipo")), CInt(mysqlr("Ore")), CInt(mysqlr("Minuti")), CBool(mysqlr("Disabilitata")), idRisorsa)
                End If
                mysqlr.Close()
            End Using
        Catch ex As Exception
            myrisorsa = Nothing
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore nella lettura dei dati risorsa.", ex)
        Finally
            If Not mysqlr Is Nothing Then
                If Not mysqlr.IsClosed Then
                    mysqlr.Close()
                End If
            End If
            mysqlr = Nothing
            getRisorsa = myrisorsa
            myrisorsa = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty list, not Nothing, when no row matches, ordered by type and then name. On
    ''' failure it logs and throws, and the list is dropped.
    ''' </summary>
    Public Shared Function getRisorse(Optional soloTipo As String = Nothing, Optional includidisabilitate As Boolean = False) As List(Of Risorsa)
        Dim mysqlr As SqlDataReader = Nothing
        Dim risorse = New List(Of Risorsa)
        Dim myWhere As String = ""

        ' Combines two options: a Nothing or blank soloTipo means all types, and
        ' includidisabilitate False adds Disabilitata=0. For example, soloTipo "Operatore" with
        ' includidisabilitate False gives " WHERE Disabilitata=0 AND Tipo = @Tipo", while soloTipo
        ' Nothing with True leaves myWhere empty.
        If Not includidisabilitate AndAlso Not soloTipo Is Nothing AndAlso soloTipo.Trim <> "" Then
            myWhere = " WHERE Disabilitata=0 AND Tipo = @Tipo"
        ElseIf Not includidisabilitate Then
            myWhere = " WHERE Disabilitata=0"
        ElseIf Not soloTipo Is Nothing AndAlso soloTipo.Trim <> "" Then
            myWhere = " WHERE Tipo = @Tipo"
        End If
        Dim mysqlc As SqlCommand = New SqlCommand("SELECT ID, Nome, Tipo, Ore, Minuti, Disabilitata FROM Risorse" & myWhere & " ORDER BY Tipo,Nome")
        ' A blank but non-Nothing soloTipo still adds @Tipo, even though the WHERE built above
        ' then never references it.
        If Not soloTipo Is Nothing Then
            mysqlc.Parameters.Add("@Tipo", SqlDbType.NVarChar, 20).Value = soloTipo
        End If
        Try
            Using cn As SqlConnection = SQLDatabase.getNewOpenConnection
                mysqlc.Connection = cn
                mysqlr = mysqlc.ExecuteReader
                If mysqlr.HasRows Then

                    While mysqlr.Read
                        risorse.Add(New Risorsa(CStr(mysqlr("Nome")), CStr(mysqlr("Tipo")), CInt(mysqlr("Ore")), CInt(mysqlr("Minuti")), CBool(mysqlr("Disabilitata")), CLng(mysqlr("ID"))))
                    End While
                End If
                mysqlr.Close()
            End Using
        Catch ex As Exception
            risorse = Nothing
            MyLog.SystemError(My.Computer.Name & " (" & My.Application.Info.Version.ToString & ") - PlanningManager", "Errore nella lettura delle risorse.", ex)
            Throw New Exception("Errore nella lettura delle risorse.", ex)
        Finally
            If Not mysqlr Is Nothing Then
                If Not mysqlr.IsClosed Then
                    mysqlr.Close()
                End If
            End If
            mysqlr = Nothing
            getRisorse = risorse
            risorse = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Turns the flag value into a comma-separated list of Italian day names, Monday first and
    ''' Sunday last, testing bit 1 for Sunday and 2 for Monday up to 64 for Saturday. For example, 2
    ''' + 32 = 34 gives "Lunedì, Venerdì". The final Remove drops the trailing ", ", so at least one
    ''' of these bits must be set: with none, repStr is empty and Remove throws.
    ''' </summary>
    Private Shared Function getDayOfWeekText(daysOfWeek As Schedule.ScheduleDayOfWeek) As String
        Dim repStr = ""
        If ((daysOfWeek And 2) <> 0) Then
            repStr = repStr & "Lunedì, "
        End If


        If ((daysOfWeek And 4) <> 0) Then
            repStr = repStr & "Martedì, "
        End If
        If ((daysOfWeek And 8) <> 0) Then
            repStr = repStr & "Mercoledì, "
        End If
        If ((daysOfWeek And 16) <> 0) Then
            repStr = repStr & "Giovedì, "
        End If
        If ((daysOfWeek And 32) <> 0) Then
            repStr = repStr & "Venerdì, "
        End If
        If ((daysOfWeek And 64) <> 0) Then
            repStr = repStr & "Sabato, "
        End If
        If ((daysOfWeek And 1) <> 0) Then
            repStr = repStr & "Domenica, "
        End If
        repStr = repStr.Remove(repStr.Length - 2, 2)
        Return repStr
    End Function

    ''' <summary>
    ''' Builds one sentence in three parts: a phrase chosen by RecurrenceType, then the pattern's
    ''' start date, then the daily time span. StartTime and EndTime are offsets added to today only
    ''' so they can be printed as clock times. Dates and times use the current culture's short
    ''' formats. A RecurrenceType not listed adds no phrase, leaving "Si ripete ogni" followed
    ''' directly by the start date.
    ''' </summary>
    Public Shared Function getRecurrenceInfoText(pattern As Schedule.RecurrencePattern) As String
        Dim startTime As DateTime
        Dim endTime As DateTime
        Dim recurrenceText As String = "Si ripete ogni"

        Select Case pattern.RecurrenceType
            Case Schedule.RecurrenceType.Daily
                Select Case pattern.DailyRecurrenceMode
                    Case Schedule.DailyRecurrenceMode.Daily
                        ' An Interval of 1 uses the singular "giorno", and any other value prints
                        ' the number with "giorni", for example 3 gives "Si ripete ogni 3 giorni".
                        If pattern.Interval = 1 Then
                            recurrenceText = recurrenceText & " giorno"
                        Else
                            recurrenceText = recurrenceText & " " & CStr(pattern.Interval) & " giorni"
                        End If
                    Case Schedule.DailyRecurrenceMode.EveryWeekDay
                        recurrenceText = recurrenceText & " giorno lavorativo"
                    Case Schedule.DailyRecurrenceMode.EveryWeekendDay
                        recurrenceText = recurrenceText & " fine settimana"
                End Select
            Case Schedule.RecurrenceType.Weekly
                ' With Interval 1 no "settimane il" is added, so Monday plus Friday reads "Si
                ' ripete ogni Lunedì, Venerdì", while Interval 2 reads "Si ripete ogni 2 settimane
                ' il Lunedì, Venerdì".
                If (pattern.Interval > 1) Then
                    recurrenceText = recurrenceText & " " & CStr(pattern.Interval) & " settimane il"
                End If
                recurrenceText = recurrenceText & " " & getDayOfWeekText(pattern.DayOfWeek)

            Case Schedule.RecurrenceType.Monthly
                ' An Interval of 1 or less is worded as "di ogni mese", so 0 and 1 produce the
                ' same text.
                If pattern.Interval <= 1 Then
                    recurrenceText = recurrenceText & " il giorno " & CStr(pattern.DayOfMonth) & " di ogni mese"
                Else
                    recurrenceText = recurrenceText & " il giorno " & CStr(pattern.DayOfMonth) & " di ogni " & CStr(pattern.Interval) & " mesi"
                End If
            Case Schedule.RecurrenceType.MonthNth
                ' OccurrenceInMonth is written with CStr just before the day list, and the month
                ' interval follows with the same 1-or-less rule as the Monthly case.
                recurrenceText = recurrenceText & " " & CStr(pattern.OccurrenceInMonth) & " " & getDayOfWeekText(pattern.DayOfWeek)
                If pattern.Interval <= 1 Then
                    recurrenceText = recurrenceText & " di ogni mese"

                Else
                    recurrenceText = recurrenceText & " di ogni " & CStr(pattern.Interval) & " mesi"
                End If
            Case Schedule.RecurrenceType.Yearly
                ' GetMonthName uses the current culture, so the month name follows the machine's
                ' language while the surrounding words stay Italian.
                recurrenceText = recurrenceText & " " & Globalization.DateTimeFormatInfo.CurrentInfo.GetMonthName(pattern.MonthOfYear) & " " & CStr(pattern.DayOfMonth)
            Case Schedule.RecurrenceType.YearNth
                recurrenceText = recurrenceText & " " & CStr(pattern.OccurrenceInMonth) & " " & getDayOfWeekText(pattern.DayOfWeek)
                recurrenceText = recurrenceText & " di " & Globalization.DateTimeFormatInfo.CurrentInfo.GetMonthName(pattern.MonthOfYear)


        End Select
        recurrenceText = recurrenceText & " a partire dal " & pattern.PatternStartDate.ToShortDateString
        startTime = DateTime.Today.Add(pattern.StartTime)
        endTime = DateTime.Today.Add(pattern.EndTime)
        recurrenceText = recurrenceText & " dalle " & startTime.ToShortTimeString & " alle " & endTime.ToShortTimeString
        Return recurrenceText
    End Function

    End Class
