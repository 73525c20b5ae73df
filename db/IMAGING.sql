-- Database IMAGING: the part of the ERP database that the program reads (customers, contacts,
-- warehouse articles and stock). No data.
CREATE TABLE [dbo].[STDAnagrafiche] (
	[IdAnagrafica] nvarchar(20) NOT NULL PRIMARY KEY,
	[RagioneSociale] nvarchar(100) NULL,
	[RagioneSociale2] nvarchar(100) NULL,
	[Telefono] nvarchar(50) NULL,
	[Telefono2] nvarchar(50) NULL,
	[Fax] nvarchar(50) NULL,
	[E_mail] nvarchar(100) NULL,
	[Contatto] bit NULL,
	[Cliente] bit NULL,
	[Fornitore] bit NULL
)
GO
CREATE VIEW [dbo].[STDViewAnagrafiche] AS
SELECT IdAnagrafica, RagioneSociale, RagioneSociale2, Telefono, Telefono2, Fax, E_mail, Contatto, Cliente, Fornitore FROM STDAnagrafiche
GO
CREATE TABLE [dbo].[STDAnagraficaClienti] (
	[IdAnagrafica] nvarchar(20) NOT NULL PRIMARY KEY,
	[NCPIdSettore] int NULL,
	[NCPIdRuolo] int NULL
)
GO
CREATE TABLE [dbo].[NTPClienti_Settore] (
	[NCPIdSettore] int NOT NULL PRIMARY KEY,
	[NCPDescrizione] nvarchar(100) NULL
)
GO
CREATE TABLE [dbo].[NTPClienti_Ruolo] (
	[NCPIdRuolo] int NOT NULL PRIMARY KEY,
	[NCPDescrizione] nvarchar(100) NULL
)
GO
CREATE TABLE [dbo].[STDAnagRiferimenti] (
	[IDAnagrafica] nvarchar(20) NOT NULL,
	[Nome] nvarchar(50) NULL,
	[Cognome] nvarchar(50) NULL,
	[Telefono1] nvarchar(50) NULL,
	[Telefono2] nvarchar(50) NULL,
	[Cellulare] nvarchar(50) NULL,
	[Fax] nvarchar(50) NULL,
	[Mail] nvarchar(100) NULL,
	[Disattivo] bit NOT NULL DEFAULT (0)
)
GO
CREATE TABLE [dbo].[MAGUnitaMisura] (
	[CodUnMis] nvarchar(10) NOT NULL PRIMARY KEY,
	[Descrizione] nvarchar(50) NULL
)
GO
CREATE TABLE [dbo].[MAGAnagraficaArticoli] (
	[CodArt] nvarchar(50) NOT NULL PRIMARY KEY,
	[Descrizione] nvarchar(255) NULL,
	[CodUnMisBase] nvarchar(10) NULL,
	[CodUnMisAcq] nvarchar(10) NULL,
	[CodUnMisVend] nvarchar(10) NULL,
	[TipoArticolo] int NULL,
	[FineValidita] datetime NULL
)
GO
CREATE TABLE [dbo].[MagArticoliProduzione] (
	[CodArt] nvarchar(50) NOT NULL,
	[CodDepProvenienza] nvarchar(10) NOT NULL,
	CONSTRAINT [PK_MagArticoliProduzione] PRIMARY KEY ([CodArt], [CodDepProvenienza])
)
GO
CREATE TABLE [dbo].[MAGCausaliMagazzino] (
	[CodCausale] nvarchar(10) NOT NULL PRIMARY KEY,
	[FlagQtaGiacenza] int NOT NULL
)
GO
CREATE TABLE [dbo].[MAGMovRighe] (
	[IdMovMag] int NOT NULL,
	[IDRiga] int NOT NULL,
	[CodArt] nvarchar(50) NULL,
	[QtaBase] decimal(18,3) NULL,
	[DataReg] datetime NULL,
	CONSTRAINT [PK_MAGMovRighe] PRIMARY KEY ([IdMovMag], [IDRiga])
)
GO
CREATE TABLE [dbo].[MAGMovDettaglioRighe] (
	[IdMovMag] int NOT NULL,
	[IDRiga] int NOT NULL,
	[CodCausale] nvarchar(10) NULL,
	[CodDep] nvarchar(10) NULL,
	CONSTRAINT [PK_MAGMovDettaglioRighe] PRIMARY KEY ([IdMovMag], [IDRiga])
)
GO
CREATE TABLE [dbo].[MAGQtaDepositiIniz] (
	[CodArt] nvarchar(50) NOT NULL,
	[CodDep] nvarchar(10) NOT NULL,
	[CodEsercizio] int NULL,
	[QtaGiacenza] decimal(18,3) NULL
)
GO
