''' <summary>
''' The tests' way to the SQL Server stand-in. The test host reads StatoAttivita.Tests.dll.config, not
''' the program's StatoAttivita.exe.config, so the program's connection strings (StatoAttivita and IMAGING) are
''' copied from the latter into My.Settings before any adapter builds its connection. Rows are written with plain
''' parameterised commands (@p0, @p1, ... in the order given; NULLs as typed
''' SqlTypes nulls).
''' </summary>
Friend Module StandIn
    Private ReadOnly blocco As New Object()
    Private impostata As Boolean

    ''' <summary>Test classes run in parallel, so the first call sets the connection string under a lock.</summary>
    Friend Function Connessione() As Data.SqlClient.SqlConnection
        SyncLock blocco
            If Not impostata Then
                Dim cfg As New Xml.XmlDocument()
                cfg.Load(GetType(StatoAttivita.Statistica).Assembly.Location & ".config")
                For Each nome In {"cnnDbSQL", "cnnDbImagingpro"}
                    StatoAttivita.My.MySettings.Default(nome) = cfg.SelectSingleNode("//connectionStrings/add[@name='StatoAttivita.My.MySettings." & nome & "']/@connectionString").Value
                Next
                impostata = True
            End If
        End SyncLock
        Dim cnn As New Data.SqlClient.SqlConnection(StatoAttivita.My.MySettings.Default.cnnDbSQL)
        cnn.Open()
        Return cnn
    End Function

    Friend Sub Esegui(ByVal cnn As Data.SqlClient.SqlConnection, ByVal sql As String, ByVal ParamArray valori() As Object)
        Using cmd As New Data.SqlClient.SqlCommand(sql, cnn)
            For i As Integer = 0 To valori.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valori(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
