-- The program's empty database (in place of Ixsator.mdf): the base tables that no statement of the program
-- creates. Columns and widths follow the program's typed DataSets and forms; the program's own schema update
-- (frmMain.UpdateDatabase) adds and widens the rest. The SQL Server stand-in runs it once on a new database file.

IF OBJECT_ID('EVBEVIOWaHaWaffenbuch') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOWaHaWaffenbuch](
    [Buch] [varchar](20) NOT NULL,
    [LfdNr] [int] NOT NULL,
    [Waffenbezeichnung] [varchar](100) NULL,
    [Waffennummer] [varchar](100) NULL,
    [Waffenart] [varchar](100) NULL,
    [Waffenhersteller] [varchar](100) NULL,
    [Waffenfabrikat] [varchar](100) NULL,
    [Waffenkaliber] [varchar](100) NULL,
    [Zustand] [varchar](50) NULL,
    [Waffenzusaetze] [text] NULL,
    [Waffenbemerkung] [text] NULL,
    [Eingangsdatum] [datetime] NULL,
    [Eingangsbemerkung] [text] NULL,
    [Ausgangsdatum] [datetime] NULL,
    [Ausgangsbemerkung] [text] NULL,
    [Ueberlasser_Anrede] [varchar](15) NULL,
    [Ueberlasser_Nachname] [varchar](100) NULL,
    [Ueberlasser_Vorname] [varchar](100) NULL,
    [Ueberlasser_Geburtsdatum] [datetime] NULL,
    [Ueberlasser_Strasse] [varchar](100) NULL,
    [Ueberlasser_PLZ] [varchar](10) NULL,
    [Ueberlasser_Ort] [varchar](100) NULL,
    [Ueberlasser_Land] [varchar](100) NULL,
    [Ueberlasser_EWB] [varchar](100) NULL,
    [Ueberlasser_EWB_Nummer] [varchar](50) NULL,
    [Ueberlasser_EWB_GueltigVon] [datetime] NULL,
    [Ueberlasser_EWB_GueltigBis] [datetime] NULL,
    [Ueberlasser_EWB_Ausstellungsbehoerde] [varchar](100) NULL,
    [Ueberlasser_EWB_Ausstellungsdatum] [datetime] NULL,
    [Ueberlasser_EWB_LfdNr] [varchar](10) NULL,
    [Erwerber_Anrede] [varchar](15) NULL,
    [Erwerber_Nachname] [varchar](100) NULL,
    [Erwerber_Vorname] [varchar](100) NULL,
    [Erwerber_Geburtsdatum] [datetime] NULL,
    [Erwerber_Geburtsort] [varchar](100) NULL,
    [Erwerber_Strasse] [varchar](100) NULL,
    [Erwerber_PLZ] [varchar](10) NULL,
    [Erwerber_Ort] [varchar](100) NULL,
    [Erwerber_Land] [varchar](100) NULL,
    [Erwerber_EWB] [varchar](100) NULL,
    [Erwerber_EWB_Nummer] [varchar](50) NULL,
    [Erwerber_EWB_GueltigVon] [datetime] NULL,
    [Erwerber_EWB_GueltigBis] [datetime] NULL,
    [Erwerber_EWB_Ausstellungsbehoerde] [varchar](100) NULL,
    [Erwerber_EWB_Ausstellungsdatum] [datetime] NULL,
    [Erwerber_EWB_LfdNr] [varchar](10) NULL,
    [Beschossen] [bit] NULL,
    [Beschussamt] [varchar](100) NULL,
    [Beschussdatum] [datetime] NULL,
    [Meldebehoerde] [text] NULL,
    [ErstelltAm] [datetime] NULL,
    [GeaendertAm] [datetime] NULL,
    [Protokoll] [text] NULL,
    [Pulvertyp] [varchar](100) NULL,
    [Pulverform] [varchar](100) NULL,
    [Ueberlasser_Geburtsort] [varchar](100) NULL,
    CONSTRAINT [PK_EVBEVIOWaHaWaffenbuch] PRIMARY KEY CLUSTERED ([Buch] ASC, [LfdNr] ASC)
) ON [PRIMARY]
END;

IF OBJECT_ID('EVBEVIOWaHaMunitionsbuch') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOWaHaMunitionsbuch](
    [Buch] [varchar](20) NOT NULL,
    [LfdNr] [int] NOT NULL,
    [Munitionsbezeichnung] [varchar](100) NULL,
    [Buchungsart] [varchar](20) NULL,
    [Buchungsmenge] [money] NULL,
    [Buchungsdatum] [datetime] NULL,
    [Buchungsbemerkung] [text] NULL,
    [Anrede] [varchar](15) NULL,
    [Vorname] [varchar](100) NULL,
    [Nachname] [varchar](100) NULL,
    [Geburtsdatum] [datetime] NULL,
    [Geburtsort] [varchar](100) NULL,
    [Straße] [varchar](100) NULL,
    [PLZ] [varchar](100) NULL,
    [Ort] [varchar](100) NULL,
    [Land] [varchar](100) NULL,
    [EWB] [varchar](100) NULL,
    [EWB_Nummer] [varchar](50) NULL,
    [EWB_GueltigVon] [datetime] NULL,
    [EWB_GueltigBis] [datetime] NULL,
    [EWB_Ausstellungsbehoerde] [varchar](100) NULL,
    [EWB_Ausstellungsdatum] [datetime] NULL,
    [EWB_LfdNr] [varchar](10) NULL,
    [ErstelltAm] [datetime] NULL,
    [GeaendertAm] [datetime] NULL,
    [Protokoll] [text] NULL,
    CONSTRAINT [PK_EVBEVIOWaHaMunitionsbuch] PRIMARY KEY CLUSTERED ([Buch] ASC, [LfdNr] ASC)
) ON [PRIMARY]
END;

