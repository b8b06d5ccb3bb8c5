/*
 * Wraps a SQL Server connection string and offers one-shot database helpers on it: reading and
 * writing key/value settings, reading column and table metadata from INFORMATION_SCHEMA,
 * evaluating user rights, maintaining sammelmappen rows, and copying values between objects and
 * DataRows. The string is fixed by a constructor, and every data method opens and disposes its own
 * SqlConnection, so calls share no state beyond ConnectionString and may come in any order.
 * Database methods wrap a SqlException in GarvaVikException and any other exception in
 * EvbevioAppException. The mapping methods instead swallow every exception.
 */
using CALRADOR.Shared.GARVAVIK.Models;
using CALRADOR.Shared.EvbevioException.Enums;
using CALRADOR.Shared.EvbevioException.Exceptions;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.ComponentModel;
using System.Reflection;
using System.Linq;

namespace CALRADOR.Shared.GARVAVIK.Services
{
	/// <summary>
	/// Holds no open connection, only the connection string, so Dispose has nothing to close.
	/// </summary>
	public class GarvaVikHelpers : IDisposable
	{
		/// <summary>
		/// Set only by the constructors and cleared by Dispose; each query method builds a fresh
		/// SqlConnection from it.
		/// </summary>
		public string ConnectionString { get; private set; }

		public GarvaVikHelpers(string connectionstring)
		{
			// GetEntryAssembly can return null when the process was not started from a managed
			// executable, so the assembly that called this constructor is used instead.
			var entryAssembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();
			// The raw string is passed with the assembly to GarvaVikInternal, and its result, not
			// the caller's string, becomes ConnectionString.
			ConnectionString = GarvaVikInternal.AddAppName(entryAssembly, connectionstring);
		}

		/// <summary>
		/// Builds the string through GarvaVikInternal from server and database only; pool stays
		/// null unless given.
		/// </summary>
		public GarvaVikHelpers(string server, string database, int? pool = null)
		{
			var entryAssembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();
			ConnectionString = GarvaVikInternal.BuildWindowsString(entryAssembly, server, database, pool);
		}

		/// <summary>
		/// Same as the other constructors, but the string is built with a user name and password
		/// for server authentication.
		/// </summary>
		public GarvaVikHelpers(string server, string database, string user, string password, int? pool = null)
		{
			var entryAssembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();
			ConnectionString = GarvaVikInternal.BuildServerString(entryAssembly, server, database, user, password, pool);
		}

