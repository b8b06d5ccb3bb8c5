using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml;
using System.Xml.Serialization;
using System.IO;
using CALRADOR.Shared.GARVAVIK;
using System.Data;
using Calrador.Common.Functions;
using System.Data.SqlClient;
using System.Globalization;
using System.Data.OleDb;

namespace Calrador.Sage.IxsaTor.XWaffeKatalogImport
{
	/// <summary>
	/// Klasse zur Verwaltung und Einlesen des XWaffenKatalogs + XWaffenMatrix  Anwenderdatenbank
	/// </summary>
	public class XWaffeKatalog
	{
		/// <summary>
		/// Import Pfad mit den XML Dateien
		/// </summary>
		private string g_path { get; set; }

		#region "Konstruktor"

		/// <summary>
		/// Standardkonstruktor
		/// </summary>
		/// <param name="path">Pfad mit den XML Dateien</param>
		public XWaffeKatalog( string path )
		{
			// A path that does not exist is stored as empty, which makes import throw its "path
			// not defined" error instead of a missing-directory error.
			if ( Directory.Exists( path ) )
				g_path = path;
			else
				g_path = "";
		}

		#endregion

		#region "Funktionen"

		/// <summary>
		/// Prüft und legt die 
		/// Tabelle: 
		/// XWaffeKatalog
		/// XWaffeMatrix
		/// XWaffeStaatCode 
		/// an
		/// </summary>
		/// <param name="sRegistration">SQL Connection</param>
		/// <returns>True wenn Update erfolgreich</returns>
		public bool UpdateDatabase( string sRegistration )
		{
			try
			{
				using ( GarvaVikCommand oSqlCmd = new GarvaVikCommand( sRegistration ) )
				{
					// Tables are created only when missing; existing tables and their data are
					// kept untouched.
					string sSql = "IF OBJECT_ID('XWaffeKatalog') IS NULL " +

												"BEGIN " +
												"CREATE TABLE [dbo].[XWaffeKatalog] ( " +
												"[xw_id] INT IDENTITY (1, 1) NOT NULL, " +
												"[xw_ShortName] NVARCHAR (100) NOT NULL," +
												"[xw_Version] NVARCHAR (20)  NOT NULL," +
												"[xw_Code] NVARCHAR (100)  NOT NULL," +
												"[xw_CodeName] NVARCHAR (500) NULL," +
												"[xw_Einordnung] NVARCHAR (50)  NULL," +
												"[xw_TechnischerCode] NVARCHAR (100) NULL," +
												"[xw_GueltigBis] NVARCHAR (50) NULL," +
												"[xw_ErsatzCode] NVARCHAR (50)  NULL," +
												"[xw_Bemerkung] NVARCHAR (200) NULL," +
												"[xw_Beschreibung] NVARCHAR (800) NULL," +
												"[xw_LetzteAenderung] DATE NULL," +
												"CONSTRAINT [PK_XWaffeKatalog] PRIMARY KEY CLUSTERED ([xw_id] ASC) " +
													"WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, " +
													"ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " +
												") ON [PRIMARY]" +
												"END; ";
					oSqlCmd.ExecuteNonQuery( sSql, null, CommandType.Text );

					// If xw_Code exists with a length other than 100, it is altered to
					// varchar(100) NULL. When the column already has length 100 the comparison is
					// false and nothing changes.
					sSql = "IF (SELECT CHARACTER_MAXIMUM_LENGTH FROM Information_Schema.Columns " +
						"WHERE Table_Name = 'XWaffeKatalog' AND Column_Name = 'xw_Code') <> 100 " +
						"BEGIN " +
						"ALTER TABLE XWaffeKatalog ALTER COLUMN xw_Code varchar(100) NULL " +
						"END; ";
					oSqlCmd.ExecuteNonQuery( sSql, null, CommandType.Text );

					sSql = "IF OBJECT_ID('XWaffeMatrix') IS NULL " +

												"BEGIN " +
												"CREATE TABLE [dbo].[XWaffeMatrix] ( " +
												"[Id][int] NOT NULL, " +
												"[Kategorie] [varchar] (5) NULL, " +
												"[WaffentypAnlage1] [int] NULL, " +
												"[WaffentypFeingliederung] [int] NULL, " +
												"[Bezeichnung] [varchar] (50) NULL, " +
												"CONSTRAINT [PK_XWaffeMatrix] PRIMARY KEY CLUSTERED ([Id] ASC) " +
													"WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, " +
													"ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" +
												") ON [PRIMARY] " +
												"END; ";
					oSqlCmd.ExecuteNonQuery( sSql, null, CommandType.Text );

					sSql = "IF OBJECT_ID('XWaffeStaatCode') IS NULL " +

												"BEGIN " +
												"CREATE TABLE [dbo].[XWaffeStaatCode]( " +
												"[StaatCode][varchar] (10) NOT NULL, " +
												"[Staatsname] [varchar] (100) NULL, " +
												"[Staatsangehoerigkeit] [varchar] (100) NULL, " +
												"[KontinentKurz] [varchar] (5) NULL, " +
												"[ISO_2] [varchar] (2) NULL, " +
												"[ISO_3] [varchar] (3) NULL, " +
												"[Version] [varchar](20) NULL, " +
												"PRIMARY KEY CLUSTERED ([StaatCode] ASC) " +
													"WITH(PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, " +
													"ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" +
												") ON [PRIMARY] " +
												"END; ";
					oSqlCmd.ExecuteNonQuery( sSql, null, CommandType.Text );

				}

				// Every statement is guarded by IF checks, so running this again on an existing
				// database changes nothing except the xw_Code length check.
				return true;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.UpdateDatabase: Error:" + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Prüft, ob der übergebene String nicht leer ist und gibt den
		/// um doppelte Anführungszeichen bereinigten String begrenzt
		/// auf die gewünschte maximale Länge zurück.
		/// </summary>
		/// <param name="sString">Zu prüfende und bereinigende Zeichenkette</param>
		/// <param name="nLaenge">Maximale ZU lässige Länge der Zeichenkette</param>
		/// <returns>Bereinigte Zeichenkette, begrenzt auf die gewünschte Länge</returns>
		private string GetLeft( string sString, int nLaenge )
		{
			// Null and empty input both return string.Empty, so callers never get null back.
			if ( sString != string.Empty && sString != null )
			{
				// Only surrounding double quotes are removed; inner quotes stay. Trimming happens
				// before the length check, so "\"abc\"" limited to 3 returns "abc".
				sString = sString.Trim( new char[1] { '"' } );

				if ( sString.Length > nLaenge )
					return sString.Substring( 0, nLaenge );
				else
					return sString;
			}
			else
				return string.Empty;
		}

		/// <summary>
		/// Öffnet alle Stammdateien im Import Pfad und lädt diese in die DB.
		/// </summary>
		/// <returns>True wenn Import erfolgreich</returns>
		public bool import( string registration )
		{
			string fileName = string.Empty;

			try
			{
				bool OK = false;

				if ( g_path != string.Empty )
				{
					if ( Directory.Exists( g_path ) )
					{
						string[] ImportDateien = Directory.GetFiles( g_path );
						foreach ( string file in ImportDateien )
						{
							// The match is case-sensitive, so a file ending in ".XML" is not
							// imported.
							if ( file.EndsWith( ".xml" ) )
							{
								fileName = file;
								CodeList liste = null;
								// Each XML file is deserialized and saved in turn. OK reflects
								// only the last file that passed deserialization, and a file
								// without an Identification element is skipped without changing
								// OK.
								if ( DeserializeFile( file, ref liste ) )
									OK = saveInDB( ref liste, registration );
							}
						}
					}
					else
						throw ( new Exception( String.Format( "Calrador.XWaffeKatalog: Error: the directory '{0}' for the import files does not exist.", g_path ) ) );
				}
				else
					throw ( new Exception( "Calrador.XWaffeKatalog: Error: the path for the import files is not defined." ) );

				// Returns false when the folder holds no .xml file or none passed deserialization.
				return OK;
			}
			catch ( Exception ex )
			{
				// fileName holds the file being processed when the error occurred, or an empty
				// string if the failure happened before any XML file was reached.
				throw ( new Exception( "Calrador.XWaffeKatalog.import: Error (File: " + fileName + ":" + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Speichert den Inhalt der Katalogliste innerhalb der DB ab.
		/// </summary>
		/// <param name="kat">Einzulesende Liste an Katalogeinträgen</param>
		/// <param name="reg">SQL Connection</param>
		/// <returns>True wenn Speichern erfolgreich</returns>
		internal bool saveInDB( ref CodeList kat, string reg )
		{
			try
			{
				bool OK = false;

				if ( kat != null )
				{
					// vorhandenen Eintrag löschen
					using ( GarvaVikCommand dbCmd = new GarvaVikCommand( reg ) )
					{
						string sShortName = kat.identification.shortName ?? string.Empty;
						List<SqlParameter> parameter = new List<SqlParameter>
						{
							new SqlParameter( "@shortName", sShortName ),
							new SqlParameter( "@shortNameCode", sShortName + "code" )
						};
						// Rows stored under the list's short name and under that name with "code"
						// appended are both removed, so a re-import replaces whichever of the two
						// spellings an earlier file used. A null short name becomes an empty
						// string, which deletes only rows with an empty short name.
						dbCmd.ExecuteNonQuery( "DELETE from XWaffeKatalog where xw_shortName=@shortName OR xw_shortName=@shortNameCode", 
							parameter, CommandType.Text );
					}

					using (GarvaVikData dbDat = new GarvaVikData( reg ) )
					{
						dbDat.Open( true, false );
						// The "where 1 = 2" filter returns no rows, so the table gets the column
						// schema of XWaffeKatalog without loading existing data; every row added
						// below becomes an insert on Update.
						dbDat.Fill( "select * from XWaffeKatalog where 1 = 2", true );

						int i, iMax = kat.simpleCodeList.row.Count;
						var cul = CultureInfo.InvariantCulture;
						for ( i = 0; i < iMax; i++ )
						{
							DataRow dRow = dbDat.Table.NewRow();

							dRow["xw_ShortName"] = kat.identification.shortName;
							dRow["xw_Version"] = kat.identification.version;

							// The same column may appear with an upper- or lower-case first letter
							// in different list versions, so both spellings map to one database
							// column. Unknown column references fall to default and are ignored.
							foreach ( Value oVal in kat.simpleCodeList.row[i].value ) //Zeile
							{
								switch ( oVal.columnRef )
								{
									case "Code":
									case "code":
										dRow["xw_Code"] = oVal.simpleValue;
										break;
									case "Codename":
									case "codename":
										dRow["xw_CodeName"] = oVal.simpleValue;
										break;
									case "Beschreibung":
									case "beschreibung":
										// Values are cut to the column sizes, 800 here and 200 for
										// Bemerkung, so long texts do not fail the insert. The
										// other text columns are stored uncut.
										dRow["xw_Beschreibung"] = GetLeft( oVal.simpleValue, 800 );
										break;
									case "letzte_Änderung":
										if ( oVal.simpleValue != null && oVal.simpleValue != string.Empty )
											dRow["xw_LetzteAenderung"] = DateTime.ParseExact( oVal.simpleValue.Trim(), "dd.MM.yyyy", cul, DateTimeStyles.AssumeLocal );
										break;
									case "Einordnung":
										dRow["xw_Einordnung"] = oVal.simpleValue;
										break;
									case "Technischer_Code":
										dRow["xw_TechnischerCode"] = oVal.simpleValue;
										break;
									case "gültig_bis":
										dRow["xw_GueltigBis"] = oVal.simpleValue;
										break;
									case "Ersatzcode":
										dRow["xw_ErsatzCode"] = oVal.simpleValue;
										break;
									case "Bemerkung":
										dRow["xw_Bemerkung"] = GetLeft( oVal.simpleValue, 200 );
										break;
									default: //keinen case treffen
										break;
								}
							}
							dbDat.Table.Rows.Add( dRow );
						} //Ende for

						dbDat.Update( true );
						OK = true;
						dbDat.Close();
					}
				}
				return OK;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.saveInDB: Error: " + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Baut das Representationen des XML-Dokuments in die CodeList-Klasse ein.
		/// </summary>
		/// <param name="fileName">Pfad und Dateiname der einzulesenden XML-Infodatei</param>
		/// <param name="kat">Xml Deserialisierungsobjekt</param>
		/// <returns>True wenn Vorgang erfolgreich</returns>
		internal bool DeserializeFile( string fileName, ref CodeList kat )
		{
			try
			{
				bool OK = false;

				XmlSerializer serializer = new XmlSerializer( typeof( CodeList ) );
				using ( TextReader textReader = new StreamReader( fileName ) )
				{
					kat = (CodeList)serializer.Deserialize( textReader );
					// A file is accepted only when Identification is present, because saveInDB
					// reads shortName and version from it.
					if ( kat.identification != null )
						OK = true;
				}

				return OK;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog:DeserializeFile:  Serialization error: " + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Import der exelliste in die Matrix
		/// </summary>
		/// <param name="sRegistration">SQL Connection</param>
		/// <param name="psPfad">Dateipfad der Importdatei</param>
		/// <returns>True wenn Import erfolgreich</returns>
		public bool MatrixImport( string sRegistration, string psPfad )
		{
			try
			{
				string sBlatt = CheckWorksheetName( psPfad );

				// An empty name means either the file does not exist or no sheet name contains
				// "Matrix Waffentypologie"; both cases stop the import before the table is
				// cleared.
				if ( sBlatt == string.Empty )
					throw new Exception( "Die übermittelte Datei enthält kein Arbeitsblatt \"" + sBlatt + "\"" );

				// The sheet is read fully before the DELETE, so a read error leaves the existing
				// matrix in place.
				DataTable oExceldata = GetImportTable( psPfad, sBlatt );

				#region "XWaffeMatrix Tabelle löschen"

				using ( GarvaVikCommand DbCmd = new GarvaVikCommand( sRegistration ) )
				{
					// The whole matrix is replaced on each import; the DELETE is committed before
					// the inserts, so a failure during Update leaves the table empty.
					DbCmd.ExecuteNonQuery( "DELETE FROM XWaffeMatrix", null, CommandType.Text );
				}

				#endregion

				#region "Import"

				using ( GarvaVikData dbDat = new GarvaVikData( sRegistration ) )
				{
					dbDat.Open( true, false );
					dbDat.Fill( "SELECT * FROM XWaffeMatrix WHERE 1= 2", true );

					foreach ( DataRow dr in oExceldata.Rows )
					{
						DataRow row = dbDat.Table.NewRow();
						// Values are converted again here because the import table already holds
						// typed columns; the names must match those set up in SetupImportTable.
						row["Id"] = cBasics.nConvertToInteger( dr["Id"] );
						row["Kategorie"] = cBasics.sConvertToString( dr["Kategorie"] );
						row["WaffentypAnlage1"] = cBasics.nConvertToInteger( dr["WaffentypAnlage1"] );
						row["WaffentypFeingliederung"] = cBasics.nConvertToInteger( dr["WaffentypFeingliederung"] );
						row["Bezeichnung"] = cBasics.sConvertToString( dr["Bezeichnung"] );
						dbDat.Table.Rows.Add( row );
					}

					dbDat.Update( true );
					dbDat.Close();
				}

				#endregion

				return true;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.MatrixImport: Error:" + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Prüft das Worksheet
		/// </summary>
		/// <param name="psPfad">Dateipfad der Importdatei</param>
		/// <returns>Name des gefundenen Arbeitsblatts, sonst leer</returns>
		private string CheckWorksheetName( string psPfad )
		{
			OleDbConnection OleCon = null;

			try
			{
				string sBlatt = string.Empty;

				var fi = new FileInfo( psPfad );

				if ( fi.Exists )
				{
					OleCon = new OleDbConnection( "provider=Microsoft.ACE.OLEDB.12.0;" +
									"data source=" + psPfad + ";Extended Properties=Excel 12.0;" );


					OleCon.Open();
					DataTable worksheetInfo = OleCon.GetOleDbSchemaTable( OleDbSchemaGuid.Tables, null );
					// The pattern matches any sheet whose name contains the text; when several
					// match, the first one returned by the provider is used.
					DataRow[] rows = worksheetInfo.Select( "TABLE_NAME LIKE '%Matrix Waffentypologie%'" );

					if ( rows.Length > 0 )
						sBlatt = cBasics.sConvertToString( rows[0]["TABLE_NAME"] );

				}
				return sBlatt;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.GetWorksheetName: Error:" + ex.Message, ex ) );
			}
			finally
			{
				// The connection is closed only if it was opened, so a failed Open does not raise
				// a second error here.
				if ( OleCon != null && OleCon.State == ConnectionState.Open )
				{
					OleCon.Close();
					OleCon = null;
				}
			}
		}

		/// <summary>
		/// Befüllt die Importtabelle mit vordefinierten Daten und gibt diese zurück
		/// </summary>
		/// <param name="psPfad">Excelpfad</param>
		/// <param name="psWorksheet">Arbeitsblatt</param>
		/// <returns>Importtabelle</returns>
		private DataTable GetImportTable( string psPfad, string psWorksheet )
		{
			OleDbConnection OleCon = null;
			DataTable oExceldata = new DataTable();
			DataTable importTable = SetupImportTable( "ImportTabelle" );

			try
			{
				var fi = new FileInfo( psPfad );

				// A missing file yields an empty import table, so MatrixImport would then clear
				// XWaffeMatrix and insert nothing.
				if ( fi.Exists )
				{
					OleCon = new OleDbConnection( "provider=Microsoft.ACE.OLEDB.12.0;data source=" + psPfad + ";Extended Properties=Excel 12.0;" );
					OleCon.Open();

					OleDbDataAdapter OleDBAdapt = new OleDbDataAdapter( "select * from [" + psWorksheet + "]", OleCon );
					OleDBAdapt.Fill( oExceldata );

					DataRow row;

					int zaehler = 1;
					foreach ( DataRow dr in oExceldata.Rows )
					{
						// Only sheet rows whose second column is exactly "A", "B", "C" or "D" are
						// taken; headers, blank rows and any other category are dropped. The fixed
						// positions 1, 3, 5 and 7 assume the sheet layout, not column names.
						if ( cBasics.sConvertToString( dr[1] ) == "A" ||
						 cBasics.sConvertToString( dr[1] ) == "B" ||
						 cBasics.sConvertToString( dr[1] ) == "C" ||
						 cBasics.sConvertToString( dr[1] ) == "D" )
						{
							row = importTable.NewRow();
							// Ids are numbered 1, 2, 3 in the order the matching rows appear, so
							// the key of a matrix entry depends on its position in the sheet.
							// Three kept rows in sheet rows 4, 9 and 10 get Ids 1, 2 and 3.
							row["Id"] = zaehler;
							// Surrounding double quotes are removed from each cell; Bezeichnung is
							// further cut to 50 characters to fit varchar(50).
							row["Kategorie"] = cBasics.sConvertToString( dr[1] ).Trim( new char[1] { '"' } );
							row["WaffentypAnlage1"] = cBasics.nConvertToInteger( cBasics.sConvertToString( dr[3] ).Trim( new char[1] { '"' } ) );
							row["WaffentypFeingliederung"] = cBasics.nConvertToInteger( cBasics.sConvertToString( dr[5] ).Trim( new char[1] { '"' } ) );
							row["Bezeichnung"] = GetLeft( cBasics.sConvertToString( dr[7] ).Trim( new char[1] { '"' } ), 50 );
							importTable.Rows.Add( row );
							zaehler++;
						}
					}
				}

				return importTable;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.GetImportTable: Error:" + ex.Message, ex ) );
			}
			finally
			{
				if ( OleCon != null && OleCon.State == ConnectionState.Open )
				{
					OleCon.Close();
					OleCon = null;
				}
			}
		}

		/// <summary>
		/// Setup der Tabellenspalten
		/// </summary>
		/// <param name="psTablename">Tabellenname</param>
		/// <returns>SetupTabellenPfad</returns>
		private DataTable SetupImportTable( string psTablename )
		{
			try
			{
				// Column names and types here must match what MatrixImport reads and what
				// XWaffeMatrix holds.
				DataTable Import = new DataTable( psTablename );
				Import.Columns.Add( "Id", System.Type.GetType( "System.Int32" ) );
				Import.Columns.Add( "Kategorie", System.Type.GetType( "System.String" ) );
				Import.Columns.Add( "WaffentypAnlage1", System.Type.GetType( "System.Int32" ) );
				Import.Columns.Add( "WaffentypFeingliederung", System.Type.GetType( "System.Int32" ) );
				Import.Columns.Add( "Bezeichnung", System.Type.GetType( "System.String" ) );

				return Import;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.SetupImportTable: Error:" + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Importiert die Liste der Staatcodes
		/// </summary>
		/// <param name="sRegistration">SQL Connection</param>
		/// <param name="sDatei">Dateipfad der Importdatei</param>
		/// <returns>True wenn Import erfolgreich</returns>
		public bool ImportStaatCode( string sRegistration, string sDatei )
		{
			try
			{
				bool OK = false;

				// An empty path and a missing file both throw, unlike import, which checks a
				// directory instead of one file.
				if ( sDatei != string.Empty )
				{
					if ( File.Exists( sDatei ) )
					{
						CodeList kat = null;
						if ( DeserializeFile( sDatei, ref kat ) )
							OK = SaveStateCodes( ref kat, sRegistration );

					}
					else
						throw ( new Exception( String.Format( "Calrador.XWaffeKatalog: Error: the import file '{0}' does not exist.", sDatei ) ) );
				}
				else
					throw ( new Exception( "Calrador.XWaffeKatalog: Error: the path for the import file is not defined." ) );

				return OK;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.ImportStaatCode: Error:" + ex.Message, ex ) );
			}
		}

		/// <summary>
		/// Schick die StaatCodes aus der CodeListe in die DB
		/// </summary>
		/// <param name="reg">SQL Connection</param>
		/// <returns>True wenn Speichern erfolgreich</returns>
		internal bool SaveStateCodes( ref CodeList oKat, string sReg )
		{
			try
			{
				bool OK = false;
				if ( oKat != null )
				{
					using ( GarvaVikCommand dbCmd = new GarvaVikCommand( sReg ) )
					{
						// All state codes are deleted before the new list is written, so the table
						// holds only the most recent file's entries.
						dbCmd.ExecuteNonQuery( "DELETE from XWaffeStaatCode", null, CommandType.Text );
					}

					using ( GarvaVikData dbDat = new GarvaVikData( sReg ) )
					{
						dbDat.Open( true, false );
						dbDat.Fill( "SELECT * FROM XWaffeStaatCode WHERE 1= 2", true );

						int i, iMax = oKat.simpleCodeList.row.Count;
						for ( i = 0; i < iMax; i++ )
						{
							DataRow dRow = dbDat.Table.NewRow();

							// Every row carries the list version from Identification; other
							// columns come from the row values below.
							dRow["Version"] = oKat.identification.version;

							foreach ( Value oVal in oKat.simpleCodeList.row[i].value ) //Zeile
							{
								switch ( oVal.columnRef )
								{
									// Two source column names for the key are accepted so that
									// both list layouts fill StaatCode.
									case "DESTATIS_Schluessel_Gebiet":
									case "schluessel-staat":
										dRow["StaatCode"] = oVal.simpleValue;
										break;
									case "Suchbegriff":
									case "suchbegriff":
										dRow["Staatsname"] = oVal.simpleValue;
										break;
									case "Staatsangehoerigkeit":
									case "staatsangehoerigkeit":
										dRow["Staatsangehoerigkeit"] = oVal.simpleValue;
										break;
									case "Kontinent_kurz":
										dRow["KontinentKurz"] = oVal.simpleValue;
										break;
									case "ISO_2":
									case "iso-2":
										dRow["ISO_2"] = oVal.simpleValue;
										break;
									case "ISO_3":
									case "iso-3":
										dRow["ISO_3"] = oVal.simpleValue;
										break;
									default: //keinen case treffen
										break;
								}
							}


							// Rows whose StaatCode is missing or does not convert to a non-zero
							// integer are skipped. This keeps rows without a key out of the table,
							// since StaatCode is the NOT NULL primary key.
							if ( cBasics.nConvertToInteger( dRow["StaatCode"] ) != 0 )
								dbDat.Table.Rows.Add( dRow );
						} //Ende for

						// OK is set only after Update succeeds; any exception before it is wrapped
						// and rethrown, so false is returned only for a null list.
						dbDat.Update( true );
						OK = true;
						dbDat.Close();
					}
				}
				return OK;
			}
			catch ( Exception ex )
			{
				throw ( new Exception( "Calrador.XWaffeKatalog.SaveStateCodes: Error: " + ex.Message, ex ) );
			}
		}

		#endregion
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Description" )]
	public class Description
	{
		/// <summary>
		/// //Katalogkurzname //schluesselverzeichnis / genericode/ codeliste / kurzname
		/// </summary>
		[XmlElement( ElementName = "nameKurz", Namespace = "http://xoev.de/schemata/genericode/2" )]
		public string NameKurz { get; set; }

		/// <summary>
		/// //Katalogname
		/// schluesselverzeichnis/genericode/codeliste/beschreibung-codeliste
		/// //* [local-nam() = 'beschreibung-codeliste']
		/// </summary>
		[XmlElement( ElementName = "beschreibung-codeliste", Namespace = "http://xoev.de/schemata/genericode/2" )]
		public string Beschreibungcodeliste { get; set; }

		/// <summary>
		/// Herausgeberkurzname
		/// </summary>
		[XmlElement( ElementName = "herausgebernameKurz", Namespace = "http://xoev.de/schemata/genericode/2" )]
		public string HerausgebernameKurz { get; set; }

		/// <summary>
		/// //Katalogverantwortliche Fachstelle
		///* [local-nam() = 'beschreibung']
		///// schluesselverzeichnis/genericode/codeliste/versionXOEVHandbuch/annotation
		/// //beschreibung
		/// </summary>
		[XmlElement( ElementName = "beschreibung", Namespace = "http://xoev.de/schemata/genericode/1_0" )]
		public string beschreibung { get; set; }

		/// <summary>
		/// //Datum des letzten Updates
		/// * [local-name() = 'datumgueltigkeitab']
		/// </summary>
		[XmlElement( ElementName = "datumgueltigkeitab", Namespace = "http://xoev.de/schemata/genericode/1_0" )]
		public string datumgueltigkeitab { get; set; }

		/// <summary>
		/// Katalogversion
		/// </summary>
		[XmlElement( ElementName = "versionXOEVHandbuch", Namespace = "http://xoev.de/schemata/genericode/2" )]
		public string VersionXOEVHandbuch { get; set; }

		/// <summary>
		/// //Änderung zur Vorversion
		/// schluesselverzeichnis/genericode/codeliste/versionXOEVHandbuch/annotation/appinfo/aenderungZurVorversion	
		/// </summary>
		[XmlElement( ElementName = "aenderungZurVorversion", Namespace = "http://xoev.de/schemata/genericode/2" )]
		public string AenderungZurVorversion { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Annotation" )]
	public class AnnotationObj
	{
		/// <summary>
		/// //Katalogname
		/// </summary>
		[XmlElement( ElementName = "Description" )]
		public Description description { get; set; }

		/// <summary>
		/// //Schlüsselverzeichnis
		/// </summary>
		[XmlElement( "AppInfo" )]
		public AppInfo appInfo { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Agency" )]
	public class Agency
	{
		/// <summary>
		///Katalogname
		/// </summary>
		[XmlElement( "ShortName" )]
		public string shortName { get; set; }

		/// <summary>
		///Katalogname
		/// </summary>
		[XmlElement( "LongName" )]
		public string longName { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Identification" )]
	public class Identification
	{
		/// <summary>
		/// //Katalogkurzname
		/// </summary>
		[XmlElement( "ShortName" )]
		public string shortName { get; set; }

		/// <summary>
		/// //Katalogname
		/// </summary>
		[XmlElement( "LongName" )]
		public string longName { get; set; }

		/// <summary>
		/// Katalogversion
		/// </summary>
		[XmlElement( "Version" )]
		public string version { get; set; }

		/// <summary>
		/// //Kataloguri
		/// </summary>
		[XmlElement( "CanonicalUri" )]
		public string canonicalUri { get; set; }

		/// <summary>
		/// //Katalogversionuri
		/// </summary>
		[XmlElement( "CanonicalVersionUri" )]
		public string canonicalVersionUri { get; set; }

		/// <summary>
		/// //Katalogverantwortliche Fachstelle
		/// </summary>
		[XmlElement( "Agency" )]
		public Agency agency { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Data" )]
	public class Data
	{
		/// <summary>
		/// Property für die Spaltenart eines Records eines Katalogs
		/// </summary>
		[XmlAttribute( AttributeName = "Type" )]
		public string type { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Column" )]
	public class Column
	{
		/// <summary>
		/// Property für die Spaltenkurzbezeichnung eines Katalogrecords
		/// </summary>
		[XmlElement( ElementName = "ShortName" )]
		public string shortName { get; set; }

		/// <summary>
		/// Property für die Spaltenbezeichnung eines Katalogrecords
		/// </summary>
		[XmlElement( ElementName = "LongName" )]
		public string LongName { get; set; }

		/// <summary>
		/// Property für die Spaltenart eines Katalogrecords
		/// </summary>
		[XmlElement( ElementName = "Data" )]
		public Data data { get; set; }

		/// <summary>
		/// Property für die Id eines Katalogcolumns
		/// </summary>
		[XmlAttribute( AttributeName = "Id" )]
		public string id { get; set; }

		/// <summary>
		/// Nutzung
		/// </summary>
		[XmlAttribute( AttributeName = "Use" )]
		public string use { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "AppInfo" )]
	public class AppInfo
	{
		/// <summary>
		/// Property Xoevcode
		/// </summary>
		[XmlElement( ElementName = "xoev-code", Namespace = "http://xoev.de/schemata/genericode/1_0" )]
		public string xoevcode { get; set; }

		/// <summary>
		/// Xoevcodename
		/// </summary>
		[XmlElement( ElementName = "xoev-codename", Namespace = "http://xoev.de/schemata/genericode/1_0" )]
		public string xoevcodename { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "ColumnRef" )]
	public class ColumnRef
	{
		/// <summary>
		///Property für die Borelation eines Katalogrecords
		/// </summary>
		[XmlAttribute( AttributeName = "Ref" )]
		public string refference { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Key" )]
	public class Key
	{
		/// <summary>
		/// Property der annotierter Spaltenliste eines Katalogs
		/// </summary>
		[XmlElement( ElementName = "Annotation" )]
		public AnnotationObj annotation { get; set; }

		/// <summary>
		/// Property Id der Annotationsliste eines Katalogs
		/// </summary>
		[XmlAttribute( AttributeName = "Id" )]
		public string id { get; set; }

		/// <summary>
		/// Property Kurzbezeichnung Englisch der Annotationsliste eines Katalogs
		/// </summary>
		[XmlElement( ElementName = "ShortName" )]
		public string shortName { get; set; }

		/// <summary>
		/// Property ShortName der Annotationsliste eines Katalogs
		/// </summary>
		[XmlElement( ElementName = "ColumnRef" )]
		public ColumnRef columnRef { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "ColumnSet" )]
	public class ColumnSet
	{
		/// <summary>
		/// Spalteninhalte pro Zeile
		/// </summary>
		[XmlElement( ElementName = "Column" )]
		public List<Column> column { get; set; }

		/// <summary>
		///S Schlüsselinhalt für Columns pro Zeile
		/// </summary>
		[XmlElement( ElementName = "Key" )]
		public List<Key> key { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Value" )]
	public class Value
	{
		/// <summary>
		/// Property des Spalteninhalts einer Zeile eines Katalogs
		/// </summary>
		[XmlElement( ElementName = "SimpleValue" )]
		public string simpleValue { get; set; }
		/// <summary>
		///Property der Berechtigung einer Spalte
		/// </summary>
		[XmlAttribute( AttributeName = "ColumnRef" )]
		public string columnRef { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "Row" )]
	public class Row
	{
		/// <summary>
		/// Wert der Spaltenliste pro Zeile eines Katalogs
		/// </summary>
		[XmlElement( ElementName = "Value" )]
		public List<Value> value { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "SimpleCodeList" )]
	public class SimpleCodeList
	{
		/// <summary>
		/// Wert der Spaltenliste pro Zeile eines Katalogs
		/// </summary>
		[XmlElement( ElementName = "Row" )]
		public List<Row> row { get; set; }
	}

	/// <summary>
	/// Repräsentation für die Katalogstruktur der Waffenkennungsliste und Staatcodes der BW
	/// </summary>
	[XmlRoot( ElementName = "CodeList", Namespace = "http://docs.oasis-open.org/codelist/ns/genericode/1.0/" )]
	public class CodeList
	{
		/// <summary>
		/// annotierte Spaltenliste des Katalogs
		/// </summary>
		[XmlElement( ElementName = "Annotation", Namespace = "" )]
		public AnnotationObj annotation { get; set; }

		/// <summary>
		/// Katalogname, Katalogversion
		/// </summary>
		[XmlElement( ElementName = "Identification", Namespace = "" )]
		public Identification identification { get; set; }

		/// <summary>
		/// Spaltennamen
		/// </summary>
		[XmlElement( ElementName = "ColumnSet", Namespace = "" )]
		public ColumnSet columnSet { get; set; }

		/// <summary>
		/// Zeileninhalte inkussive Spalteninhalten
		/// </summary>
		[XmlElement( ElementName = "SimpleCodeList", Namespace = "" )]
		public SimpleCodeList simpleCodeList { get; set; }
	}
}
