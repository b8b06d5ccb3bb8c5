Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Runtime
Imports System.Security
Imports Calrador.Shared.Cryptv6
Imports Calrador.Common.Functions
Imports Calrador.Sage.IxsaTor.XWaffeKatalogImport

Partial Class frmMain
    Inherits XtraForm

#Region "Update of Database"

    ''' <summary>
    ''' Brings the schema up to the current release. It runs on every start, so each statement is
    ''' guarded by an existence, type or width check and is a no-op once applied. The steps depend
    ''' on each other: a table must be created before the steps that add, widen or convert its
    ''' columns. Any exception ends the remaining steps, and the connection is closed in the Finally
    ''' block.
    ''' </summary>
    Private Function UpdateDatabase() As Boolean
        ' Everything from the connect to the calls at the end sits in this one Try, so a failure
        ' anywhere, including inside XWaffeKatalog, ConnectorNWR, UpdateWTBuch or
        ' NachanlageWTBuecher, ends in the same Catch. Steps that finished before the failure are
        ' not undone by this method. Because every step is guarded, the next start passes over
        ' what already exists and carries on with the first step still missing.
        Try
            ' Most steps assign strSql from scratch before they execute. The country-column step
            ' is the exception: it builds strSql in three parts joined with &, then executes it
            ' once.
            Dim strSql As String = String.Empty
            Dim oCrypt As New Calrador.Shared.Cryptv6.Crypt

            ' If this returns False, the exception at the Else branch is raised and caught below,
            ' so a failed connection also shows the message box.
            If bSQLConnect() Then
#Region "Adjustment of Databaseentries for the new Release"

                '[Protokoll] text, wegen Accesszugriff !!!

                strSql = "IF OBJECT_ID('EVBEVIOWaHaAdressstamm') IS NULL BEGIN " &
                            "CREATE TABLE [dbo].[EVBEVIOWaHaAdressstamm](" &
                " [ID] [int] IDENTITY(1,1) NOT NULL," &
                " [Anrede] [varchar](15) NULL," &
                " [Firmenname] [varchar](100) NULL," &
                " [Nachname] [varchar](100) NULL," &
                " [Vorname] [varchar](100) NULL," &
                " [Strasse] [varchar](100) NULL," &
                " [PLZ] [varchar](10) NULL," &
                " [Ort] [varchar](100) NULL," &
                " [Land] [varchar](100) NULL," &
                " [Telefon] [varchar](50) NULL," &
                " [Telefax] [varchar](50) NULL," &
                " [Mobilfunk] [varchar](50) NULL," &
                " [Email] [varchar](100) NULL," &
                " [Geburtsdatum] [datetime] NULL," &
                " [Geburtsort] [varchar](100) NULL," &
                " CONSTRAINT [PK_EVBEVIOWaHaAdressen] PRIMARY KEY CLUSTERED " &
                "(" &
                "[ID] ASC" &
                ") WITH ( PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON ) ON [PRIMARY]" &
                " ) ON [PRIMARY]" &
                " END; "
                ' The same command object is reused for every step, and only CommandText changes
                ' between executions.
                SQLData.Command.CommandText = strSql
                ' The test looks only at the table name, so an existing EVBEVIOWaHaAdressstamm is
                ' left exactly as it is, even if it lacks columns listed here. Postfach,
                ' NWRPersonID, NWRErlaubnisID, SiteCode and the NWRStaat columns are added by
                ' separate guarded steps further down. Those steps bring an older table, and a
                ' table just created here, to the same shape.
                SQLData.Command.ExecuteNonQuery()

                ' The width checks below look up only Table_Name and Column_Name, so they assume a
                ' single table of each name in the database, whatever the schema.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         " WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Memo') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Memo text NULL " &
                         " END; "
                ' Memo is added as text here. The DATA_TYPE batch further down finds 'text' on
                ' EVBEVIOWaHaWaffenbuch.Memo and changes it to varchar(8000) in the same run.
                ' After one complete start, the column is varchar(8000) whether it was added now
                ' or existed before.
                SQLData.Command.CommandText = strSql
                ' EVBEVIOWaHaWaffenbuch is not created anywhere in this method, so it must exist
                ' beforehand. If it did not, the column test would find no row and the IF would be
                ' true. The ALTER TABLE would then raise and end the update at this point.
                SQLData.Command.ExecuteNonQuery()

                ' The same pattern applies here. The Information_Schema test lets the ADD run on
                ' the first start that finds Kategorie missing. Every later start finds the row
                ' and does nothing.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         " WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Kategorie') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Kategorie varchar(50) NULL" &
                         " END; "
                SQLData.Command.CommandText = strSql
                ' No default is given, so rows that existed before this step hold NULL in
                ' Kategorie. Any code that reads the column has to handle DBNull for them.
                SQLData.Command.ExecuteNonQuery()

                ' The CREATE TABLE statement below reuses the same IF OBJECT_ID test on
                ' EVBEVIOWaHaPulverbuch20.
                strSql = "IF OBJECT_ID('EVBEVIOWaHaPulverbuch20') IS NULL BEGIN " &
                            "UPDATE EVBEVIOWaHaBuecher SET Buchart = 'Pulverbuch 1.0' WHERE Buchart = 'Pulverbuch' " &
                         "END; "
                ' Order matters here. This rename has to run before the CREATE TABLE below. On the
                ' first start the table is missing, so rows with Buchart 'Pulverbuch' become
                ' 'Pulverbuch 1.0'. The next step then creates the table, so the test is false
                ' from then on and the rename does not repeat. Swapping the two steps would leave
                ' the rename never running.
                SQLData.Command.CommandText = strSql
                ' The WHERE touches only rows whose Buchart is exactly 'Pulverbuch', so values
                ' already reading 'Pulverbuch 1.0' stay as they are. The guard checks
                ' EVBEVIOWaHaPulverbuch20, not EVBEVIOWaHaBuecher. If EVBEVIOWaHaBuecher did not
                ' exist, this UPDATE would raise.
                SQLData.Command.ExecuteNonQuery()
                ' The key is the pair (Buch, LfdNr). The same LfdNr may appear in different books,
                ' but a second row with the same book and number is rejected because
                ' IGNORE_DUP_KEY is OFF. Buch is varchar(20), the same width as WaBuch in
                ' EVBEVIOWaHaWTBuch. Gewicht uses the money type, which holds four decimal places.
                strSql = "IF OBJECT_ID('EVBEVIOWaHaPulverbuch20') IS NULL BEGIN " &
                            "CREATE TABLE [dbo].[EVBEVIOWaHaPulverbuch20](" &
                              " [Buch] [varchar](20) NOT NULL," &
                              " [LfdNr] [int] NOT NULL," &
                              " [Pulverbezeichnung] [varchar](100) NULL," &
                              " [Pulvercode] [varchar](100) NULL," &
                              " [Herstellungsjahr] [varchar](50) NULL," &
                              " [Gewicht] [money] NULL," &
                              " [Eingangsdatum] [datetime] NULL," &
                              " [Eingangsbemerkung] [text] NULL," &
                              " [Ausgangsdatum] [datetime] NULL," &
                              " [Ausgangsbemerkung] [text] NULL," &
                              " [Ueberlasser_Anrede] [varchar](15) NULL," &
                              " [Ueberlasser_Nachname] [varchar](100) NULL," &
                              " [Ueberlasser_Vorname] [varchar](100) NULL," &
                              " [Ueberlasser_Geburtsdatum] [datetime] NULL," &
                              " [Ueberlasser_Geburtsort] [varchar](100) NULL," &
                              " [Ueberlasser_Strasse] [varchar](100) NULL," &
                              " [Ueberlasser_PLZ] [varchar](10) NULL," &
                              " [Ueberlasser_Ort] [varchar](100) NULL," &
                              " [Ueberlasser_Land] [varchar](100) NULL," &
                              " [Ueberlasser_EWB] [varchar](100) NULL," &
                              " [Ueberlasser_EWB_Nummer] [varchar](50) NULL," &
                              " [Ueberlasser_EWB_GueltigVon] [datetime] NULL," &
                              " [Ueberlasser_EWB_GueltigBis] [datetime] NULL," &
                              " [Ueberlasser_EWB_Ausstellungsbehoerde] [varchar](100) NULL," &
                              " [Ueberlasser_EWB_Ausstellungsdatum] [datetime] NULL," &
                              " [Ueberlasser_EWB_LfdNr] [varchar](10) NULL," &
                              " [Erwerber_Anrede] [varchar](15) NULL," &
                              " [Erwerber_Nachname] [varchar](100) NULL," &
                              " [Erwerber_Vorname] [varchar](100) NULL," &
                              " [Erwerber_Geburtsdatum] [datetime] NULL," &
                              " [Erwerber_Geburtsort] [varchar](100) NULL," &
                              " [Erwerber_Strasse] [varchar](100) NULL," &
                              " [Erwerber_PLZ] [varchar](10) NULL," &
                              " [Erwerber_Ort] [varchar](100) NULL," &
                              " [Erwerber_Land] [varchar](100) NULL," &
                              " [Erwerber_EWB] [varchar](100) NULL," &
                              " [Erwerber_EWB_Nummer] [varchar](50) NULL," &
                              " [Erwerber_EWB_GueltigVon] [datetime] NULL," &
                              " [Erwerber_EWB_GueltigBis] [datetime] NULL," &
                              " [Erwerber_EWB_Ausstellungsbehoerde] [varchar](100) NULL," &
                              " [Erwerber_EWB_Ausstellungsdatum] [datetime] NULL," &
                              " [Erwerber_EWB_LfdNr] [varchar](10) NULL," &
                              " [ErstelltAm] [datetime] NULL," &
                              " [GeaendertAm] [datetime] NULL," &
                              " [Protokoll] [text] NULL," &
                              " [Memo] [text] NULL," &
                              " CONSTRAINT [PK_EVBEVIOWaHaPulverbuch20] PRIMARY KEY CLUSTERED " &
                          " (" &
                          "[Buch] ASC," &
                          " [LfdNr] ASC " &
                          ") " &
                          " WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" &
                          ")  ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]" &
                          " END; "
                ' The Pulvertyp, Pulverform and Firma columns are added after this step, so a new
                ' table gets them the same way as an existing one.
                SQLData.Command.CommandText = strSql
                ' The four text columns created here are Eingangsbemerkung, Ausgangsbemerkung,
                ' Protokoll and Memo. The DATA_TYPE batch later in this method converts them to
                ' varchar(8000), so a newly created table keeps text only until that batch runs.
                SQLData.Command.ExecuteNonQuery()

                ' Pulvertyp [ -> Listbox]
                ' Pulverform [ -> Listbox]

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         " WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Pulvertyp') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaPulverbuch20 ADD Pulvertyp varchar(100) NULL" &
                         " END; "
                ' Pulvertyp and Pulverform are added in two separate batches of the same shape.
                ' Each checks only its own column, so a table that already has one of them gains
                ' only the other.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                ' Both columns are varchar(100), the same width as Pulverbezeichnung and
                ' Pulvercode in the CREATE TABLE above.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         " WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Pulverform') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaPulverbuch20 ADD Pulverform varchar(100) NULL" &
                         " END; "
                SQLData.Command.CommandText = strSql
                ' Neither column is part of that CREATE TABLE, so a table created moments earlier
                ' also gets both of them here. Existing rows hold NULL in both.
                SQLData.Command.ExecuteNonQuery()

                ' bDifferenzbestKz [ -> Checkbox]
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'DifferenzbestKz') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD DifferenzbestKz bit NULL" &
                         " END; "
                ' DifferenzbestKz is bit NULL with no default, so existing rows read NULL rather
                ' than 0 once the column appears. Code that binds it to a checkbox therefore sees
                ' three possible states: NULL, 0 and 1.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                ' sFirmaName ==> Firmenname
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'Firmenname') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD Firmenname varchar(100) NULL" &
                         " END; "
                ' Firmenname is already in the CREATE TABLE at the top of this method. For a table
                ' created there, this test finds the column and does nothing. The ADD runs only on
                ' an EVBEVIOWaHaAdressstamm that existed before and lacks the column.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                ' sPostfach =NEU
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'Postfach') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD Postfach varchar(100) NULL" &
                         " END; "
                ' Unlike Firmenname, Postfach is not in that CREATE TABLE. This step therefore
                ' runs on any database still missing the column, including one whose table was
                ' created a moment ago. Its width of 100 matches Ueberlasser_Postfach and
                ' Erwerber_Postfach in EVBEVIOWaHaWaffenbuch.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_Firma') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_Firma varchar(100) NULL" &
                         " END; "
                ' Ueberlasser_Firma and Erwerber_Firma are each added in a batch of their own.
                ' Both are varchar(100), the width of Firmenname in EVBEVIOWaHaAdressstamm, so any
                ' value that fits there also fits here.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_Firma') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_Firma varchar(100) NULL" &
                         " END; "
                ' In EVBEVIOWaHaWaffenbuch the Ueberlasser_ and Erwerber_ columns come in matching
                ' pairs. Every Ueberlasser_ column added in this method has an Erwerber_
                ' counterpart, except Ueberlasser_NWRInBesitz.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaMunitionsbuch' AND Column_Name = 'Firmenname') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaMunitionsbuch ADD Firmenname varchar(100) NULL" &
                         " END; "
                ' EVBEVIOWaHaMunitionsbuch is not created in this method either, so, like
                ' EVBEVIOWaHaWaffenbuch, it has to exist before this step. Otherwise the column
                ' test finds no row, the ALTER TABLE raises, and the rest of the update is
                ' skipped.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Ueberlasser_Firma') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaPulverbuch20 ADD Ueberlasser_Firma varchar(100) NULL" &
                         " END; "
                ' EVBEVIOWaHaPulverbuch20 was created a few steps up if it was missing. Its CREATE
                ' TABLE does not list the Firma columns, so a new install and an older table both
                ' receive them here.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Erwerber_Firma') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaPulverbuch20 ADD Erwerber_Firma varchar(100) NULL" &
                         " END; "
                ' Apart from the DATA_TYPE conversions further down, this is the last change to
                ' EVBEVIOWaHaPulverbuch20 in this method. It gains no Postfach, NWR or NWRStaat
                ' columns here.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()

                ' All NWR columns of EVBEVIOWaHaWaffenbuch go in one batch sent by a single
                ' ExecuteNonQuery. Each IF checks its own column, so a partly upgraded table only
                ' gets the columns it still lacks. Widths follow one pattern: codes are 10, texts
                ' are 500 and versions are 50, while the register IDs are 21.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRWaffeID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRWaffeID varchar(21) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRWesentlichesWaffenteilCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRWesentlichesWaffenteilCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRWesentlichesWaffenteil') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRWesentlichesWaffenteil varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRWesentlichesWaffenteilVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRWesentlichesWaffenteilVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellerbezeichnungCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRHerstellerbezeichnungCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellerbezeichnung') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRHerstellerbezeichnung varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellerbezeichnungVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRHerstellerbezeichnungVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellerbezeichnungText') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRHerstellerbezeichnungText varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber1Code') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber1Code varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber1') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber1 varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber1Version') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber1Version varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber2Code') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber2Code varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber2') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber2 varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber2Version') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber2Version varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber3Code') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber3Code varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber3') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber3 varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber3Version') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber3Version varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber4Code') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber4Code varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber4') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber4 varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber4Version') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRKaliber4Version varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRModellbezeichnung') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRModellbezeichnung varchar(30) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrungCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentechnischeAusfuehrungCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrung') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentechnischeAusfuehrung varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrungVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentechnischeAusfuehrungVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffenkategorieCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffenkategorieCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffenkategorie') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffenkategorie varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffenkategorieVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffenkategorieVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypAnlage1Code') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentypAnlage1Code varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypAnlage1') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentypAnlage1 varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypAnlage1Version') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentypAnlage1Version varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypFeingliederungCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentypFeingliederungCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypFeingliederung') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentypFeingliederung varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypFeingliederungVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRwaffentypFeingliederungVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRLetzteMeldungID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRLetzteMeldungID int NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_Postfach') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_Postfach varchar(100) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_NWRPersonID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_NWRPersonID varchar(21) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_NWRErlaubnisID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_NWRErlaubnisID varchar(21) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_Postfach') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_Postfach varchar(100) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_NWRPersonID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_NWRPersonID varchar(21) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_NWRErlaubnisID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_NWRErlaubnisID varchar(21) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_NWRInBesitz') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_NWRInBesitz bit NULL" &
                         " END; "
                ' Some widths in this batch depart from the pattern. NWRKaliber2Version is added
                ' as varchar(500), NWRModellbezeichnung as varchar(30) and
                ' NWRHerstellerbezeichnungText as varchar(50). The width batches further down set
                ' NWRKaliber2Version to 50 and NWRModellbezeichnung to 60.
                ' NWRHerstellerbezeichnungText and every Code column keep the width given here.
                SQLData.Command.CommandText = strSql
                ' An error raised by any statement in this batch comes back as a SqlException from
                ' this call and lands in the Catch. However far a failed batch got, the per-column
                ' guards let the next start skip the columns that already exist.
                SQLData.Command.ExecuteNonQuery()

                ' Postfach was already added above. The guard turns this repeat into a no-op, so
                ' it is harmless either way.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'Postfach') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD Postfach varchar(100) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'NWRPersonID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD NWRPersonID varchar(21) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'NWRErlaubnisID') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD NWRErlaubnisID varchar(21) NULL" &
                         " END; "
                ' NWRPersonID and NWRErlaubnisID are varchar(21), the same width as the
                ' Ueberlasser_ and Erwerber_ ID columns in EVBEVIOWaHaWaffenbuch and as
                ' NWRErlaubnisId in EVBEVIOWaHaBerechtigungen.
                SQLData.Command.CommandText = strSql
                ' Postfach is checked first in this batch. On a database where the earlier step
                ' already added it, the batch adds only the two ID columns. Where those exist as
                ' well, it changes nothing.
                SQLData.Command.ExecuteNonQuery()

                ' Id has no IDENTITY, unlike EVBEVIOWaHaAdressstamm and EVBEVIOWaHaBerechtigungen, so
                ' every insert into this table must supply the Id itself. The primary key has no
                ' name, so SQL Server generates one. Any later step that drops or changes the key
                ' has to look up that name.
                strSql = "IF OBJECT_ID('EVBEVIOWaHaWTBuch') IS NULL BEGIN " &
                "CREATE TABLE [dbo].[EVBEVIOWaHaWTBuch](" &
                "  [Id] [int] NOT NULL," &
                "  [WaBuch] [varchar](20) NULL," &
                "  [LfdNr] [int] NULL," &
                "  [Bezeichnung] [varchar](100) NULL," &
                "  [Seriennummer] [varchar](100) NULL," &
                "  [Bemerkung] [text] NULL," &
                "  [NWRWaffenteilID] [varchar](21) NULL," &
                "  [NWRWesentlichesWaffenteilCode] [varchar](50) NULL," &
                "  [NWRWesentlichesWaffenteil] [varchar](50) NULL," &
                "  [NWRWesentlichesWaffenteilVersion] [varchar](50) NULL," &
                "  [NWRHerstellerbezeichnungCode] [varchar](50) NULL," &
                "  [NWRHerstellerbezeichnung] [varchar](50) NULL," &
                "  [NWRHerstellerbezeichnungVersion] [varchar](50) NULL," &
                "  [NWRHerstellerbezeichnungText] [varchar](50) NULL," &
                "  [NWRModellbezeichnung] [varchar](30) NULL," &
                "  [NWRKaliber1Code] [varchar](50) NULL," &
                "  [NWRKaliber1] [varchar](50) NULL," &
                "  [NWRKaliber1Version] [varchar](50) NULL," &
                "  [NWRKaliber2Code] [varchar](50) NULL," &
                "  [NWRKaliber2] [varchar](50) NULL," &
                "  [NWRKaliber2Version] [varchar](50) NULL," &
                "  [NWRKaliber3Code] [varchar](50) NULL," &
                "  [NWRKaliber3] [varchar](50) NULL," &
                "  [NWRKaliber3Version] [varchar](50) NULL," &
                "  [NWRKaliber4Code] [varchar](50) NULL," &
                "  [NWRKaliber4] [varchar](50) NULL," &
                "  [NWRKaliber4Version] [varchar](50) NULL," &
                "  [NWRwaffentechnischeAusfuehrungCode] [varchar](50) NULL," &
                "  [NWRwaffentechnischeAusfuehrung] [varchar](50) NULL," &
                "  [NWRwaffentechnischeAusfuehrungVersion] [varchar](50) NULL," &
                "  [NWRwaffentypFeingliederungCode] [varchar](500) NULL," &
                "  [NWRwaffentypFeingliederung] [varchar](500) NULL," &
                "  [NWRwaffentypFeingliederungVersion] [varchar](500) NULL," &
                "  [NWRwaffentypAnlage1Code] [varchar](500) NULL," &
                "  [NWRwaffentypAnlage1] [varchar](500) NULL," &
                "  [NWRwaffentypAnlage1Version] [varchar](500) NULL," &
                "  [NWRwaffentypkategorieCode] [varchar](50) NULL," &
                "  [NWRwaffentypkategorie] [varchar](50) NULL," &
                "  [NWRwaffentypkategorieVersion] [varchar](50) NULL," &
                "  [Eingangsdatum] [datetime] NULL," &
                "  [Eingangsbemerkung] [text] NULL," &
                "  [Ausgangsdatum] [datetime] NULL," &
                "  [Ausgangsbemerkung] [text] NULL," &
                "  [Ueberlasser_Anrede] [varchar](15) NULL," &
                "  [Ueberlasser_Firma] [varchar](100) NULL," &
                "  [Ueberlasser_Nachname] [varchar](100) NULL," &
                "  [Ueberlasser_Vorname] [varchar](100) NULL," &
                "  [Ueberlasser_Geburtsdatum] [datetime] NULL," &
                "  [Ueberlasser_Geburtsort] [varchar](100) NULL," &
                "  [Ueberlasser_Strasse] [varchar](100) NULL," &
                "  [Ueberlasser_Postfach] [varchar](100) NULL," &
                "  [Ueberlasser_PLZ] [varchar](10) NULL," &
                "  [Ueberlasser_Ort] [varchar](100) NULL," &
                "  [Ueberlasser_Land] [varchar](100) NULL," &
                "  [Ueberlasser_EWB] [varchar](100) NULL," &
                "  [Ueberlasser_EWB_Nummer] [varchar](50) NULL," &
                "  [Ueberlasser_EWB_GueltigVon] [datetime] NULL," &
                "  [Ueberlasser_EWB_GueltigBis] [datetime] NULL," &
                "  [Ueberlasser_EWB_Ausstellungsbehoerde] [varchar](100) NULL," &
                "  [Ueberlasser_EWB_Ausstellungsdatum] [datetime] NULL," &
                "  [Ueberlasser_EWB_LfdNr] [varchar](10) NULL," &
                "  [Ueberlasser_NWRPersonID] [varchar](21) NULL," &
                "  [Ueberlasser_NWRErlaubnisID] [varchar](21) NULL," &
                "  [Ueberlasser_NWRInBesitz] BIT NULL," &
                " [Erwerber_Anrede] [varchar](15) NULL," &
                "  [Erwerber_Firma] [varchar](100) NULL," &
                "  [Erwerber_Nachname] [varchar](100) NULL," &
                "  [Erwerber_Vorname] [varchar](100) NULL," &
                "  [Erwerber_Geburtsdatum] [datetime] NULL," &
                "  [Erwerber_Geburtsort] [varchar](100) NULL," &
                "  [Erwerber_Strasse] [varchar](100) NULL," &
                "  [Erwerber_Postfach] [varchar](100) NULL," &
                "  [Erwerber_PLZ] [varchar](10) NULL," &
                "  [Erwerber_Ort] [varchar](100) NULL," &
                "  [Erwerber_Land] [varchar](100) NULL," &
                "  [Erwerber_EWB] [varchar](100) NULL," &
                "  [Erwerber_EWB_Nummer] [varchar](50) NULL," &
                "  [Erwerber_EWB_GueltigVon] [datetime] NULL," &
                "  [Erwerber_EWB_GueltigBis] [datetime] NULL," &
                "  [Erwerber_EWB_Ausstellungsbehoerde] [varchar](100) NULL," &
                "  [Erwerber_EWB_Ausstellungsdatum] [datetime] NULL," &
                "  [Erwerber_EWB_LfdNr] [varchar](10) NULL," &
                "  [Erwerber_NWRPersonID] [varchar](21) NULL," &
                "  [Erwerber_NWRErlaubnisID] [varchar](21) NULL," &
                "  [ErstelltAm] [datetime] NULL," &
                "  [GeaendertAm] [datetime] NULL," &
                "  [Protokoll] [text] NULL," &
                "  [NWRLetzteMeldungID] [int] NULL," &
                "  PRIMARY KEY CLUSTERED " &
                "  (" &
                "[Id] ASC" &
                ")  WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " &
                " ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY] " &
                "END; "
                ' Most NWR text columns of this table are created at varchar(50), and the width
                ' batch below widens the text columns to 500. The Anlage1 and Feingliederung
                ' columns are created at 500, their Code and Version columns included. The width
                ' batch later sets those two Version columns to 50 but leaves the Code columns at
                ' 500. Most other Code columns here are 50 wide, whereas in EVBEVIOWaHaWaffenbuch
                ' they are 10.
                SQLData.Command.CommandText = strSql
                ' The Ueberlasser_ and Erwerber_ sets in this CREATE already include Firma,
                ' Postfach and the NWR person and permit IDs, which EVBEVIOWaHaWaffenbuch gains
                ' only through the ALTER steps above. As there, only the Ueberlasser_ side has an
                ' NWRInBesitz column. The NWRStaat columns, Meldebehoerde, NWRHerstellungsJahr and
                ' NWRImportJahr are not in this CREATE and are added by later steps.
                SQLData.Command.ExecuteNonQuery()

                ' For a varchar(MAX) column, Information_Schema reports CHARACTER_MAXIMUM_LENGTH
                ' as -1. A width test like the ones below would therefore always see this column
                ' as differing.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaBuecher' AND Column_Name = 'S50Where') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaBuecher ADD S50Where varchar(MAX) NULL" &
                         " END; "
                ' S50Where goes into EVBEVIOWaHaBuecher, another table that this method does not
                ' create and that must therefore already exist. A varchar(MAX) column can hold up
                ' to 2 GB, so no width step in this method checks it.
                SQLData.Command.CommandText = strSql
                ' The column is nullable with no default, so book rows that existed before hold
                ' NULL in S50Where.
                SQLData.Command.ExecuteNonQuery()

                ' Längenanpassungen die noch unvollständige übermittelt wurden:
                strSql = "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRWesentlichesWaffenteil') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRWesentlichesWaffenteil varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRWesentlichesWaffenteilVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRWesentlichesWaffenteilVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellerbezeichnung') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRHerstellerbezeichnung varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellerbezeichnungVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRHerstellerbezeichnungVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber1') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber1 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber1Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber1Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber2') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber2 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber2Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber2Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber3') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber3 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber3Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber3Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber4') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber4 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRKaliber4Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRKaliber4Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrung') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffentechnischeAusfuehrung varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrungVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffentechnischeAusfuehrungVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffenkategorie') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffenkategorie varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffenkategorieVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffenkategorieVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypAnlage1') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffentypAnlage1 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypAnlage1Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffentypAnlage1Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypFeingliederung') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffentypFeingliederung varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRwaffentypFeingliederungVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRwaffentypFeingliederungVersion varchar(50) NULL" &
                          " END; "
                ' Three cases for one column, traced with NWRKaliber1. If it was added above at
                ' 500, the query returns 500, the IF is false and nothing happens. If it exists at
                ' a narrower width such as 100, then 100 <> 500 and the column is widened to 500.
                ' If the column is missing, the subquery yields NULL, the comparison is unknown,
                ' and the IF is not taken.
                SQLData.Command.CommandText = strSql
                ' Some columns can be narrowed as well as widened. A Version column wider than 50,
                ' such as NWRKaliber2Version at 500, is narrowed to 50. SQL Server rejects that
                ' change with an error if a stored value is longer than 50 characters, and the
                ' error ends the update in the Catch.
                SQLData.Command.ExecuteNonQuery()

                ' Runs after EVBEVIOWaHaWTBuch is created, so a new install creates the table with
                ' varchar(50) columns and widens them here in the same pass. The kind column in
                ' this table is spelled NWRwaffentypkategorie, while in EVBEVIOWaHaWaffenbuch it is
                ' NWRwaffenkategorie, so the two lists cannot simply be copied onto each other.
                strSql = "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRWesentlichesWaffenteil') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRWesentlichesWaffenteil varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRWesentlichesWaffenteilVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRWesentlichesWaffenteilVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRHerstellerbezeichnung') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRHerstellerbezeichnung varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRHerstellerbezeichnungVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRHerstellerbezeichnungVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber1') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber1 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber1Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber1Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber2') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber2 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber2Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber2Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber3') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber3 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber3Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber3Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber4') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber4 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRKaliber4Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRKaliber4Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrung') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentechnischeAusfuehrung varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentechnischeAusfuehrungVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentechnischeAusfuehrungVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentypkategorie') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentypkategorie varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentypkategorieVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentypkategorieVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentypAnlage1') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentypAnlage1 varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentypAnlage1Version') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentypAnlage1Version varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentypFeingliederung') <> 500 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentypFeingliederung varchar(500) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRwaffentypFeingliederungVersion') <> 50 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRwaffentypFeingliederungVersion varchar(50) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRModellbezeichnung') <> 60 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN NWRModellbezeichnung varchar(60) NULL" &
                          " END; " &
                          "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " &
                             "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRModellbezeichnung') <> 60 BEGIN " &
                             "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN NWRModellbezeichnung varchar(60) NULL" &
                          " END; "
                ' Worked example: NWRModellbezeichnung is created at 30 in both tables. On the
                ' first start the query returns 30, and since 30 <> 60 both columns are altered to
                ' 60. Every later start reads 60 and skips them. The test is inequality, not
                ' "smaller than", so a column already wider, such as 100, would also be set to 60.
                SQLData.Command.CommandText = strSql
                ' If a table name existed in two schemas, a subquery would return more than one
                ' row. SQL Server then raises an error instead of comparing, and that error ends
                ' the update here.
                SQLData.Command.ExecuteNonQuery()

                ' The key is (Mandant, Projekt, Eigenschaft), and Mandant defaults to 0 when it is
                ' not given. Timestamp is a rowversion that SQL Server sets and changes on every
                ' update, so inserts must leave it out. Memo is created as [text] and turned into
                ' varchar(8000) further down.
                strSql = "IF OBJECT_ID('EVBEVIOGrundlagen') IS NULL BEGIN " &
                            "CREATE TABLE [dbo].[EVBEVIOGrundlagen](" &
                            " [Mandant] [smallint] NOT NULL CONSTRAINT [DF_EVBEVIOGrundlagen_Mandant]  DEFAULT ((0))," &
                            " [Projekt] [varchar](50) NOT NULL," &
                            " [Eigenschaft] [int] NOT NULL," &
                            " [Bezeichnung] [varchar](255) NULL," &
                            " [Wert] [varchar](4096) NULL," &
                            " [Memo] [text] NULL," &
                            " [Timestamp] [timestamp] NOT NULL," &
                            " CONSTRAINT [PK_EVBEVIOGrundlagen] PRIMARY KEY CLUSTERED " &
                            "(" &
                            "[Mandant] ASC," &
                            " [Projekt] ASC," &
                            " [Eigenschaft] ASC" &
                         ") WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" &
                         " ) ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]" &
                         " END; "
                ' The default constraint and the primary key have fixed names. Constraint names
                ' are unique within a schema, so DF_EVBEVIOGrundlagen_Mandant and
                ' PK_EVBEVIOGrundlagen cannot be used by any other object in dbo.
                SQLData.Command.CommandText = strSql
                ' As with the other CREATE steps, an existing EVBEVIOGrundlagen is not compared
                ' with this definition. Its Memo column changes only if the DATA_TYPE check
                ' further down still finds it as text.
                SQLData.Command.ExecuteNonQuery()

                ' Tabelle für Berechtigungen
                strSql = "IF OBJECT_ID('EVBEVIOWaHaBerechtigungen') IS NULL BEGIN " &
                            "CREATE TABLE [dbo].[EVBEVIOWaHaBerechtigungen]( " &
                            "[Id] INT NOT NULL IDENTITY , " &
                            "[AdressId] INT NULL, " &
                            "[NWRErlaubnisId] VARCHAR(21) NULL, " &
                            "[EWB] VARCHAR(100) NULL, " &
                            "[EWBNummer] varchar(50) NULL, " &
                            "[LfdNr] INT NULL, " &
                            "[GueltigVon] DATETIME NULL, " &
                            "[GueltigBis] DATETIME NULL, " &
                            "[Ausstellungsbehoerde] VARCHAR(100) NULL, " &
                            "[Ausstellungsdatum] DATETIME NULL, " &
                            "CONSTRAINT [PK_Table] PRIMARY KEY ([Id])" &
                         ")END; "
                ' Id is an IDENTITY with the default seed and step of 1, so inserts leave it out
                ' and SQL Server assigns it. AdressId is a plain INT with no foreign key to
                ' EVBEVIOWaHaAdressstamm.ID, so the database does not enforce that link. LfdNr is
                ' INT here, while the EWB_LfdNr columns in the book tables are varchar(10), so the
                ' two do not share a type.
                SQLData.Command.CommandText = strSql
                ' The primary key here is named PK_Table. Since constraint names must be unique
                ' within the schema, this CREATE succeeds only while no other object in dbo
                ' already uses that name. An error here would end the update.
                SQLData.Command.ExecuteNonQuery()

                ' This needs EVBEVIOWaHaWTBuch, which is created earlier in this method.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRImportJahr') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRImportJahr int NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'NWRHerstellungsJahr') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD NWRHerstellungsJahr int NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRHerstellungsJahr') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD NWRHerstellungsJahr int NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'NWRImportJahr') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD NWRImportJahr int NULL" &
                         " END; "
                ' Both year columns are int, unlike Herstellungsjahr in EVBEVIOWaHaPulverbuch20,
                ' which is varchar(50). A year such as 1998 is therefore stored here as a number,
                ' not as text. The four statements add the same two columns to
                ' EVBEVIOWaHaWaffenbuch and EVBEVIOWaHaWTBuch, and each table is checked
                ' separately.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()


                ' Tabelle Adressstamm

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'SiteCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD SiteCode varchar(50) NULL" &
                         " END; "
                ' SiteCode is varchar(50) and nullable with no default, so every address row that
                ' existed before holds NULL in it.
                SQLData.Command.CommandText = strSql
                SQLData.Command.ExecuteNonQuery()


                ' Staat-Angaben für Waffenbuch, WT-Buch und Adressstamm

                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_NWRStaatCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_NWRStaatCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_NWRStaat') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_NWRStaat varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ueberlasser_NWRStaatCodeVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Ueberlasser_NWRStaatCodeVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_NWRStaatCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_NWRStaatCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_NWRStaat') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_NWRStaat varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Erwerber_NWRStaatCodeVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWaffenbuch ADD Erwerber_NWRStaatCodeVersion varchar(50) NULL" &
                         " END; "

                ' The WT-Buch and Adressstamm country columns are appended to the same string, so
                ' all three groups are sent as one batch.
                strSql = strSql & "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Ueberlasser_NWRStaatCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD Ueberlasser_NWRStaatCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Ueberlasser_NWRStaat') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD Ueberlasser_NWRStaat varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Ueberlasser_NWRStaatCodeVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD Ueberlasser_NWRStaatCodeVersion varchar(50) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Erwerber_NWRStaatCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD Erwerber_NWRStaatCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Erwerber_NWRStaat') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD Erwerber_NWRStaat varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Erwerber_NWRStaatCodeVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaWTBuch ADD Erwerber_NWRStaatCodeVersion varchar(50) NULL" &
                         " END; "

                ' The strings are joined with &, so this part must follow the assignment that
                ' starts the EVBEVIOWaHaWaffenbuch group. Starting it with a plain assignment
                ' would drop the earlier statements before they run. The Adressstamm columns carry
                ' no Ueberlasser_ or Erwerber_ prefix. Their widths of 10, 500 and 50 match the
                ' prefixed NWRStaat columns in the two book tables.
                strSql = strSql & "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'NWRStaatCode') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD NWRStaatCode varchar(10) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'NWRStaat') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD NWRStaat varchar(500) NULL" &
                         " END; " &
                         "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaAdressstamm' AND Column_Name = 'NWRStaatCodeVersion') BEGIN " &
                            "ALTER TABLE EVBEVIOWaHaAdressstamm ADD NWRStaatCodeVersion varchar(50) NULL" &
                         " END; "
                ' A failure in any of the appended statements raises here and skips the rest of
                ' the update.
                SQLData.Command.CommandText = strSql
                ' At this point strSql holds fifteen guarded statements: six for
                ' EVBEVIOWaHaWaffenbuch, six for EVBEVIOWaHaWTBuch and three for
                ' EVBEVIOWaHaAdressstamm. Each checks its own table and column.
                SQLData.Command.ExecuteNonQuery()

                ' Ausnahme bei Memo und Behörden Zuständig
                strSql = "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                        "WHERE Table_Name = 'EVBEVIOGrundlagen' AND Column_Name = 'Memo') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOGrundlagen ALTER COLUMN Memo varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaBehoerdenstamm' AND Column_Name = 'Zustaendig') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaBehoerdenstamm ALTER COLUMN Zustaendig varchar(8000) NULL" &
                 " END; " &
                 "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaBehoerdenstamm' AND Column_Name = 'Anmerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaBehoerdenstamm ALTER COLUMN Anmerkung varchar(8000) NULL" &
                 " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaBuecher' AND Column_Name = 'Memo') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaBuecher ALTER COLUMN Memo varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaMunitionsbuch' AND Column_Name = 'Buchungsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaMunitionsbuch ALTER COLUMN Buchungsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaMunitionsbuch' AND Column_Name = 'Protokoll') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaMunitionsbuch ALTER COLUMN Protokoll varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch' AND Column_Name = 'Buchungsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaPulverbuch ALTER COLUMN Buchungsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch' AND Column_Name = 'Protokoll') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaPulverbuch ALTER COLUMN Protokoll varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Eingangsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaPulverbuch20 ALTER COLUMN Eingangsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Ausgangsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaPulverbuch20 ALTER COLUMN Ausgangsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Protokoll') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaPulverbuch20 ALTER COLUMN Protokoll varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaPulverbuch20' AND Column_Name = 'Memo') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaPulverbuch20 ALTER COLUMN Memo varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Waffenzusaetze') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Waffenzusaetze varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Waffenbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Waffenbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Eingangsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Eingangsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Ausgangsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Ausgangsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Meldebehoerde') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Meldebehoerde varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Protokoll') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Protokoll varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWaffenbuch' AND Column_Name = 'Memo') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWaffenbuch ALTER COLUMN Memo varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Bemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN Bemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Eingangsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN Eingangsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Ausgangsbemerkung') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN Ausgangsbemerkung varchar(8000) NULL" &
                " END; " &
                "IF (SELECT DATA_TYPE FROM Information_Schema.Columns " &
                   "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Protokoll') = 'text' BEGIN " &
                   "ALTER TABLE EVBEVIOWaHaWTBuch ALTER COLUMN Protokoll varchar(8000) NULL" &
                " END; "
                ' Once converted, a column reports 'varchar' and its IF is false on every later
                ' start. For a missing table or column, such as EVBEVIOWaHaPulverbuch or
                ' EVBEVIOWaHaBehoerdenstamm on a database without them, the subquery yields NULL.
                ' NULL = 'text' is not true, so the statement is skipped, and these tables need no
                ' existence test of their own even though this method never creates them.
                SQLData.Command.CommandText = strSql
                ' This batch runs after EVBEVIOGrundlagen, EVBEVIOWaHaPulverbuch20 and
                ' EVBEVIOWaHaWTBuch are created, so a new install has their text columns converted
                ' in the same run. The test matches 'text' only. A column of type ntext reports
                ' 'ntext' and is left as it is.
                SQLData.Command.ExecuteNonQuery()

                ' Added directly as varchar(8000), the type that EVBEVIOWaHaWaffenbuch.Meldebehoerde
                ' is converted to above.
                strSql = "IF NOT EXISTS (SELECT * FROM Information_Schema.Columns " &
                         "WHERE Table_Name = 'EVBEVIOWaHaWTBuch' AND Column_Name = 'Meldebehoerde') BEGIN " &
                        "ALTER TABLE EVBEVIOWaHaWTBuch ADD Meldebehoerde varchar(8000) NULL" &
                     " END; "
                ' This ADD runs after the conversion batch and creates the column as varchar(8000)
                ' directly. EVBEVIOWaHaWTBuch.Meldebehoerde is therefore never text and needs no
                ' DATA_TYPE step.
                SQLData.Command.CommandText = strSql
                ' The column is not part of the CREATE TABLE for EVBEVIOWaHaWTBuch. Old and new
                ' tables alike receive it through this step, with NULL in all existing rows.
                SQLData.Command.ExecuteNonQuery()


                'Aufruf XWaffenkatalog-Import, 20231106
                Dim oXWaffeKatalog As New XWaffeKatalog(String.Empty)
                ' This object and ConnectorNWR below are given the connection string from the
                ' settings rather than the SQLData connection used by the statements in this
                ' method. It is called before the count query that reads XWaffeStaatCode.
                oXWaffeKatalog.UpdateDatabase(My.Settings.IxsatorConnectionString)

                ' The country import runs only when no row of this exact version literal exists. A
                ' later run after a successful import skips it. To load a newer country table,
                ' this literal must change together with the XML file.
                strSql = "SELECT COUNT(*) As Anzahl from XWaffeStaatCode WHERE Version = '2024-08-01'"
                ' COUNT(*) returns exactly one row even when nothing matches. A successful query
                ' therefore gives a single row whose Anzahl is 0 or more.
                Dim readerStaat As SqlDataReader = SQLData.GetDataReader(strSql)
                ' A count of 0 is the only value that triggers the import below, so this starting
                ' value means "import" whenever no count can be read.
                Dim nAnzahl As Integer = 0
                ' If the reader is Nothing or has no rows, nAnzahl stays 0 and the import below is
                ' attempted.
                If Not readerStaat Is Nothing Then
                    ' Because the query is a COUNT(*), HasRows is true whenever a reader comes
                    ' back. The check matters only for a reader that exists but is empty.
                    If readerStaat.HasRows Then
                        ' A reader starts before its first row. Without this Read, accessing
                        ' readerStaat("Anzahl") would raise because no row is current.
                        readerStaat.Read()
                        ' Example: if XWaffeStaatCode already holds rows with this version, Anzahl
                        ' is above zero and the import is skipped. If it holds only rows of
                        ' another version, or none at all, Anzahl is 0 and the import runs.
                        nAnzahl = cBasics.nConvertToInteger(readerStaat("Anzahl"))
                        ' An open SqlDataReader keeps its connection busy, so it is closed as soon
                        ' as the single value has been read.
                        readerStaat.Close()
                        readerStaat = Nothing
                    End If
                End If
                ' The file is expected in a StaatCodes folder next to the executable. For example,
                ' an executable in C:\App leads to C:\App\StaatCodes\Tabelle_Staat.xml.
                If nAnzahl = 0 Then _
                    oXWaffeKatalog.ImportStaatCode(My.Settings.IxsatorConnectionString, Path.GetDirectoryName(Application.ExecutablePath) & "\StaatCodes\Tabelle_Staat.xml")

                ' Released before ConnectorNWR starts.
                oXWaffeKatalog = Nothing


                'Aufruf Update Datenbank NWR
                Dim oConnectorNWR As New ConnectorNWR.ConnectorNWR(My.Settings.IxsatorConnectionString)
                ' Runs after all columns of this method exist.
                oConnectorNWR.UpdateDatenbank()

                'Update Waffentechnisches Buch
                UpdateWTBuch()
                ' Runs last, after EVBEVIOWaHaWTBuch has been created and widened.
                NachanlageWTBuecher()
                ' Return True leaves the Try, but the Finally below still runs, so the connection
                ' is closed before the caller receives True. True is reached only after every
                ' step, including UpdateWTBuch and NachanlageWTBuecher, has returned without an
                ' exception.
                Return True
#End Region
            Else
                ' This is caught by the Catch below in the same Try, so the text appears in the
                ' message box and the method returns False.
                Throw New SQLConnectionFailedException("Verbindung zur Datenbank gescheitert!")
            End If

        Catch ex As Exception
            ' The exception is shown to the user rather than passed on. The caller only sees the
            ' False returned below.
            MessageBox.Show("Fehler in frmMain.UpdateDatabase(): " & ex.Message,
                            "Fehler",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            ' The Finally runs here as well, before False reaches the caller. The caller cannot
            ' tell a failed connect from a failed step, since both end in the message box and
            ' False.
            Return False

        Finally
            ' This runs on every path, including after a failed connect or an exception from any
            ' step.
            bSQLDisconnect()

        End Try
    End Function

#End Region

End Class