		/// <summary>
		/// liefert einen Manpara-Wert
		/// z.B. MAN_STARTPATH, MAN_VERS_ARBEITSP_DIR, MAN_VERS_SICHERUNGEN_DIR usw.
		/// </summary>
		/// <param name="bez"></param>
		/// <param name="firNr"></param>
		/// <param name="firNdl"></param>
		/// <returns></returns>
		public string GetManpara(string bez, int firNr = 0, int firNdl = 0)
		{
			// Lookup key is the triple (bez, firNr, firNdl); firNr and firNdl default to 0, so a
			// call with only bez reads the row stored under 0/0.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					//Open connection
					conn.Open();

					//SQLQuery text
					string query = @"SELECT man_wert FROM manpara 
                                     WHERE man_bez = @bez AND man_firnr = @firNr AND man_firndl = @firNdl";

					using (SqlCommand command = new SqlCommand(query, conn))
					{
						command.Parameters.AddWithValue("@bez", bez);
						command.Parameters.AddWithValue("@firNr", firNr);
						command.Parameters.AddWithValue("@firNdl", firNdl);

						// ExecuteScalar returns the first column of the first row, so if several
						// rows match the key only one value is returned.
						var result = command.ExecuteScalar();

						// A missing row (null) and a stored SQL NULL (DBNull) both give an empty
						// string, so a caller cannot tell them apart from an empty stored value.
						if (result == DBNull.Value || result == null)
						{
							return "";
						}

						return result.ToString();
					}
				}
			}
			catch (SqlException ex)
			{
				// SqlException is caught before the general Exception, so database errors keep
				// their own wrapper type.
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// Manpara setzen
		/// liefert "1" bei erfolgreichem Speichern
		/// </summary>
		/// <param name="bez"></param>
		/// <param name="wert"></param>
		/// <param name="firNr"></param>
		/// <param name="firNdl"></param>
		/// <returns></returns>
		public int SetManpara(string bez, string wert, int firNr = 0, int firNdl = 0)
		{
			// Upsert in two statements on one command: count rows for the key, then run either
			// INSERT or UPDATE with the same parameters.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					//Open connection
					conn.Open();

					using (SqlCommand cmd = new SqlCommand())
					{
						cmd.Connection = conn;

						//pruefen, ob es "manpara" schon gibt
						cmd.CommandText = @"SELECT COUNT(*) FROM manpara 
                                          WHERE man_bez = @bez AND man_firnr = @firNr AND man_firndl = @firNdl";

						// These three parameters stay in the collection and are reused unchanged
						// by the INSERT or UPDATE text set below.
						cmd.Parameters.AddWithValue("@bez", bez);
						cmd.Parameters.AddWithValue("@firNr", firNr);
						cmd.Parameters.AddWithValue("@firNdl", firNdl);

						// COUNT(*) comes back as a boxed int, so the direct cast holds; zero means
						// no row exists yet for this key and one is inserted.
						if ((int)cmd.ExecuteScalar() == 0)
						{
							cmd.CommandText = @"INSERT INTO manpara 
                                        (man_firnr, man_firndl, man_bez, man_wert) 
                                    VALUES 
                                        (@firNr, @firNdl, @bez, @wert)";
						}
						else
						{
							cmd.CommandText = @"UPDATE manpara SET man_wert = @wert
                                    WHERE man_bez = @bez AND man_firnr = @firNr AND man_firndl = @firNdl";
						}

						// @wert is added only after the text is chosen, since the COUNT query does
						// not use it; both the INSERT and the UPDATE need it.
						cmd.Parameters.AddWithValue("@wert", wert);

						// Returns the rows affected: 1 for an insert, or the number of rows
						// matching the key for an update.
						return cmd.ExecuteNonQuery();
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// liefert einen Benpara-Wert
		/// z.B. BPA_FORMSTART_WERKSTYP, BPA_FORMSTART_TBL_AENDERN usw
		/// </summary>
		/// <param name="username"></param>
		/// <param name="bez"></param>
		/// <returns></returns>
		public string GetBenpara(string username, string bez)
		{
			// Same scheme as GetManpara, keyed by user login name and bez; missing row or NULL
			// yields an empty string.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					//Open connection
					conn.Open();

					//SQLQuery text
					string query = @"SELECT bpa_wert FROM benpara 
                                     WHERE bpa_lognam = @username AND bpa_bez = @bez";

					using (SqlCommand command = new SqlCommand(query, conn))
					{
						command.Parameters.AddWithValue("@username", username);
						command.Parameters.AddWithValue("@bez", bez);

						var result = command.ExecuteScalar();

						if (result == DBNull.Value || result == null)
						{
							return "";
						}

						return result.ToString();
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// Benpara setzen
		/// liefert "1" bei erfolgreichem Speichern
		/// </summary>
		/// <param name="username"></param>
		/// <param name="bez"></param>
		/// <param name="wert"></param>
		/// <returns></returns>
		public int SetBenpara(string username, string bez, string wert)
		{
			// Same count-then-INSERT-or-UPDATE scheme as SetManpara, keyed by (username, bez).
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					//Open connection
					conn.Open();

					using (SqlCommand cmd = new SqlCommand())
					{
						cmd.Connection = conn;

						//pruefen, ob es "benpara" schon gibt
						cmd.CommandText = @"SELECT COUNT(*) FROM benpara 
                                          WHERE bpa_lognam = @username AND bpa_bez = @bez";

						cmd.Parameters.AddWithValue("@username", username);
						cmd.Parameters.AddWithValue("@bez", bez);

						// Zero existing rows for (username, bez) selects the INSERT text;
						// otherwise every matching row is updated.
						if ((int)cmd.ExecuteScalar() == 0)
						{
							cmd.CommandText = @"INSERT INTO benpara 
                                        (bpa_lognam, bpa_bez, bpa_wert) 
                                    VALUES 
                                        (@username, @bez, @wert)";
						}
						else
						{
							cmd.CommandText = @"UPDATE benpara SET bpa_wert = @wert
                                    WHERE bpa_lognam = @username AND bpa_bez = @bez";
						}

						cmd.Parameters.AddWithValue("@wert", wert);

						return cmd.ExecuteNonQuery();
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// liefert die Eigenschaften eines Fieldes
		/// </summary>
		/// <param name="table"></param>
		/// <param name="field"></param>
		/// <returns></returns>
		public GarvaVikFieldInfo GetFieldInfo(string table, string field)
		{
			// Returns null when INSERTed filters find no column; a match is turned into a
			// GarvaVikFieldInfo by BuildFieldInfo.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					// Filters only on TABLE_NAME and COLUMN_NAME, not on schema, so if tables of
					// the same name exist in several schemas only the first returned row is used.
					string query = @"SELECT * FROM INFORMATION_SCHEMA.COLUMNS
                                     WHERE TABLE_NAME = @table AND COLUMN_NAME = @field";

					using (SqlCommand cmd = new SqlCommand(query, conn))
					{
						cmd.Parameters.AddWithValue("@table", table);
						cmd.Parameters.AddWithValue("@field", field);

						// The connection is never opened here; SqlDataAdapter.Fill opens a closed
						// connection itself and closes it again after filling.
						using (var adapter = new SqlDataAdapter(cmd))
						{
							using (DataTable dt = new DataTable())
							{
								adapter.Fill(dt);

								if (dt.Rows.Count > 0)
								{
									return BuildFieldInfo(dt.Rows[0]);
								}
							}
						}
					}
				}
				return null;
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// liefert die Eigenschaften einer Tabelle und deren Felder
		/// </summary>
		/// <param name="table"></param>
		/// <returns></returns>
		public GarvaVikTableInfo GetTableInfo(string table)
		{
			// Runs up to three queries on one command: table row first, then constraints and
			// columns only if the table was found; returns null for an unknown table.
			try
			{
				GarvaVikTableInfo info = null;

				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					using (SqlCommand cmd = new SqlCommand(@"SELECT * FROM INFORMATION_SCHEMA.TABLES
                                          WHERE TABLE_NAME = @table", conn))
					{
						cmd.Parameters.AddWithValue("@table", table);
						using (var adapter = new SqlDataAdapter(cmd))
						{
							using (DataTable dt = new DataTable())
							{
								adapter.Fill(dt);
								if (dt.Rows.Count > 0)
								{
									var row = dt.Rows[0];
									// Only the first matching INFORMATION_SCHEMA.TABLES row is
									// used; `as string` turns DBNull into null.
									info = new GarvaVikTableInfo()
									{
										TableCatalog = row["TABLE_CATALOG"] as string,
										TableSchema = row["TABLE_SCHEMA"] as string,
										TableType = row["TABLE_TYPE"] as string
									};
								}
							}
						}

						// Skipping the two follow-up queries when the table is missing keeps the
						// return value null rather than a half-filled object.
						if (info != null)
						{
							// Only CommandText changes; the @table parameter added earlier is
							// still on the command and is reused for this and the next query.
							cmd.CommandText = @"SELECT * FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS
                                                WHERE TABLE_NAME = @table";
							using (var adapter = new SqlDataAdapter(cmd))
							{
								using (DataTable dt = new DataTable())
								{
									adapter.Fill(dt);
									if (dt.Rows.Count > 0)
									{
										// Constraints stays unset (not an empty list) when the
										// table has no constraints; callers must handle that case.
										info.Constraints = new List<GarvaVikConstraintInfo>();

										foreach (DataRow row in dt.Rows)
										{
											info.Constraints.Add(new GarvaVikConstraintInfo()
											{
												ConstraintCatalog = row["CONSTRAINT_CATALOG"] as string,
												ConstraintSchema = row["CONSTRAINT_SCHEMA"] as string,
												ConstraintName = row["CONSTRAINT_NAME"] as string,
												ConstraintType = row["CONSTRAINT_TYPE"] as string,
												IsDeferrable = row["IS_DEFERRABLE"] as string,
												InitiallyDeferred = row["INITIALLY_DEFERRED"] as string
											});
										}
									}
								}
							}

							// Fields is filled the same way as GetFieldInfo, one BuildFieldInfo
							// per column row, and stays unset when no rows come back.
							cmd.CommandText = @"SELECT * FROM INFORMATION_SCHEMA.COLUMNS
                                            WHERE TABLE_NAME = @table";
							using (var adapter = new SqlDataAdapter(cmd))
							{
								using (DataTable dt = new DataTable())
								{
									adapter.Fill(dt);
									if (dt.Rows.Count > 0)
									{
										info.Fields = new List<GarvaVikFieldInfo>();

										foreach (DataRow row in dt.Rows)
										{
											info.Fields.Add(BuildFieldInfo(row));
										}
									}
								}
							}
						}
					}
				}
				return info;
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// baut ein neues GarvaVikFieldInfo aus einer DatenRow
		/// </summary>
		/// <param name="row"></param>
		/// <returns></returns>
		private GarvaVikFieldInfo BuildFieldInfo(DataRow row)
		{
			// Maps one INFORMATION_SCHEMA.COLUMNS row; shared by GetFieldInfo and GetTableInfo.
			try
			{
				string type = row["DATA_TYPE"] as string;

				// Each `as` cast yields null both for DBNull and for a boxed value of another
				// type, so the nullable types here must match the SQL types of the columns (for
				// example NUMERIC_PRECISION as byte?, DATETIME_PRECISION as short?) or the field
				// silently reads as null.
				return new GarvaVikFieldInfo()
				{
					ColumnName = row["COLUMN_NAME"] as string,
					OrdinalPosition = row["ORDINAL_POSITION"] as int?,
					ColumnDefault = row["COLUMN_DEFAULT"] as string,
					IsNullable = row["IS_NULLABLE"] as string == "YES",
					DataType = type,
					SqlDbType = GetSqlDbType(type),
					MaximumLength = row["CHARACTER_MAXIMUM_LENGTH"] as int?,
					OctetLength = row["CHARACTER_OCTET_LENGTH"] as int?,
					NumericPrecision = row["NUMERIC_PRECISION"] as byte?,
					NumericPrecisionRadix = row["NUMERIC_PRECISION_RADIX"] as short?,
					NumericScale = row["NUMERIC_SCALE"] as int?,
					DateTimePrecision = row["DATETIME_PRECISION"] as short?,
					CharacterCatalog = row["CHARACTER_SET_CATALOG"] as string,
					CharacterSchema = row["CHARACTER_SET_SCHEMA"] as string,
					CharacterName = row["CHARACTER_SET_NAME"] as string,
					CollationCatalog = row["COLLATION_CATALOG"] as string,
					CollationSchema = row["COLLATION_SCHEMA"] as string,
					CollationName = row["COLLATION_NAME"] as string,
					DomainCatalog = row["DOMAIN_CATALOG"] as string,
					DomainSchema = row["DOMAIN_SCHEMA"] as string,
					DomainName = row["DOMAIN_NAME"] as string
				};
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// konvertiert in ein SqlDbType
		/// </summary>
		/// <param name="type"></param>
		/// <returns></returns>
		private SqlDbType? GetSqlDbType(string type)
		{
			// Compares each SqlDbType name in lower case with the given text, e.g. NVarChar
			// becomes "nvarchar" and matches DATA_TYPE "nvarchar".
			foreach (SqlDbType item in Enum.GetValues(typeof(SqlDbType)))
			{
				// The input is not lowered, so "INT" would not match; names with no enum member of
				// the same spelling, such as "numeric" (the enum has Decimal), return null.
				if (item.ToString().ToLower() == type)
				{
					return item;
				}
			}
			return null;
		}

		/// <summary>
		/// erstellt die effektiven Rechte des angegebenen Benutzers
		/// </summary>
		/// <param name="userId"></param>
		/// <returns></returns>
		public int CreateEffectiveRights(int userId)
		{
			// Runs the stored procedure spNGCreateEffektivRechte for one user and returns the
			// count ExecuteNonQuery reports for it.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					//Open connection
					conn.Open();

					// The bracketed name plus CommandType.StoredProcedure makes ADO.NET call the
					// procedure with @userID as its parameter.
					using (SqlCommand command = new SqlCommand("[spNGCreateEffektivRechte]", conn))
					{
						command.CommandType = CommandType.StoredProcedure;

						command.Parameters.AddWithValue("@userID", userId);

						return command.ExecuteNonQuery();
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// ermittelt die Rechte des Benutzers für ein bestimmtes Objekt
		/// </summary>
		/// <param name="objectName"></param>
		/// <param name="userId"></param>
		/// <param name="firNr"></param>
		/// <param name="firNdl"></param>
		/// <param name="berNr"></param>
		/// <param name="unterberNr"></param>
		/// <returns></returns>
		public GarvaVikRight GetObjectRights(string objectName, int userId, int firNr = 0, short firNdl = 0, int berNr = 0, int unterberNr = 0)
		{
			// Reads one precomputed row from sysISSBenutzerEffektivRecht keyed by object name,
			// user and the four organisation numbers; no group evaluation happens here, unlike in
			// GetProgramRights.
			try
			{
				// A null, empty or whitespace name skips the query and falls through to all rights
				// false.
				if (!String.IsNullOrWhiteSpace(objectName))
				{
					using (SqlConnection conn = new SqlConnection(ConnectionString))
					{
						//SQLQuery text
						string query = @"SELECT sbr_lesen, sbr_schreiben, sbr_loeschen
                                     FROM sysISSBenutzerEffektivRecht
                                     WHERE sbr_formname = @objectName AND sbr_ibeid = @userId AND sbr_firnr = @firNr AND sbr_firndl = @firNdl
                                       AND sbr_bernr = @berNr AND sbr_berunternr = @unterberNr";

						using (SqlCommand cmd = new SqlCommand(query, conn))
						{
							cmd.Parameters.AddWithValue("@objectName", objectName);
							cmd.Parameters.AddWithValue("@userId", userId);
							cmd.Parameters.AddWithValue("@firNr", firNr);
							cmd.Parameters.AddWithValue("@firNdl", firNdl);
							cmd.Parameters.AddWithValue("@berNr", berNr);
							cmd.Parameters.AddWithValue("@unterberNr", unterberNr);

							using (var adapter = new SqlDataAdapter(cmd))
							{
								using (DataTable dt = new DataTable())
								{
									adapter.Fill(dt);
									if (dt.Rows.Count > 0)
									{
										var row = dt.Rows[0];
										// Each flag is true only when the stored text is exactly
										// "J"; any other value or NULL gives false.
										return new GarvaVikRight()
										{
											Read = (row["sbr_lesen"] as string) == "J",
											Write = (row["sbr_schreiben"] as string) == "J",
											Delete = (row["sbr_loeschen"] as string) == "J"
										};
									}
								}
							}
						}
					}
				}

				// Reached when the name is blank or no row matches, so a missing entry means no
				// rights.
				return new GarvaVikRight() { Read = false, Write = false, Delete = false };
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// ermittelt die Rechte des Benutzers für ein bestimmtes Programm
		/// </summary>
		/// <param name="formname"></param>
		/// <param name="userId"></param>
		/// <param name="firNr"></param>
		/// <param name="firNdl"></param>
		/// <param name="berNr"></param>
		/// <param name="unterberNr"></param>
		/// <returns></returns>
		public GarvaVikRight GetProgramRights(string formname, int userId, int firNr = 0, short firNdl = 0, int berNr = 0, int unterberNr = 0)
		{
			// Evaluates rights live from the permission rows of the form, taking rows granted to
			// the user directly and rows granted to any group the user belongs to whose group row
			// has bgr_logloe <> 1.
			try
			{
				if (!String.IsNullOrWhiteSpace(formname))
				{
					using (SqlConnection conn = new SqlConnection(ConnectionString))
					{
						//SQLQuery text
						string query = @"SELECT 
                                        ISNULL(Max(ibr_lesen),0) as MaxLesen, ISNULL(Min(CASE WHEN ibr_lesen=0 THEN 1 ELSE ibr_lesen END),0) as MinLesen
                                        , ISNULL(Max(ibr_schreiben),0) as MaxSchreiben, ISNULL(Min(CASE WHEN ibr_schreiben=0 THEN 1 ELSE ibr_schreiben END),0) as MinSchreiben
                                        , ISNULL(Max(ibr_loeschen),0) as MaxLoeschen, ISNULL(Min(CASE WHEN ibr_loeschen=0 THEN 1 ELSE ibr_loeschen END),0) as MinLoeschen
                                    FROM sysformulare
                                        INNER JOIN sysissberechtigungen on ibr_Formularnummer = sfo_nr
                                    WHERE sysformulare.sfo_formname = @formname
                                        AND (ibr_typ = 'GROUP' AND ibr_key IN (
                                            SELECT izu_GruppenID
                                            FROM sysISSBenutzerGruppenZuordnungen
                                                INNER JOIN sysISSBenutzergruppen ON bgr_nr = izu_GruppenId
                                            WHERE izu_BenutzerID =  @userId AND bgr_logloe <> 1)
                                        OR ibr_typ = 'USER' AND ibr_key =  @userId)
                                        AND (sfo_berechtebene = 'g'
                                            OR (sfo_berechtebene = 'n' AND ibr_firnr = @firNr)
                                            OR (sfo_berechtebene = 's' AND ibr_firnr = @firNr AND ibr_firndl = @firNdl)
                                            OR (sfo_berechtebene = 'b' AND ibr_firnr = @firNr AND ibr_firndl = @firNdl AND ibr_bernr = @berNr)
                                            OR (sfo_berechtebene = 'c' AND ibr_firnr = @firNr AND ibr_bernr = @berNr)
                                            OR (sfo_berechtebene = 'u' AND ibr_firnr = @firNr AND ibr_firndl = @firNdl AND ibr_bernr = @berNr and ibr_berunternr = @unterberNr)
                                        )";
						using (SqlCommand cmd = new SqlCommand(query, conn))
						{
							cmd.Parameters.AddWithValue("@formname", formname);
							cmd.Parameters.AddWithValue("@userId", userId);
							cmd.Parameters.AddWithValue("@firNr", firNr);
							cmd.Parameters.AddWithValue("@firNdl", firNdl);
							cmd.Parameters.AddWithValue("@berNr", berNr);
							cmd.Parameters.AddWithValue("@unterberNr", unterberNr);

							using (var adapter = new SqlDataAdapter(cmd))
							{
								using (DataTable dt = new DataTable())
								{
									adapter.Fill(dt);

									// Always true given the aggregate query above; kept as a guard
									// before reading the row.
									if (dt.Rows.Count > 0)
									{
										var row = dt.Rows[0];

										// Convert.ToInt16 accepts whatever numeric type the
										// aggregates return for the ibr_ columns.
										short MaxLesen = Convert.ToInt16(row["MaxLesen"]);
										short MinLesen = Convert.ToInt16(row["MinLesen"]);
										short MaxSchreiben = Convert.ToInt16(row["MaxSchreiben"]);
										short MinSchreiben = Convert.ToInt16(row["MinSchreiben"]);
										short MaxLoeschen = Convert.ToInt16(row["MaxLoeschen"]);
										short MinLoeschen = Convert.ToInt16(row["MinLoeschen"]);

										// A right holds when some row has a nonzero value (Max !=
										// 0) and, with zeros counted as 1, no row is below 1 (Min
										// == 1). Example: values {1, 0} give Max 1 and Min 1, so
										// true; {1, -1} give Max 1 and Min -1, so false; {2} gives
										// Min 2, so false.
										return new GarvaVikRight()
										{
											Read = (MaxLesen != 0 && MinLesen == 1 ? true : false),
											Write = (MaxSchreiben != 0 && MinSchreiben == 1 ? true : false),
											Delete = (MaxLoeschen != 0 && MinLoeschen == 1 ? true : false)
										};
									}
								}
							}
						}
					}
				}

				// Same all-false default as GetObjectRights for a blank form name.
				return new GarvaVikRight() { Read = false, Write = false, Delete = false };
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// Object > DataRow, Exceptions completely ignored, use it only if you are certain that no error can occur (ex: same columns in object and datarow)
		/// </summary>
		/// <param name="obj"></param>
		/// <param name="row"></param>
		public void MapRowWithoutException(object obj, DataRow row)
		{
			// Copies every public property of obj into the same-named column of row, one field at
			// a time; each field swallows its own failure, so one bad field does not stop the
			// rest.
			try
			{
				foreach (PropertyDescriptor prop in TypeDescriptor.GetProperties(obj))
				{
					MapRowFieldWithoutException(obj, prop.Name, row);
				}
			}
			catch { }
		}

		/// <summary>
		/// Object > DataRow Single Field, Exceptions completely ignored, use it only if you are certain that no error can occur (ex: same columns in object and datarow)
		/// </summary>
		/// <param name="obj"></param>
		/// <param name="fieldname"></param>
		/// <param name="row"></param>
		public void MapRowFieldWithoutException(dynamic obj, string fieldname, DataRow row)
		{
			try
			{
				object datarowValue = null;
				// Reflection finds the property by exact name; if obj has none, prop is null and
				// datarowValue stays null for the write below.
				dynamic prop = obj.GetType().GetProperty(fieldname);

				if (prop != null)
				{
					Type propType = Nullable.GetUnderlyingType(prop.PropertyType) ?? prop.PropertyType;
					dynamic propValue = prop.GetValue(obj, null);
					// Null or DBNull becomes DBNull in the row; other values are converted to the
					// property's own (non-nullable) type, not to the column's type.
					datarowValue = (propValue == null || propValue.Equals(DBNull.Value) ? DBNull.Value : Convert.ChangeType(propValue, propType));
				}

				// A column missing from the row throws here, and the empty catch drops it.
				row[fieldname] = datarowValue;
			}
			catch { }
		}

		/// <summary>
		/// DataRow > Object, Exceptions completely ignored, use it only if you are certain that no error can occur (ex: same columns in object and datarow)
		/// </summary>
		/// <param name="obj"></param>
		/// <param name="row"></param>
		public void MapObjectWithoutException(dynamic obj, DataRow row)
		{
			// Copies row values into obj for each property whose name is a column of the row. A
			// conversion failure in SetSafeValue leaves the foreach through the outer catch, so
			// properties after the failing one are not set.
			try
			{
				foreach (PropertyDescriptor prop in TypeDescriptor.GetProperties(obj))
				{
					if (row.Table.Columns.Contains(prop.Name))
					{
						SetSafeValue(ref obj, row[prop.Name], prop);
					}
				}
			}
			catch { }
		}

		/// <summary>
		/// DataRow > Object, Exceptions completely ignored, use it only if you are certain that no error can occur (ex: same columns in object and datarow).
		/// Sort of faster version because find the columns based on row (not, as other versions, based on T)
		/// </summary>
		/// <param name="obj"></param>
		/// <param name="row"></param>
		public void MapObjectWithoutExceptionByRow(dynamic obj, DataRow row)
		{
			// Walks the row's columns instead of the object's properties and looks each up in the
			// property collection; as in MapObjectWithoutException, the first failure ends the
			// loop.
			try
			{
				PropertyDescriptorCollection properties = TypeDescriptor.GetProperties(obj);

				foreach (DataColumn dtCol in row.Table.Columns)
				{
					// The false argument makes the lookup case-sensitive, so a column "Name" does
					// not fill a property "name".
					PropertyDescriptor prop = properties.Find(dtCol.ColumnName, false);
					if (prop != null)
					{
						SetSafeValue(ref obj, row[dtCol.ColumnName], prop);
					}
				}
			}
			catch { }
		}

		/// <summary>
		/// DataRow > Object, Exceptions completely ignored, use it only if you are certain that no error can occur (ex: same columns in object and datarow)
		/// Single Field
		/// </summary>
		/// <param name="obj"></param>
		/// <param name="fieldname"></param>
		/// <param name="row"></param>
		public void MapObjectFieldWithoutException(dynamic obj, string fieldname, DataRow row)
		{
			// Single-field version of the DataRow-to-object copy; the value is converted with
			// Convert.ChangeType to the property's underlying type, e.g. a decimal 3.0 into an int
			// property becomes 3.
			try
			{
				object datarowValue = null;
				dynamic prop = obj.GetType().GetProperty(fieldname);

				if (prop != null)
				{
					Type propType = Nullable.GetUnderlyingType(prop.PropertyType) ?? prop.PropertyType;
					object rowValue = row[fieldname];
					// Null and DBNull are passed on as null, which clears nullable and reference
					// properties.
					datarowValue = (rowValue == null || rowValue.Equals(DBNull.Value) ? null : Convert.ChangeType(rowValue, propType));
				}

				// When obj has no such property, GetProperty returns null and this call throws,
				// which the empty catch turns into a no-op.
				obj.GetType().GetProperty(fieldname).SetValue(obj, datarowValue);
			}
			catch { }
		}

		/// <summary>
		/// Throws on failure, unlike the public mapping methods; callers rely on their own catch to
		/// absorb it.
		/// </summary>
		private void SetSafeValue(ref dynamic obj, object value, PropertyDescriptor property)
		{
			Type propType = Nullable.GetUnderlyingType(property.PropertyType) ?? property.PropertyType;

			dynamic v = value;

			// Null or DBNull is set as null; anything else goes through Convert.ChangeType, so
			// e.g. the string "abc" into an int property throws a FormatException.
			object newvalue = (v == null || v.Equals(DBNull.Value) ? null : Convert.ChangeType(v, propType));

			property.SetValue(obj, newvalue);
		}

		/// <summary>
		/// Löscht Sammelmappen
		/// </summary>
		/// <param name="firnr"></param>
		/// <param name="typ"></param>
		/// <param name="key"></param>
		public void DeleteSammelmappen(int firnr, string typ, string key)
		{
			// Deletes every row matching the (firnr, typ, key) triple; matching no rows is not an
			// error and nothing is returned.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					conn.Open();

					string query = @"DELETE sammelmappen
                                     WHERE sam_firnr = @firnr AND sam_typ = @typ AND sam_key = @key";
					using (SqlCommand cmd = new SqlCommand(query, conn))
					{
						cmd.Parameters.AddWithValue("@firnr", firnr);
						cmd.Parameters.AddWithValue("@typ", typ);
						cmd.Parameters.AddWithValue("@key", key);

						cmd.ExecuteNonQuery();
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// Setzt Sammelmappen sam_changed=1
		/// </summary>
		/// <param name="username"></param>
		/// <param name="firnr"></param>
		/// <param name="typ"></param>
		/// <param name="key"></param>
		public void SetSammelmappenChanged(string username, int firnr, string typ, string key)
		{
			// Marks all rows of the (firnr, typ, key) triple as changed, stamping the database
			// server's current time from GETDATE() and the given user name.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					conn.Open();

					string query = @"UPDATE sammelmappen SET 
                                        sam_changed = 1, sam_aender_dat = GETDATE(), sam_aender_wer = @username
                                     WHERE sam_firnr = @firnr AND sam_typ = @typ AND sam_key = @key";
					using (SqlCommand cmd = new SqlCommand(query, conn))
					{
						cmd.Parameters.AddWithValue("@username", username);
						cmd.Parameters.AddWithValue("@firnr", firnr);
						cmd.Parameters.AddWithValue("@typ", typ);
						cmd.Parameters.AddWithValue("@key", key);

						cmd.ExecuteNonQuery();
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// Liest Anzahl der Anlagenzeilen in den Mappen
		/// </summary>
		/// <param name="firnr"></param>
		/// <param name="typ"></param>
		/// <returns></returns>
		public DataTable LoadSammelmappenCounters(int firnr, string typ)
		{
			// Returns one row per sam_key with its row count in AnzahlAnlagen; keys without rows
			// for this firnr and typ do not appear at all.
			try
			{
				using (SqlConnection conn = new SqlConnection(ConnectionString))
				{
					string query = @"SELECT sam_key, COUNT(sam_id) as AnzahlAnlagen
                                    FROM sammelmappen 
                                    WHERE sam_firnr = @firnr AND sam_typ = @typ
                                    GROUP BY sam_key";
					using (SqlCommand cmd = new SqlCommand(query, conn))
					{
						cmd.Parameters.AddWithValue("@firnr", firnr);
						cmd.Parameters.AddWithValue("@typ", typ);

						using (var adapter = new SqlDataAdapter(cmd))
						{
							using (var dtCounters = new DataTable())
							{
								adapter.Fill(dtCounters);

								return dtCounters;
							}
						}
					}
				}
			}
			catch (SqlException ex)
			{
				throw new GarvaVikException(GarvaVikType.Unspecified, ex.ToString(), ex);
			}
			catch (Exception ex)
			{
				throw new EvbevioAppException(EvbevioAppType.Unspecified, ex.ToString(), ex);
			}
		}

		/// <summary>
		/// Clearing the string is the only cleanup, since each method already disposes its own
		/// connection and command.
		/// </summary>
		public void Dispose()
		{
			ConnectionString = null;
			GC.SuppressFinalize(this);
		}
	}
}
