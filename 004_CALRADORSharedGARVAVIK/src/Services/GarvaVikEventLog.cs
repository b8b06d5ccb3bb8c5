#region Using Directives
using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Reflection;
using CALRADOR.Shared.GARVAVIK.Enums;
using CALRADOR.Shared.GARVAVIK.Services;
using CALRADOR.Shared.EvbevioException.Enums;
using CALRADOR.Shared.EvbevioException.Exceptions;
#endregion

namespace CALRADOR.Shared.GARVAVIK.Services
    {
    /// <summary>
    /// Solution-EventLog-Service zum Eintragen in die Tabelle "sysEventLog" .
    /// </summary>
    public class GarvaVikEventLog : IDisposable
        {
        #region Properties
        public string ConnectionString { get; private set; }

        /// <summary>
        /// Wenn nicht angegeben wird, hier alles aufgezeichnet. Vgl. EventLogType mit Log_Typ in Tabl. syseventlog.
        /// Anzeigemöglichkeiten
        /// 1 = alles außer read und write
        /// 2 = nur write und exception
        /// 3 = null oder leer, alles anderen oder wenn Priority = null
        /// 4 = Exception.
        /// </summary>
        public int? EventLogPriority { get; private set; }
        #endregion

        #region Constructors
        /// <summary>
        /// Einstiegskonstruktor für Authentifizierungsart IntegratedSecurity. Die AppName Eigenschaft wird automatisch in den ConnectionString eingetragen. FailoverPartner wird automatisch aus AppConfig entnommen. 
        /// </summary>
        /// <param name="connectionstring">ConnectionString zur Verbindung (Sql Server Authentication).</param>
        public GarvaVikEventLog(string connectionstring, int? eventLogPriority = null)
            {
            Assembly entryAssembly = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            // Resolves the application name in the same way as the admin service.
            ConnectionString = GarvaVikInternal.AddAppName(entryAssembly, connectionstring);
            EventLogPriority = eventLogPriority;
            // Every constructor ensures the log table exists before the first write. Constructing
            // therefore opens a connection and throws if the server is unreachable or the table
            // cannot be created.
            CheckSysEventLog();
            }

        /// <summary>
        /// Einstiegskonstruktor für Authentifizierungsart IntegratedSecurity. Die AppName Eigenschaft wird automatisch in den ConnectionString eingetragen. FailoverPartner wird automatisch aus AppConfig entnommen.
        /// </summary>
        /// <param name="server">Sql Server im LAN.</param>
        /// <param name="database">Datenbank zur Verbindung.</param>
        /// <param name="pool">Maximale Anzahl an Pools.</param>
        public GarvaVikEventLog(string server, string database, int? pool = null, int? eventLogPriority = null)
            {
            Assembly entryAssembly = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            ConnectionString = GarvaVikInternal.BuildWindowsString(entryAssembly, server, database, pool);
            EventLogPriority = eventLogPriority;
            CheckSysEventLog();
            }

        /// <summary>
        /// Einstiegskonstruktor für Authentifizierungsart SQL-Authentifizierung. Die AppName Eigenschaft wird automatisch in den ConnectionString eingetragen. FailoverPartner wird automatisch aus AppConfig entnommen. 
        /// </summary>
        /// <param name="server">Sql Server im LAN.</param>
        /// <param name="database">Datenbank zur Verbindung.</param>
        /// <param name="user">Authentifizierung SQL-Sever</param>
        /// <param name="password">Authentifizierung SQL-Sever</param>
        /// <param name="pool">Maximale Anzahl an Pools.</param>
        public GarvaVikEventLog(string server, string database, string user, string password, int? pool = null, int? eventLogPriority = null)
            {
            Assembly entryAssembly = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            ConnectionString = GarvaVikInternal.BuildServerString(entryAssembly, server, database, user, password, pool);
            EventLogPriority = eventLogPriority;
            CheckSysEventLog();
            }
        #endregion

        #region Public Methods
        /// <summary>
        /// Erstellt die Tabelle syseventlog falls diese noch nicht vorhanden ist.
        /// </summary>
        private void CheckSysEventLog()
        {
            try
            {
                using (SqlConnection cn = new SqlConnection(this.ConnectionString))
                {
                    cn.Open();
                    using (SqlCommand cmd = new SqlCommand())
                    {
                        cmd.Connection = cn;

                        // Matches the table name in any schema. If a syseventlog table exists
                        // outside dbo, no dbo table is created, and the unqualified INSERT later
                        // resolves by the user's default schema.
                        cmd.CommandText = @"SELECT COUNT(*) FROM information_schema.tables where table_name = 'syseventlog'";
                        // COUNT(*) returns int, so the unboxing cast holds.
                        if ((int)cmd.ExecuteScalar() == 0)
                        {
                            // The identity key fills log_ID. log_typ is char(1), so only event
                            // types whose numeric value has one digit fit.
                            cmd.CommandText = @"CREATE TABLE dbo.syseventlog
                                                  (
                                                      log_ID int PRIMARY KEY IDENTITY(1,1) NOT NULL,
                                                      log_typ char(1) NOT NULL,
                                                      log_prio char(1) NULL,
                                                      log_datum smalldatetime NULL,
                                                      log_uhrzeit datetime NULL,
                                                      log_issuser varchar(20) NULL,
                                                      log_ntuser varchar(50) NULL,
                                                      log_wsname varchar(20) NULL,
                                                      log_text varchar(255) NULL
                                                  )";
                            cmd.ExecuteNonQuery();
                        }
                    }
                }
            }
            catch (SqlException ex)
            {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Schreibt einen Eintrag in die Tabelle "syseventlog"
        /// </summary>
        /// <param name="username">Benutzername des eingeloggten Benutzers.</param>
        /// <param name="ex">Exception Objekt.</param>
        /// <param name="ds">Weitere Infos z.B. Eingabeparameter der gescheiterten Methode.</param>
        /// <returns></returns>
        public int WriteEventLog(string username, Exception ex, string ds = null)
        {
            // Ermittlung der Methodenangaben
            StackTrace st = new StackTrace(ex, true);
            // The last frame is the outermost method the exception passed through before being
            // caught. The exception must have been thrown: one created but never thrown has no
            // frames, and GetFrame(-1) returns null.
            MethodBase eMethod = st.GetFrame(st.FrameCount - 1).GetMethod();

            // ReflectedType is null for global methods, which is why the null-conditional is used.
            string className = eMethod.ReflectedType?.Name;
            string methodName = eMethod.Name;

            // "Class.Methode(Parameter) - Fehler: Message"
            string text = "";
            if (!string.IsNullOrWhiteSpace(className) || !string.IsNullOrWhiteSpace(methodName))
            {
                if (!string.IsNullOrWhiteSpace(className))
                {
                    text += className;
                    if (!string.IsNullOrWhiteSpace(methodName))
                        text += ".";
                }
                if (!string.IsNullOrWhiteSpace(methodName))
                {
                    text += methodName + "(";
                    if (!string.IsNullOrWhiteSpace(ds))
                        text += ds;
                    text += ") - ";
                }
            }
            text += "Fehler: " + ex.Message;

            // Errors always go through the filtered overload as EvbevioEventLogType.Error.
            return WriteEventLog(EvbevioEventLogType.Error, username, text);
        }

        /// <summary>
        /// Schreibt einen Eintrag in die Tabelle "syseventlog"
        /// </summary>
        /// <param name="type">Typ des Eintrags (EvbevioEventLogType)</param>
        /// <param name="username">Benutzername des eingeloggten Benutzers</param>
        /// <param name="text">Kommentierung für Eintrag</param>
        /// <returns></returns>
        public int WriteEventLog(EvbevioEventLogType type, string username, string text)
            {
            bool isWrite = true;

            // A missing priority is replaced by 3 and stored. Later calls and the property then
            // report 3, not null.
            if (EventLogPriority == null)
                {
                EventLogPriority = 3;
                }
            
            // Logging von Read
            if (type == EvbevioEventLogType.Read && EventLogPriority < 3)
                isWrite = false;

            // Logging von Delete und Insert
            else if(type >= EvbevioEventLogType.Write && type <= EvbevioEventLogType.Delete && EventLogPriority < 2)
                isWrite = false;

            if (isWrite)
                {
                using (SqlConnection cn = new SqlConnection(this.ConnectionString)) {
                    cn.Open();
                    // log_prio is written as the constant 4, whatever EventLogPriority is. Both
                    // date columns take the server time, not the client clock.
                    using (SqlCommand cmd = new SqlCommand(
                        @"INSERT INTO syseventlog 
                                        (log_typ, log_prio, log_datum, log_uhrzeit, log_issuser, log_ntuser, log_wsname, log_text)
                                     VALUES 
                                        (@typ, 4, GETDATE(), GETDATE(), @issUser, @user, @pc, @text)"
                                     , cn)) {
                        // The enum's integer value is stored in the char(1) column, for example 3
                        // becomes '3'.
                        cmd.Parameters.AddWithValue("@typ", (int)type);
                        cmd.Parameters.AddWithValue("@issUser", username);
                        // Records both the name passed in by the caller and the Windows account
                        // running the process, together with the machine name.
                        cmd.Parameters.AddWithValue("@user", Environment.UserName);
                        cmd.Parameters.AddWithValue("@pc", Environment.MachineName);
                        // text must not be null. Longer text is cut to the 255 characters of
                        // log_text. A 300-character text keeps characters 0 to 254.
                        cmd.Parameters.AddWithValue("@text", text.Length >= 255 ? text.Substring(0, 255) : text);

                        return cmd.ExecuteNonQuery();
                        }
                    }
                }

            // 0 means the entry was filtered out by priority, not that the insert failed. Insert
            // failures throw.
            return 0;
            }
        #endregion

        #region IDisposable
        /// <summary>
        /// Verwirft Variablen und Verweise auf andere Objekte.
        /// </summary>
        public void Dispose()
        {
            // Like the admin service, this holds no connection, so Dispose only clears the
            // settings.
            ConnectionString = null;
            EventLogPriority = null;
            GC.SuppressFinalize(this);
        }
        #endregion
    }
}