IF OBJECT_ID('EVBEVIOWaHaPulverbuch') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOWaHaPulverbuch](
    [Buch] [varchar](20) NOT NULL,
    [LfdNr] [int] NOT NULL,
    [Pulverbezeichnung] [varchar](100) NULL,
    [Buchungsart] [varchar](20) NULL,
    [Buchungsmenge] [money] NULL,
    [Buchungsdatum] [datetime] NULL,
    [Buchungsbemerkung] [text] NULL,
    [Anrede] [varchar](15) NULL,
    [Vorname] [varchar](100) NULL,
    [Nachname] [varchar](100) NULL,
    [Geburtsdatum] [datetime] NULL,
    [Geburtsort] [varchar](100) NULL,
    [Straße] [varchar](100) NULL,
    [PLZ] [varchar](100) NULL,
    [Ort] [varchar](100) NULL,
    [Land] [varchar](100) NULL,
    [EWB] [varchar](100) NULL,
    [EWB_Nummer] [varchar](50) NULL,
    [EWB_GueltigVon] [datetime] NULL,
    [EWB_GueltigBis] [datetime] NULL,
    [EWB_Ausstellungsbehoerde] [varchar](100) NULL,
    [EWB_Ausstellungsdatum] [datetime] NULL,
    [EWB_LfdNr] [varchar](10) NULL,
    [ErstelltAm] [datetime] NULL,
    [GeaendertAm] [datetime] NULL,
    [Protokoll] [text] NULL,
    CONSTRAINT [PK_EVBEVIOWaHaPulverbuch] PRIMARY KEY CLUSTERED ([Buch] ASC, [LfdNr] ASC)
) ON [PRIMARY]
END;

IF OBJECT_ID('EVBEVIOWaHaBuecher') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOWaHaBuecher](
    [Buch] [varchar](20) NOT NULL,
    [Bezeichnung] [varchar](100) NULL,
    [Buchart] [varchar](100) NULL,
    [Eroeffnungsdatum] [datetime] NULL,
    [Memo] [text] NULL,
    [Abgeschlossen] [bit] NULL,
    CONSTRAINT [PK_EVBEVIOWaHaBuecher] PRIMARY KEY CLUSTERED ([Buch] ASC)
) ON [PRIMARY]
END;

-- EVBEVIOGrundlagen is read by the licence check before the schema update runs; same definition as in frmMain.UpdateDatabase.
IF OBJECT_ID('EVBEVIOGrundlagen') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOGrundlagen](
    [Mandant] [smallint] NOT NULL CONSTRAINT [DF_EVBEVIOGrundlagen_Mandant] DEFAULT ((0)),
    [Projekt] [varchar](50) NOT NULL,
    [Eigenschaft] [int] NOT NULL,
    [Bezeichnung] [varchar](255) NULL,
    [Wert] [varchar](4096) NULL,
    [Memo] [text] NULL,
    [Timestamp] [timestamp] NOT NULL,
    CONSTRAINT [PK_EVBEVIOGrundlagen] PRIMARY KEY CLUSTERED ([Mandant] ASC, [Projekt] ASC, [Eigenschaft] ASC)
) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]
END;

IF OBJECT_ID('EVBEVIOWaHaBehoerdenstamm') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOWaHaBehoerdenstamm](
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [Bundesland] [varchar](100) NULL,
    [Bezeichnung] [varchar](100) NULL,
    [Strasse] [varchar](100) NULL,
    [PLZ] [varchar](10) NULL,
    [Ort] [varchar](100) NULL,
    [Telefon] [varchar](50) NULL,
    [Fax] [varchar](50) NULL,
    [Email] [varchar](100) NULL,
    [Zustaendig] [text] NULL,
    [Anmerkung] [text] NULL,
    CONSTRAINT [PK_EVBEVIOWaHaBehoerdenstamm] PRIMARY KEY CLUSTERED ([ID] ASC)
) ON [PRIMARY]
END;

IF OBJECT_ID('EVBEVIOWaHaWaffendetails') IS NULL BEGIN
CREATE TABLE [dbo].[EVBEVIOWaHaWaffendetails](
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [Gruppe] [varchar](50) NULL,
    [Bezeichnung] [varchar](100) NULL,
    CONSTRAINT [PK_EVBEVIOWaHaWaffendetails] PRIMARY KEY CLUSTERED ([ID] ASC)
) ON [PRIMARY]
END;
