#region Using Directives
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.Sql;
using System.Data.SqlClient;
using System.Linq;
using System.Reflection;
using CALRADOR.Shared.GARVAVIK.Enums;
using CALRADOR.Shared.GARVAVIK.Services;
using CALRADOR.Shared.EvbevioException.Enums;
using CALRADOR.Shared.EvbevioException.Exceptions;
#endregion

namespace CALRADOR.Shared.GARVAVIK.Services
    {
    /// <summary>
    /// Admin Service zum Anlegen von Logins und Benutzern sowie zum Ermitteln von Servern und Datenbanken.
    /// </summary>
    internal class GarvaVikAdmin : IDisposable
        {
        #region Properties
        public string ConnectionString { get; private set; }
        #endregion

        #region Constructors
        /// <summary>
        /// Einstiegskonstruktor für Authentifizierungsart IntegratedSecurity. Die AppName Eigenschaft wird automatisch in den ConnectionString eingetragen. FailoverPartner wird automatisch aus AppConfig entnommen. 
        /// </summary>
        /// <param name="connectionstring">ConnectionString zur Verbindung (Sql Server Authentication).</param>
        public GarvaVikAdmin(string connectionstring)
            {
            // GetEntryAssembly is null when the process was not started from a managed executable.
            // The calling assembly then supplies the application name.
            Assembly entryAssembly = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            // The connection string is built once here. Each method opens its own short-lived
            // connection from it, so one instance can be reused for many calls.
            ConnectionString = GarvaVikInternal.AddAppName(entryAssembly, connectionstring);
            }

        /// <summary>
        /// Einstiegskonstruktor für Authentifizierungsart IntegratedSecurity. Die AppName Eigenschaft wird automatisch in den ConnectionString eingetragen. FailoverPartner wird automatisch aus AppConfig entnommen.
        /// </summary>
        /// <param name="server">Sql Server im LAN.</param>
        /// <param name="database">Datenbank zur Verbindung.</param>
        /// <param name="pool">Maximale Anzahl an Pools.</param>
        public GarvaVikAdmin(string server, string database, int? pool = null)
            {
            Assembly entryAssembly = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            ConnectionString = GarvaVikInternal.BuildWindowsString(entryAssembly, server, database, pool);
            }

        /// <summary>
        /// Einstiegskonstruktor für Authentifizierungsart SQL-Authentifizierung. Die AppName Eigenschaft wird automatisch in den ConnectionString eingetragen. FailoverPartner wird automatisch aus AppConfig entnommen. 
        /// </summary>
        /// <param name="server">Sql Server im LAN.</param>
        /// <param name="database">Datenbank zur Verbindung.</param>
        /// <param name="user">Authentifizierung SQL-Sever</param>
        /// <param name="password">Authentifizierung SQL-Sever</param>
        /// <param name="pool">Maximale Anzahl an Pools.</param>
        public GarvaVikAdmin(string server, string database, string user, string password, int? pool = null)
            {
            Assembly entryAssembly = Assembly.GetEntryAssembly() ?? Assembly.GetCallingAssembly();
            ConnectionString = GarvaVikInternal.BuildServerString(entryAssembly, server, database, user, password, pool);
            }
        #endregion

        #region Methods
        /// <summary>
        /// Erstellt einen neuen Login
        /// </summary>
        /// <param name="username">Name des Logins</param>
        /// <param name="password">Passwort des neuen Logins</param>
        /// <returns>Anzahl der angelegten Zeilen</returns>
        public int CreateLogin(string username, string password)
            {
            try {
                using (SqlConnection cn = new SqlConnection(this.ConnectionString)) {
                    cn.Open();
                    // CREATE LOGIN takes no variables for the name or password, so the statement
                    // is built as a string. QUOTENAME wraps the name in brackets and the password
                    // in single quotes, doubling any embedded quote characters.
                    using (SqlCommand cmd = new SqlCommand("DECLARE @sql nvarchar(max) = N'CREATE LOGIN ' + QUOTENAME(@username) + N' WITH PASSWORD = ' + QUOTENAME(@password, ''''); EXEC (@sql);", cn)) {
                        cmd.Parameters.AddWithValue("@username", username);
                        cmd.Parameters.AddWithValue("@password", password);

                        // Passes on what ExecuteNonQuery reports for the dynamic batch. That value
                        // is not a count of created logins.
                        return cmd.ExecuteNonQuery();
                        }
                    }
                }
            catch (SqlException ex) {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
                }
            catch (Exception ex) {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
                }
            }

        /// <summary>
        /// Erstellt einen neuen User
        /// </summary>
        /// <param name="username">Name des Benutzers</param>
        /// <returns>Anzahl der angelegten Zeilen</returns>
        public int CreateUser(string username)
            {
            try {
                using (SqlConnection cn = new SqlConnection(this.ConnectionString)) {
                    cn.Open();
                    // Creates the user in the database named by the connection string, with no
                    // login mapping. The name is bracketed by QUOTENAME for the same reason as in
                    // CreateLogin.
                    using (SqlCommand cmd = new SqlCommand("DECLARE @sql nvarchar(max) = N'CREATE USER ' + QUOTENAME(@username); EXEC (@sql);", cn)) {
                        cmd.Parameters.AddWithValue("@username", username);

                        return cmd.ExecuteNonQuery();
                        }
                    }
                }
            catch (SqlException ex) {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
                }
            catch (Exception ex) {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
                }
            }

        /// <summary>
        /// Erstellt einen neuen User für einen Login
        /// </summary>
        /// <param name="username">Name des Benutzers</param>
        /// <param name="login">Zugehöriger Login</param>
        /// <returns>Anzahl der angelegten Zeilen</returns>
        public int CreateUserForLogin(string username, string login)
            {
            try {
                using (SqlConnection cn = new SqlConnection(this.ConnectionString)) {
                    cn.Open();
                    // Both names go through QUOTENAME separately, so a login name may differ from
                    // the user name, for example user [app] for login [DOMAIN\svc].
                    using (SqlCommand cmd = new SqlCommand("DECLARE @sql nvarchar(max) = N'CREATE USER ' + QUOTENAME(@username) + N' FOR LOGIN ' + QUOTENAME(@login); EXEC (@sql);", cn)) {
                        cmd.Parameters.AddWithValue("@username", username);
                        cmd.Parameters.AddWithValue("@login", login);

                        return cmd.ExecuteNonQuery();
                        }
                    }
                }
            catch (SqlException ex) {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
                }
            catch (Exception ex) {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
                }
            }
        #endregion 

        #region Static Methods
        /// <summary>
        /// Ermittelt alle lokal im LAN befindlichen MS SQL-Server Instanzen.
        /// </summary>
        /// <returns>Liste im LAN gefundener Server</returns>
        public static List<string> GetSqlInstances()
            {
            try {
                List<string> lInstances = new List<string>();

                // The enumerator broadcasts on the network. It only finds instances that answer in
                // time, so the list can be empty or vary between calls.
                foreach (DataRow row in SqlDataSourceEnumerator.Instance.GetDataSources().Rows) {
                    // Column 0 is the server name and column 1 the instance name. An empty
                    // instance name means the default instance, which is addressed by the server
                    // name alone. A named one becomes, for example, SRV01\SQLEXPRESS.
                    if (row[1].ToString() == "") {
                        lInstances.Add(row[0].ToString());
                        }
                    else {
                        lInstances.Add(row[0] + @"\" + row[1]);
                        }
                    }
                return lInstances;
                }
            catch (SqlException ex) {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
                }
            catch (Exception ex) {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
                }
            }

        /// <summary>
        /// Ermittelt alle Datenbanken auf einem Sql Server.
        /// </summary>
        /// <param name="server">Sql Server-Name</param>
        /// <returns>Liste gefundener Datenbanken</returns>
        public static List<string> GetDatabases(string server)
            {
            try {
                List<string> lDatabases = new List<string>();

                // Connects to master because it exists on every instance. The result includes the
                // system databases.
                using (GarvaVikCommand dbCmd = new GarvaVikCommand(server, "master")) {
                    foreach (DataRow dr in dbCmd.ExecuteDataTable("select name from sys.databases", null, System.Data.CommandType.Text).Rows) {
                        lDatabases.Add(dr[0].ToString());
                        }
                    }

                return lDatabases;
                }
            catch (SqlException ex) {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
                }
            catch (Exception ex) {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
                }
            }

        /// <summary>
        /// Ermittelt alle Datenbanken auf einem Sql Server.
        /// </summary>
        /// <param name="server">Sql Server-Name</param>
        /// <param name="user">Authentifizierung SQL-Sever</param>
        /// <param name="password">Authentifizierung SQL-Sever</param>
        /// <returns>Liste gefundener Datenbanken</returns>
        public static List<string> GetDatabases(string server, string user, string password)
            {
            try {
                List<string> lDatabases = new List<string>();

                // Same query as the integrated-security overload, but it signs in with SQL Server
                // credentials.
                using (GarvaVikCommand dbCmd = new GarvaVikCommand(server, "master", user, password)) {
                    foreach (DataRow dr in dbCmd.ExecuteDataTable("select name from sys.databases", null, System.Data.CommandType.Text).Rows) {
                        lDatabases.Add(dr[0].ToString());
                        }
                    }

                return lDatabases;
                }
            catch (SqlException ex) {
                throw new GarvaVikException(GarvaVikType.SqlException, ex.ToString(), ex);
                }
            catch (Exception ex) {
                throw new EvbevioAppException(EvbevioAppType.GeneralException, ex.ToString(), ex);
                }
            }
        #endregion

        #region IDisposable
        /// <summary>
        /// Verwirft Variablen und Verweise auf andere Objekte.
        /// </summary>
        public void Dispose()
            {
            // Only the connection string is held, since connections are opened and closed inside
            // each method. Dispose therefore just drops that string.
            ConnectionString = null;
            GC.SuppressFinalize(this);
            }
        #endregion
        }
    }
