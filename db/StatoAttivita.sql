-- Database StatoAttivita: tables, views, functions and triggers the program uses,
-- the counter rows, the lookup codes the code names, and a first administrator.
CREATE TABLE [dbo].[Lavoro] (
	[ID] int NOT NULL PRIMARY KEY,
	[IDCliente] nvarchar(20) NOT NULL,
	[RagioneSocialeCliente] nvarchar(250) NULL,
	[RecapitiCliente] nvarchar(250) NULL,
	[ReferenteCliente] nvarchar(250) NULL,
	[RecapitiReferenteCliente] nvarchar(250) NULL,
	[SettoreCliente] nvarchar(250) NULL,
	[RuoloCliente] nvarchar(250) NULL,
	[TipoDocumento] nvarchar(20) NOT NULL,
	[CodiceDocumento] nvarchar(50) NOT NULL,
	[DataDocumento] datetime NOT NULL,
	[MaterialeRicevuto] nvarchar(1024) NULL,
	[DataCreazione] datetime NULL,
	[DataConsegna] datetime NULL,
	[ConsegnaAMezzo] nvarchar(20) NULL,
	[Lavorazione] nvarchar(250) NULL,
	[NoteAmministrative] nvarchar(250) NULL,
	[Priorita] nvarchar(20) NOT NULL,
	[Stato] nvarchar(20) NOT NULL,
	[OrdineEsecuzione] int NOT NULL,
	[Lavorabile] bit NOT NULL,
	[NumCommessa] nvarchar(20) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL,
	[EliminatoDa] nvarchar(50) NULL,
	[EliminatoIl] datetime NULL
)
GO
CREATE TABLE [dbo].[Log_Lavoro] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDLavoro] int NOT NULL,
	[Priorita] nvarchar(20) NULL,
	[Stato] nvarchar(20) NULL,
	[DataConsegna] datetime NULL,
	[ConsegnaAMezzo] nvarchar(20) NULL,
	[Lavorabile] bit NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Attivita] (
	[ID] int NOT NULL PRIMARY KEY,
	[IDLavoro] int NOT NULL,
	[Codice] nvarchar(20) NOT NULL,
	[Sequenza] int NOT NULL,
	[Livello] int NULL,
	[Note] nvarchar(250) NULL,
	[OperatorePref] nvarchar(50) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Log_Attivita] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDAttivita] int NOT NULL,
	[IDLavoro] int NULL,
	[Codice] nvarchar(20) NULL,
	[Sequenza] int NULL,
	[Livello] int NULL,
	[Note] nvarchar(250) NULL,
	[OperatorePref] nvarchar(50) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[StatoAttivita] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDAttivita] int NOT NULL,
	[Stato] nvarchar(50) NOT NULL,
	[Note] nvarchar(250) NULL,
	[OreLavoro] int NULL,
	[MinutiLavoro] int NULL,
	[Colli] int NULL,
	[AvviataDa] nvarchar(50) NULL,
	[AvviataIl] datetime NULL,
	[TerminataDa] nvarchar(50) NULL,
	[TerminataIl] datetime NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Log_StatoAttivita] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDStato] int NOT NULL,
	[IDAttivita] int NOT NULL,
	[Stato] nvarchar(50) NULL,
	[Note] nvarchar(250) NULL,
	[OreLavoro] int NULL,
	[MinutiLavoro] int NULL,
	[Colli] int NULL,
	[AvviataDa] nvarchar(50) NULL,
	[AvviataIl] datetime NULL,
	[TerminataDa] nvarchar(50) NULL,
	[TerminataIl] datetime NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Allegati] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDLavoro] int NOT NULL,
	[PathFile] nvarchar(max) NOT NULL,
	[Note] nvarchar(255) NULL,
	[InseritoDa] nvarchar(50) NULL,
	[InseritoIl] datetime NULL,
	[EliminatoDa] nvarchar(50) NULL,
	[EliminatoIl] datetime NULL
)
GO
CREATE TABLE [dbo].[Colli] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDLavoro] int NULL,
	[IDAttivita] int NULL,
	[Codice] nvarchar(50) NULL,
	[Descrizione] nvarchar(255) NULL,
	[Scaricato] bit NULL CONSTRAINT [DF_Colli_Scaricato] DEFAULT (0),
	[ScaricatoDa] nvarchar(50) NULL,
	[ScaricatoIl] datetime NULL,
	[Eliminato] bit NULL CONSTRAINT [DF_Colli_Eliminato] DEFAULT (0),
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Etichette] (
	[ID] int NOT NULL PRIMARY KEY,
	[IDLavoro] int NULL,
	[Descrizione] nvarchar(250) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL
)
GO
CREATE TABLE [dbo].[defReparto] (
	[Codice] nvarchar(20) NOT NULL PRIMARY KEY,
	[Descrizione] nvarchar(50) NULL,
	[Note] nvarchar(250) NULL,
	[Sequenza] int NULL,
	[ProponiSempre] bit NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[defAttivita] (
	[Codice] nvarchar(20) NOT NULL PRIMARY KEY,
	[Reparto] nvarchar(20) NULL,
	[Descrizione] nvarchar(50) NULL,
	[Sequenza] int NULL,
	[ProponiSempre] bit NULL,
	[InProduzione] bit NULL,
	[RichiediColli] bit NULL,
	[VerificaColli] bit NULL,
	[Note] nvarchar(250) NULL,
	[Disabilitata] bit NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[defAttivita_Risorse] (
	[Attivita] nvarchar(20) NOT NULL,
	[TipoRisorsa] nvarchar(20) NOT NULL,
	[Lavorazione] nvarchar(50) NULL,
	[Qta] int NULL,
	[Ore] int NULL,
	[Minuti] int NULL,
	[UserIns] nvarchar(50) NOT NULL,
	[DataIns] datetime NOT NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL,
	CONSTRAINT [PK_defAttivita_Risorse] PRIMARY KEY ([Attivita], [TipoRisorsa])
)
GO
CREATE TABLE [dbo].[Attivita_Risorse] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDAttivita] int NOT NULL,
	[TipoRisorsa] nvarchar(20) NOT NULL,
	[Qta] int NULL,
	[Ore] int NULL,
	[Minuti] int NULL,
	[Lavorazione] nvarchar(20) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Attivita_Lavorazione] (
	[IDAttivita] int NOT NULL,
	[Lavorazione] nvarchar(20) NOT NULL,
	[UserIns] nvarchar(50) NOT NULL,
	[DataIns] datetime NOT NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL,
	CONSTRAINT [PK_Attivita_Lavorazione] PRIMARY KEY ([IDAttivita], [Lavorazione])
)
GO
CREATE TABLE [dbo].[Attivita_Materiale] (
	[IDAttivita] int NOT NULL,
	[Materiale] nvarchar(20) NOT NULL,
	[Qta] int NULL,
	[UM] nvarchar(5) NULL,
	[UserIns] nvarchar(50) NOT NULL,
	[DataIns] datetime NOT NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL,
	CONSTRAINT [PK_Attivita_Materiale] PRIMARY KEY ([IDAttivita], [Materiale])
)
GO
CREATE TABLE [dbo].[Risorse] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Nome] nvarchar(50) NOT NULL,
	[Tipo] nvarchar(20) NOT NULL,
	[Ore] int NOT NULL,
	[Minuti] int NOT NULL,
	[Disabilitata] bit NULL CONSTRAINT [DF_Risorse_Disabilitata] DEFAULT (0),
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Planning_Attivita] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[ID_Attivita_Risorse] int NULL,
	[ID_Risorsa] int NULL,
	[DataInizioPrevista] datetime NOT NULL,
	[DataFinePrevista] datetime NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Planning_Risorse] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDRisorsa] int NOT NULL,
	[DataIni] datetime NULL,
	[DataFine] datetime NULL,
	[Ricorrenza] nvarchar(max) NULL,
	[Note] nvarchar(250) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Desvar] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Chiave] nvarchar(50) NOT NULL,
	[Codice] nvarchar(50) NOT NULL,
	[Descrizione] nvarchar(50) NULL,
	[Sequenza] int NULL,
	[Note] nvarchar(255) NULL,
	[Lingue] nvarchar(50) NULL,
	[UserIns] nvarchar(50) NOT NULL,
	[DataIns] datetime NOT NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL,
	CONSTRAINT [UQ_Desvar] UNIQUE ([Chiave], [Codice])
)
GO
CREATE TABLE [dbo].[Utente] (
	[Nome] nvarchar(50) NOT NULL PRIMARY KEY,
	[Password] nvarchar(50) NULL,
	[Descrizione] nvarchar(255) NULL,
	[Tipo] nvarchar(50) NULL,
	[Attivita] nvarchar(255) NULL,
	[Codice] nvarchar(255) NULL,
	[Disabilitato] bit NOT NULL CONSTRAINT [DF_Utente_Disabilitato] DEFAULT (0),
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[Contatore] (
	[ID] nvarchar(50) NOT NULL PRIMARY KEY,
	[Valore] bigint NOT NULL,
	[Incremento] int NOT NULL,
	[Prefisso] nvarchar(20) NULL,
	[Suffisso] nvarchar(20) NULL
)
GO
CREATE TABLE [dbo].[Muda] (
	[ID] int NOT NULL PRIMARY KEY,
	[Data] datetime NOT NULL,
	[Operatore] nvarchar(50) NULL,
	[Operatore1] nvarchar(50) NULL,
	[Operatore2] nvarchar(50) NULL,
	[Operatore3] nvarchar(50) NULL,
	[Reparto] nvarchar(50) NULL,
	[Tipo] nvarchar(50) NULL,
	[Descrizione] nvarchar(250) NULL,
	[Causa] nvarchar(50) NULL,
	[Gravita] nvarchar(50) NULL,
	[Soluzione] nvarchar(250) NULL,
	[Suggerimenti] nvarchar(250) NULL,
	[Modo] nvarchar(250) NULL,
	[MinutiFermo] int NULL,
	[Costo] decimal(18,2) NULL,
	[Nuovo] bit NULL,
	[Stato] nvarchar(5) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[MudaCommento] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[IDMuda] int NOT NULL,
	[Commento] nvarchar(500) NOT NULL,
	[Stato] nvarchar(5) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[RichiesteMag] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[CodArt] nvarchar(50) NULL,
	[Descrizione] nvarchar(255) NULL,
	[Quantita] decimal(18,3) NULL,
	[UM] nvarchar(20) NULL,
	[Data] datetime NULL,
	[Stato] int NULL,
	[Note] nvarchar(255) NULL,
	[Export] datetime NULL
)
GO
CREATE TABLE [dbo].[MovimentiMag] (
	[ID] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[CodArt] nvarchar(50) NULL,
	[Descrizione] nvarchar(255) NULL,
	[Quantita] decimal(18,3) NULL,
	[Note] nvarchar(255) NULL,
	[Data] datetime NULL,
	[Utente] nvarchar(50) NULL,
	[Confermato] bit NOT NULL CONSTRAINT [DF_MovimentiMag_Confermato] DEFAULT (0),
	[ConfermatoDa] nvarchar(50) NULL,
	[ConfermatoIl] datetime NULL,
	[Esportato] bit NOT NULL CONSTRAINT [DF_MovimentiMag_Esportato] DEFAULT (0),
	[EsportatoIl] datetime NULL
)
GO
CREATE TABLE [dbo].[ArticoliCliFor] (
	[IDArticolo] bigint NOT NULL PRIMARY KEY,
	[IDCliente] nvarchar(20) NULL,
	[Codice] nvarchar(50) NOT NULL,
	[Descrizione] nvarchar(255) NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	[UserMod] nvarchar(50) NULL,
	[DataMod] datetime NULL
)
GO
CREATE TABLE [dbo].[BarcodeArticoliCliFor] (
	[IDArticolo] bigint NOT NULL,
	[Barcode] nvarchar(50) NOT NULL,
	[UserIns] nvarchar(50) NULL,
	[DataIns] datetime NULL,
	CONSTRAINT [PK_BarcodeArticoliCliFor] PRIMARY KEY ([IDArticolo], [Barcode])
)
GO
-- log4net AdoNetAppender (MSSQLAppender) table, as in the log4net SQL Server example
CREATE TABLE [dbo].[Log] (
	[Id] int IDENTITY(1,1) NOT NULL PRIMARY KEY,
	[Date] datetime NOT NULL,
	[Thread] varchar(255) NOT NULL,
	[Level] varchar(50) NOT NULL,
	[Logger] varchar(255) NOT NULL,
	[Message] varchar(4000) NOT NULL,
	[Exception] varchar(2000) NULL
)
GO
CREATE VIEW [dbo].[tblPriorita] AS
SELECT Codice, Descrizione, Sequenza FROM Desvar WHERE Chiave = 'TIPO_LAV'
GO
CREATE VIEW [dbo].[tblStato] AS
SELECT Codice, Descrizione, Sequenza FROM Desvar WHERE Chiave = 'STATO_LAV'
GO
CREATE VIEW [dbo].[StatoLavori] AS
SELECT Attivita.IDLavoro, StatoAttivita.ID AS IDStato, Attivita.ID AS IDAttivita, Attivita.Codice AS CodiceAttivita,
	defAttivita.Descrizione AS Attivita, defAttivita.Reparto AS CodiceReparto, defReparto.Descrizione AS Reparto, StatoAttivita.Stato,
	StatoAttivita.AvviataIl AS DataAvvio, StatoAttivita.AvviataDa AS UtenteAvvio, StatoAttivita.TerminataIl AS DataFine, StatoAttivita.TerminataDa AS UtenteFine,
	CAST(ISNULL(StatoAttivita.OreLavoro, 0) + ISNULL(StatoAttivita.MinutiLavoro, 0) / 60.0 AS decimal(10,2)) AS Ore,
	StatoAttivita.OreLavoro, StatoAttivita.MinutiLavoro, StatoAttivita.Colli, Attivita.Note AS NoteAttivita, StatoAttivita.Note AS NoteOperatore,
	Attivita.Sequenza, Attivita.OperatorePref, defAttivita.RichiediColli, defAttivita.VerificaColli
FROM Attivita INNER JOIN StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita
	LEFT OUTER JOIN defAttivita ON Attivita.Codice = defAttivita.Codice
	LEFT OUTER JOIN defReparto ON defAttivita.Reparto = defReparto.Codice
GO
CREATE VIEW [dbo].[StatiAttivitaLavori] AS
SELECT Attivita.IDLavoro AS IDLAVORO,
	SUM(CASE WHEN StatoAttivita.Stato = 'INLAVORO' THEN 1 ELSE 0 END) AS INLAVORO,
	SUM(CASE WHEN StatoAttivita.Stato = 'DAAVVIARE' THEN 1 ELSE 0 END) AS DAAVVIARE,
	SUM(CASE WHEN StatoAttivita.Stato = 'TERMINATO' THEN 1 ELSE 0 END) AS TERMINATO
FROM Attivita INNER JOIN StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita
GROUP BY Attivita.IDLavoro
GO
-- In production: a job with no activity yet, or with an unfinished activity flagged InProduzione (NULL counts as 1).
CREATE VIEW [dbo].[LavoriInProduzione] AS
SELECT Lavoro.ID AS IDLavoro FROM Lavoro
WHERE NOT EXISTS (SELECT Attivita.ID FROM Attivita WHERE Attivita.IDLavoro = Lavoro.ID)
	OR EXISTS (SELECT Attivita.ID FROM Attivita INNER JOIN StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita
		LEFT OUTER JOIN defAttivita ON Attivita.Codice = defAttivita.Codice
		WHERE Attivita.IDLavoro = Lavoro.ID AND StatoAttivita.Stato <> 'TERMINATO' AND ISNULL(defAttivita.InProduzione, 1) <> 0)
GO
-- To deliver: production is over, only activities not flagged InProduzione (delivery) are left.
CREATE VIEW [dbo].[LavoriInConsegna] AS
SELECT Lavoro.ID AS IDLavoro FROM Lavoro
WHERE Lavoro.ID NOT IN (SELECT LavoriInProduzione.IDLavoro FROM LavoriInProduzione)
GO
-- No activity: NUOVO; all TERMINATO: TERMINATO; else INLAVORO > SOSPESO > DAAVVIARE; some TERMINATO, rest NUOVO: INLAVORO.
CREATE FUNCTION [dbo].[getStatoLavoro] (@IDLavoro int) RETURNS nvarchar(10) AS BEGIN RETURN (
SELECT CASE
	WHEN COUNT(*) = 0 THEN 'NUOVO'
	WHEN SUM(CASE WHEN StatoAttivita.Stato = 'TERMINATO' THEN 1 ELSE 0 END) = COUNT(*) THEN 'TERMINATO'
	WHEN SUM(CASE WHEN StatoAttivita.Stato = 'INLAVORO' THEN 1 ELSE 0 END) > 0 THEN 'INLAVORO'
	WHEN SUM(CASE WHEN StatoAttivita.Stato = 'SOSPESO' THEN 1 ELSE 0 END) > 0 THEN 'SOSPESO'
	WHEN SUM(CASE WHEN StatoAttivita.Stato = 'DAAVVIARE' THEN 1 ELSE 0 END) > 0 THEN 'DAAVVIARE'
	WHEN SUM(CASE WHEN StatoAttivita.Stato = 'TERMINATO' THEN 1 ELSE 0 END) > 0 THEN 'INLAVORO'
	ELSE 'NUOVO' END
FROM Attivita INNER JOIN StatoAttivita ON Attivita.ID = StatoAttivita.IDAttivita
WHERE Attivita.IDLavoro = @IDLavoro) END
GO
CREATE FUNCTION [dbo].[Split] (@Lista nvarchar(max), @Separatore nvarchar(1)) RETURNS TABLE AS RETURN (
SELECT CAST(ROW_NUMBER() OVER (ORDER BY (SELECT 1)) AS int) AS ID, value AS Data FROM STRING_SPLIT(@Lista, @Separatore))
GO
CREATE FUNCTION [dbo].[getLavoriNuovi] (@DataIni datetime) RETURNS TABLE AS RETURN (
SELECT Lavoro.ID AS IDLavoro, Lavoro.IDCliente, Lavoro.RagioneSocialeCliente, Lavoro.TipoDocumento, Lavoro.CodiceDocumento,
	Lavoro.DataDocumento, Lavoro.NumCommessa, Lavoro.Priorita, Lavoro.Lavorabile, Lavoro.DataConsegna, Lavoro.ConsegnaAMezzo,
	Lavoro.Stato, Lavoro.UserIns, Lavoro.DataIns
FROM Lavoro
WHERE Lavoro.DataIns >= @DataIni AND Lavoro.EliminatoIl IS NULL)
GO
-- Jobs created before @DataIni and changed since: the values they had at @DataIni (...Prec, the last
-- Log_Lavoro version made before it) beside the current ones.
CREATE FUNCTION [dbo].[getLavoriModificati] (@DataIni datetime) RETURNS TABLE AS RETURN (
SELECT Lavoro.ID AS IDLavoro, Lavoro.IDCliente, Lavoro.RagioneSocialeCliente, Lavoro.TipoDocumento, Lavoro.CodiceDocumento,
	Lavoro.DataDocumento, Lavoro.NumCommessa,
	Prec.Priorita AS PrioritaPrec, Lavoro.Priorita, Prec.Lavorabile AS LavorabilePrec, Lavoro.Lavorabile,
	Prec.DataConsegna AS DataConsegnaPrec, Lavoro.DataConsegna, Prec.ConsegnaAMezzo AS ConsegnaAMezzoPrec, Lavoro.ConsegnaAMezzo,
	Prec.Stato AS StatoPrec, Lavoro.Stato, Lavoro.UserMod, Lavoro.DataMod
FROM Lavoro
	INNER JOIN (SELECT Log_Lavoro.IDLavoro, MAX(Log_Lavoro.ID) AS ID FROM Log_Lavoro
		WHERE ISNULL(Log_Lavoro.DataMod, Log_Lavoro.DataIns) < @DataIni GROUP BY Log_Lavoro.IDLavoro) AS Ultima ON Lavoro.ID = Ultima.IDLavoro
	INNER JOIN Log_Lavoro AS Prec ON Ultima.ID = Prec.ID
WHERE Lavoro.DataIns < @DataIni AND Lavoro.DataMod >= @DataIni AND Lavoro.EliminatoIl IS NULL)
GO
-- History: each update of a row stores the version it replaces.
CREATE TRIGGER [dbo].[trgLavoro_Log] ON [dbo].[Lavoro] AFTER UPDATE AS
INSERT INTO [dbo].[Log_Lavoro] ([IDLavoro], [Priorita], [Stato], [DataConsegna], [ConsegnaAMezzo], [Lavorabile], [UserIns], [DataIns], [UserMod], [DataMod])
SELECT [ID], [Priorita], [Stato], [DataConsegna], [ConsegnaAMezzo], [Lavorabile], [UserIns], [DataIns], [UserMod], [DataMod] FROM deleted
GO
CREATE TRIGGER [dbo].[trgAttivita_Log] ON [dbo].[Attivita] AFTER UPDATE AS
INSERT INTO [dbo].[Log_Attivita] ([IDAttivita], [IDLavoro], [Codice], [Sequenza], [Livello], [Note], [OperatorePref], [UserIns], [DataIns], [UserMod], [DataMod])
SELECT [ID], [IDLavoro], [Codice], [Sequenza], [Livello], [Note], [OperatorePref], [UserIns], [DataIns], [UserMod], [DataMod] FROM deleted
GO
CREATE TRIGGER [dbo].[trgStatoAttivita_Log] ON [dbo].[StatoAttivita] AFTER UPDATE AS
INSERT INTO [dbo].[Log_StatoAttivita] ([IDStato], [IDAttivita], [Stato], [Note], [OreLavoro], [MinutiLavoro], [Colli], [AvviataDa], [AvviataIl], [TerminataDa], [TerminataIl], [UserIns], [DataIns], [UserMod], [DataMod])
SELECT [ID], [IDAttivita], [Stato], [Note], [OreLavoro], [MinutiLavoro], [Colli], [AvviataDa], [AvviataIl], [TerminataDa], [TerminataIl], [UserIns], [DataIns], [UserMod], [DataMod] FROM deleted
GO
INSERT INTO [dbo].[Contatore] ([ID], [Valore], [Incremento], [Prefisso], [Suffisso]) VALUES
	(N'Lavoro', 0, 1, N'', N''), (N'Attivita', 0, 1, N'', N''), (N'Etichette', 0, 1, N'', N''), (N'ArticoliCF', 0, 1, N'', N''), (N'Muda', 0, 1, N'', N'')
GO
INSERT INTO [dbo].[Desvar] ([Chiave], [Codice], [Descrizione], [Sequenza], [UserIns], [DataIns]) VALUES
	(N'STATO_LAV', N'NUOVO', N'Nuovo', 1, N'admin', GETDATE()),
	(N'STATO_LAV', N'DAAVVIARE', N'Da avviare', 2, N'admin', GETDATE()),
	(N'STATO_LAV', N'INLAVORO', N'In lavoro', 3, N'admin', GETDATE()),
	(N'STATO_LAV', N'SOSPESO', N'Sospeso', 4, N'admin', GETDATE()),
	(N'STATO_LAV', N'TERMINATO', N'Terminato', 5, N'admin', GETDATE()),
	(N'TIPO_LAV', N'NORMALE', N'Normale', 1, N'admin', GETDATE()),
	(N'TIPO_LAV', N'URGENTE', N'Urgente', 2, N'admin', GETDATE()),
	(N'TIPO_LAV', N'TASSATIVO', N'Tassativo', 3, N'admin', GETDATE()),
	(N'TIPO_DOC', N'ORD', N'Ordine', 1, N'admin', GETDATE()),
	(N'TIPO_DOC', N'DDT', N'Documento di trasporto', 2, N'admin', GETDATE()),
	(N'TIPO_CONSEGNA', N'RITIRO', N'Ritiro del cliente', 1, N'admin', GETDATE()),
	(N'TIPO_CONSEGNA', N'CORRIERE', N'Corriere', 2, N'admin', GETDATE()),
	(N'MUDA_GRAVITA', N'A', N'Alta', 1, N'admin', GETDATE()),
	(N'MUDA_GRAVITA', N'M', N'Media', 2, N'admin', GETDATE()),
	(N'MUDA_GRAVITA', N'B', N'Bassa', 3, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'LAV_NON_CONF', N'Lavorazione non conforme', 1, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'CONS_NON_CONF', N'Consegna non conforme', 2, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'FERMO_PROD', N'Fermo produzione', 3, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'RIT_CONS', N'Ritardo di consegna', 4, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'TRAS_NO', N'Trasporto non necessario', 5, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'DANN_ATT', N'Danno ad attrezzature', 6, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'PROGR_LAV_NON_CONF', N'Programmazione lavori non conforme', 7, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'APPROVV_NON_CONF', N'Approvvigionamento non conforme', 8, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'COMMERC_NON_CONF', N'Gestione commerciale non conforme', 9, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'GRAF_PREST_NON_CONF', N'Grafica e prestampa non conforme', 10, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'MAG_NON_CONF', N'Magazzino non conforme', 11, N'admin', GETDATE()),
	(N'MUDA_TIPO', N'ND', N'Non definito', 12, N'admin', GETDATE())
GO
-- Password as CurrentUser.Nuovo/Modifica store it: Encode = base64 of the UTF-8 text ("admin").
INSERT INTO [dbo].[Utente] ([Nome], [Password], [Descrizione], [Tipo], [Attivita], [UserIns], [DataIns]) VALUES
	(N'admin', N'YWRtaW4=', N'Amministratore', N'amministratore', N'', N'admin', GETDATE())
GO
