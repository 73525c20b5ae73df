' Keeps the program's general settings in shared fields that mirror entries of Generale.xml, in
' the ConfigurationFiles folder under the application directory. caricaImpostazioni reads each
' entry once through XMLFileConfig.GetSettingDefault, passing a built-in default text for every
' key, and converts the text to Boolean or Integer where the field needs it. Each property getter
' returns only its cached field, so reading a setting touches no file; before caricaImpostazioni
' has run, getters return the type defaults (False, 0 or Nothing). Each setter opens its own
' XMLFileConfig on the same path, passes its key and the value as text to SetSetting, and only
' then updates the cached field.
Imports System_XMLDocument
Imports System_XMLElement
Imports System_XMLNodeList
Imports System.Xml
Imports System.Runtime.InteropServices


Namespace fendalia.common
''' <summary>
''' All members are Shared, so the whole program sees one set of values and no instance is needed to
''' read or change them.
''' </summary>
Public Class CFGManager
    ''' <summary>
    ''' Cached copies of the settings. caricaImpostazioni fills them, and the matching property
    ''' setter replaces them one at a time. Nothing else in this class writes them.
    ''' </summary>
    Private Shared mDefaultUser As Boolean
    Private Shared mFilesSrcPath As String
    Private Shared mFilesArchPath As String
    Private Shared mUserArchPath As String
    Private Shared mPswArchPath As String
    Private Shared msecRefreshLavori As Integer
    Private Shared msecCambioUtente As Integer
    Private Shared mStampanteEtichetteColli As String
    Private Shared mOutputMagazzino As String
    Private Shared mStampanteEtichette As String
    Private Shared mStampanteStandard As String
    Private Shared mFiltroDeposito As Boolean
    Private Shared mFiltroValidita As Boolean
    Private Shared mFiltroTipoArticolo As Boolean
    Private Shared mCodiceFiltroDeposito As String
    Private Shared mScaricoAutomatico As Boolean
    Private Shared mOutputMuda As String
    Private Shared mSeparatoreEtichetteColli As String
    Private Shared mMesiArchivioLavori As Integer
    Private Shared mMesiStatistica As Integer
    Private Shared mPathExportStatistica As String
    Private Shared mExportDettaglioStatistica As Boolean
    Private Shared mMesiArchivioMuda As Integer
    Private Shared mMarginiEtichetta As String
    Private Shared mcheckRisorsePlanning As Boolean
    Private Shared mcheckSingolaAttivitaPlanning As Boolean



    ''' <summary>
    ''' The empty constructor gives an instance with no state of its own, because every field and
    ''' property is Shared.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Shared Property DefaultUser() As Boolean
        Get
            Return mDefaultUser
        End Get
        Set(ByVal Value As Boolean)
            ' CStr turns the Boolean into the text True or False, which CBool in
            ' caricaImpostazioni converts back to the same Boolean on the next load.
            Dim cnf1 As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf1.SetSetting("DefaultUser", CStr(Value))
            ' The cache changes only after SetSetting returns. If that call throws, the field
            ' keeps its old value and the getter keeps returning it.
            mDefaultUser = Value
            cnf1 = Nothing
        End Set
    End Property

    Public Shared Property FilesSrcPath() As String
        Get
            Return mFilesSrcPath
        End Get
        Set(ByVal Value As String)
            ' The path is passed on unchanged, so whatever form the caller gives, with or without
            ' a trailing backslash, is what caricaImpostazioni reads back later.
            Dim cnf1 As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf1.SetSetting("FilesSrcPath", Value)
            mFilesSrcPath = Value
            cnf1 = Nothing
        End Set
    End Property

    Public Shared Property FilesArchPath() As String
        Get
            Return mFilesArchPath
        End Get
        Set(ByVal Value As String)
            ' Each setter builds a fresh XMLFileConfig on the same file path. Setters share no
            ' configuration object between calls.
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("FilesArchPath", value)
            mFilesArchPath = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property UserArchPath() As String
        Get
            Return mUserArchPath
        End Get
        Set(ByVal Value As String)
            Dim cfg As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cfg.SetSetting("UserArchPath", value)
            mUserArchPath = Value
            cfg = Nothing
        End Set
    End Property

    ''' <summary>
    ''' The property is spelled PwsArchPath, but it works on the field mPswArchPath and the key
    ''' PswArchPath. Callers must use the property spelling.
    ''' </summary>
    Public Shared Property PwsArchPath() As String
        Get
            Return mPswArchPath
        End Get
        Set(ByVal Value As String)
            Dim cfg As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' This key must match the name read in caricaImpostazioni. If it did not, the saved
            ' value would not be found on load and the empty default would be used instead.
            cfg.SetSetting("PswArchPath", value)
            mPswArchPath = Value
            cfg = Nothing
        End Set
    End Property

    Public Shared Property secRefreshLavori() As Integer
        Get
            Return msecRefreshLavori
        End Get
        Set(ByVal Value As Integer)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' Integers are written with ToString and read back with CInt. For example, saving 45
            ' writes the text 45, which loads again as 45.
            cnf.SetSetting("secRefreshLavori", Value.ToString)
            msecRefreshLavori = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property secCambioUtente() As Integer
        Get
            Return msecCambioUtente
        End Get
        Set(ByVal Value As Integer)
            ' Only the cached value and the file change here. Code that already read the old
            ' number keeps using its own copy.
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("secCambioUtente", Value.ToString)
            msecCambioUtente = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property StampanteEtichetteColli() As String
        Get
            Return mStampanteEtichetteColli
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("StampanteEtichetteColli", Value.ToString)
            mStampanteEtichetteColli = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property OutputMagazzino() As String
        Get
            Return mOutputMagazzino
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' The property is OutputMagazzino, but the XML key is DirOut. caricaImpostazioni reads
            ' the same key, with the Out folder under the application directory as its default.
            cnf.SetSetting("DirOut", Value.ToString)
            mOutputMagazzino = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property StampanteEtichette() As String
        Get
            Return mStampanteEtichette
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' Printer names are stored as plain strings. This class does not match them against
            ' installed printers.
            cnf.SetSetting("StampanteEtichette", Value.ToString)
            mStampanteEtichette = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property StampanteStandard() As String
        Get
            Return mStampanteStandard
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("StampanteStandard", Value.ToString)
            mStampanteStandard = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property FiltroDeposito() As Boolean
        Get
            Return mFiltroDeposito
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' Boolean.ToString gives True or False, the same text CStr gives in other setters.
            ' Both styles load back the same way through CBool.
            cnf.SetSetting("FiltroDeposito", Value.ToString)
            mFiltroDeposito = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property FiltroValidita() As Boolean
        Get
            Return mFiltroValidita
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("FiltroValidita", Value.ToString)
            mFiltroValidita = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property FiltroTipoArticolo() As Boolean
        Get
            Return mFiltroTipoArticolo
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("FiltroTipoArticolo", Value.ToString)
            mFiltroTipoArticolo = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property CodiceFiltroDeposito() As String
        Get
            Return mCodiceFiltroDeposito
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' The depot code is a free string. The load default is MAT.
            cnf.SetSetting("CodiceFiltroDeposito", Value.ToString)
            mCodiceFiltroDeposito = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property ScaricoAutomatico() As Boolean
        Get
            Return mScaricoAutomatico
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("ScaricoAutomatico", CStr(value))
            mScaricoAutomatico = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property OutputMuda() As String
        Get
            Return mOutputMuda
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' The value is stored under the key OutputMudaPath, not OutputMuda. The load reads
            ' that same key, with c: as its default.
            cnf.SetSetting("OutputMudaPath", Value.ToString)
            mOutputMuda = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property SeparatoreEtichetteColli() As String
        Get
            Return mSeparatoreEtichetteColli
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' The separator may be any string, not just one character. The load default is a
            ' single dot.
            cnf.SetSetting("SeparatoreEtichetteColli", Value.ToString)
            mSeparatoreEtichetteColli = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property MesiArchivioLavori() As Integer
        Get
            Return mMesiArchivioLavori
        End Get
        Set(ByVal Value As Integer)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' Any Integer is accepted and saved, including zero and negative numbers. The load
            ' default is 3.
            cnf.SetSetting("MesiArchivioLavori", Value.ToString)
            mMesiArchivioLavori = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property MesiStatistica() As Integer
        Get
            Return mMesiStatistica
        End Get
        Set(ByVal Value As Integer)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("MesiStatistica", Value.ToString)
            mMesiStatistica = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property PathExportStatistica() As String
        Get
            Return mPathExportStatistica
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' An empty path is a valid value here. It is also what the load uses when the key is
            ' absent.
            cnf.SetSetting("PathExportStatistica", Value.ToString)
            mPathExportStatistica = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property ExportDettaglioStatistica() As Boolean
        Get
            Return mExportDettaglioStatistica
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("ExportDettaglioStatistica", Value.ToString)
            mExportDettaglioStatistica = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property MesiArchivioMuda() As Integer
        Get
            Return mMesiArchivioMuda
        End Get
        Set(ByVal Value As Integer)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' Stored and loaded like MesiArchivioLavori, but its load default is 1.
            cnf.SetSetting("MesiArchivioMuda", Value.ToString)
            mMesiArchivioMuda = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property MarginiEtichetta() As String
        Get
            Return mMarginiEtichetta
        End Get
        Set(ByVal Value As String)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' The margins stay one string. The load default 0;0;0;0 holds four parts separated by
            ' semicolons, and this class never splits them.
            cnf.SetSetting("MarginiEtichetta", Value.ToString)
            mMarginiEtichetta = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property checkRisorsePlanning() As Boolean
        Get
            Return mcheckRisorsePlanning
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            ' CStr(Value) gives True or False, the same text CBool parses when this key is read
            ' back with its False default.
            cnf.SetSetting("checkRisorsePlanning", CStr(Value))
            mcheckRisorsePlanning = Value
            cnf = Nothing
        End Set
    End Property

    Public Shared Property checkSingolaAttivitaPlanning() As Boolean
        Get
            Return mcheckSingolaAttivitaPlanning
        End Get
        Set(ByVal Value As Boolean)
            Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
            cnf.SetSetting("checkSingolaAttivitaPlanning", CStr(Value))
            mcheckSingolaAttivitaPlanning = Value
            cnf = Nothing
        End Set
    End Property

    ''' <summary>
    ''' Call this before relying on any getter. It opens Generale.xml once and fills every cached
    ''' field, so later reads need no file access. Calling it again rereads the file and replaces
    ''' every cached value with what the file then yields.
    ''' </summary>
    Public Shared Sub caricaImpostazioni()
        'creo la connessione al file XML di configurazione generale
        Dim cnf As New XMLFileConfig(My.Application.Info.DirectoryPath & "\ConfigurationFiles\Generale.xml")
        'carico le impostazioni configurabili nelle variabili interne in modo tale da risparmiare accessi al file di configurazione
        mDefaultUser = CBool(cnf.GetSettingDefault("DefaultUser", "False"))
        ' Paths are taken as text without conversion, so a malformed path is accepted here and
        ' only shows up where it is used.
        mFilesSrcPath = cnf.GetSettingDefault("FilesSrcPath", "c:")
        mFilesArchPath = cnf.GetSettingDefault("FilesArchPath", "c:")
        mUserArchPath = cnf.GetSettingDefault("UserArchPath", "")
        mPswArchPath = cnf.GetSettingDefault("PswArchPath", "")
        ' With the default text 30, CInt gives 30. Text that is not a number makes CInt throw, and
        ' the fields after this line stay as they were.
        msecRefreshLavori = CInt(cnf.GetSettingDefault("secRefreshLavori", "30"))
        msecCambioUtente = CInt(cnf.GetSettingDefault("secCambioUtente", "60"))
        mStampanteEtichetteColli = cnf.GetSettingDefault("StampanteEtichetteColli", "Godex EZPLi-1200")
        ' This default is built from the application directory plus Out with a trailing backslash.
        ' The other path defaults are c: or empty.
        mOutputMagazzino = cnf.GetSettingDefault("DirOut", My.Application.Info.DirectoryPath & "\Out\")
        mStampanteEtichette = cnf.GetSettingDefault("StampanteEtichette", "DYMO LabelWriter 400 Turbo")
        mStampanteStandard = cnf.GetSettingDefault("StampanteStandard", "SHARP AR-235 PCL6")
        mFiltroDeposito = CBool(cnf.GetSettingDefault("FiltroDeposito", "True"))
        mFiltroValidita = CBool(cnf.GetSettingDefault("FiltroValidita", "True"))
        mFiltroTipoArticolo = CBool(cnf.GetSettingDefault("FiltroTipoArticolo", "True"))
        mCodiceFiltroDeposito = cnf.GetSettingDefault("CodiceFiltroDeposito", "MAT")
        mScaricoAutomatico = CBool(cnf.GetSettingDefault("ScaricoAutomatico", "False"))
        mOutputMuda = cnf.GetSettingDefault("OutputMudaPath", "c:")
        mSeparatoreEtichetteColli = cnf.GetSettingDefault("SeparatoreEtichetteColli", ".")
        mMesiArchivioLavori = CInt(cnf.GetSettingDefault("MesiArchivioLavori", "3"))
        ' These reads do not follow the order of the field declarations. Each line is independent,
        ' so the order matters only for which fields are already filled if a conversion throws
        ' partway through.
        mMesiArchivioMuda = CInt(cnf.GetSettingDefault("MesiArchivioMuda", "1"))
        mMesiStatistica = CInt(cnf.GetSettingDefault("MesiStatistica", "1"))
        mMarginiEtichetta = cnf.GetSettingDefault("MarginiEtichetta", "0;0;0;0")
        ' The default text passed here is empty rather than a folder, as for UserArchPath and
        ' PswArchPath.
        mPathExportStatistica = cnf.GetSettingDefault("PathExportStatistica", "")
        mExportDettaglioStatistica = CBool(cnf.GetSettingDefault("ExportDettaglioStatistica", "False"))
        mcheckRisorsePlanning = CBool(cnf.GetSettingDefault("checkRisorsePlanning", "False"))
        ' This is the last field filled. A successful run of this method therefore leaves every
        ' cached field loaded from the same file read.
        mcheckSingolaAttivitaPlanning = CBool(cnf.GetSettingDefault("checkSingolaAttivitaPlanning", "False"))
        cnf = Nothing
    End Sub

End Class
End Namespace
