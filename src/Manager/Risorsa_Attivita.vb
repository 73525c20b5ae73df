' Holds one resource requirement of an activity as an in-memory record: the activity it belongs
' to, the resource type and quantity needed, a duration split into hours and minutes, an optional
' assigned resource and an optional start of use. The end of use is not stored. It is computed
' from the start plus the duration, so changing the hours, the minutes or the start moves it at
' once.
Namespace Manager
Public Class Risorsa_Attivita

#Region "Costruttore e proprieta"
    Private mID As Long
    Public ReadOnly Property ID As Long
        Get
            Return mID
        End Get
    End Property

    Private mIDAttivita As Long
    Public ReadOnly Property IDAttivita As Long
        Get
            Return mIDAttivita
        End Get
    End Property

    Private mTipoRisorsa As String
    Public Property Tipo As String
        Get
            Return mTipoRisorsa
        End Get
        Set(value As String)
            mTipoRisorsa = value
        End Set
    End Property

    Private mOreUtilizzo As Long

    Public Property OreUtilizzo As Long
        Get
            Return mOreUtilizzo
        End Get
        Set(value As Long)
            mOreUtilizzo = value
        End Set
    End Property

    Private mMinutiUtilizzo As Long

    Public Property MinutiUtilizzo As Long
        Get
            Return mMinutiUtilizzo
        End Get
        Set(value As Long)
            mMinutiUtilizzo = value
        End Set
    End Property


    Private mQta As Long
    Public Property Quantita As Long
        Get
            Return mQta
        End Get
        Set(value As Long)
            mQta = value
        End Set
    End Property


    Private mLavorazione As String

    Public Property Lavorazione As String
        Get
            Return mLavorazione
        End Get
        Set(value As String)
            mLavorazione = value
        End Set
    End Property


    Private mIDRisorsa As Long?
    Public Property RisorsaAssegnata As Long?
        Get
            Return mIDRisorsa
        End Get
        Set(value As Long?)
            mIDRisorsa = value
        End Set
    End Property

    Private mDataInizioUtilizzo As Date?
    Public Property DataInizioUtilizzo As Date?
        Get
            Return mDataInizioUtilizzo
        End Get
        Set(value As Date?)
            mDataInizioUtilizzo = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing while no start is set. Otherwise it adds the whole duration as minutes, so a
    ''' start at 08:00 with OreUtilizzo 2 and MinutiUtilizzo 90 gives 2 * 60 + 90 = 210 minutes,
    ''' ending at 11:30.
    ''' </summary>
    ReadOnly Property DataFineUtilizzo As Date?
        Get
            If (Not mDataInizioUtilizzo.HasValue) Then Return mDataInizioUtilizzo
            Return mDataInizioUtilizzo.Value.AddMinutes(OreUtilizzo * 60 + MinutiUtilizzo)
        End Get
    End Property

    ''' <summary>
    ''' ID and IDRisorsa default to -1 to mean "not given". Any IDRisorsa of zero or less leaves
    ''' RisorsaAssegnata empty, while ID keeps -1 as it is. inizioUtilizzo arrives as text and is
    ''' parsed with CDate, so its format follows the current culture and unparseable text throws
    ''' here.
    ''' </summary>
    Public Sub New(ByVal idAttivita As Long, ByVal tipoRisorsa As String, Optional ByVal Qta As Integer = 1, Optional ByVal Ore As Long = 0, Optional ByVal Minuti As Long = 0, Optional ByVal Lavorazione As String = Nothing, Optional ByVal IDRisorsa As Long = -1, Optional ByVal inizioUtilizzo As String = Nothing, Optional ByVal ID As Long = -1)
        mID = ID
        mIDAttivita = idAttivita
        mTipoRisorsa = tipoRisorsa
        mQta = Qta
        mOreUtilizzo = Ore
        mMinutiUtilizzo = Minuti
        mLavorazione = Lavorazione
        If IDRisorsa > 0 Then
            mIDRisorsa = IDRisorsa
        Else
            mIDRisorsa = Nothing
        End If
        If Not inizioUtilizzo Is Nothing Then
            mDataInizioUtilizzo = CDate(inizioUtilizzo)
        Else
            mDataInizioUtilizzo = Nothing
        End If
    End Sub


#End Region

End Class
End Namespace
