using System;
using System.Data.SqlClient;
using System.Reflection;
using CALRADOR.Shared.EvbevioException.Exceptions;
using CALRADOR.Shared.EvbevioException.Enums;

namespace CALRADOR.Shared.GARVAVIK.Services
{
    /// <summary>
    /// Internal static utilities for building and verifying connection
    /// strings. Not part of the public API.
    /// </summary>
    internal static class GarvaVikInternal
    {
        /// <summary>
        /// Builds a Windows-auth connection string and verifies it by
        /// opening a short-lived SqlConnection. Tags the string with
        /// Application Name from the given assembly.
        /// </summary>
        /// <param name="assembly">
        /// Assembly used for the Application Name tag.
        /// </param>
        /// <param name="server">Server name or SERVER\INSTANCE.</param>
        /// <param name="database">Database name.</param>
        /// <param name="pool">Optional Max Pool Size.</param>
        /// <returns>The verified, tagged connection string.</returns>
        internal static string BuildWindowsString(
            Assembly assembly, string server, string database, int? pool = null)
        {
            // Server and database are concatenated unescaped, so a semicolon in either value
            // starts a new keyword in the string.
            string cnstr = "Data Source=" + server
                + ";Initial Catalog=" + database
                + ";Trusted_Connection=yes;";

            // No separator is added before the pool entry because the base string already ends in
            // ";"; with pool 100 the tail becomes "Trusted_Connection=yes;Max Pool Size=100".
            if (pool != null)
                cnstr = cnstr + "Max Pool Size=" + pool;

            return AddAppName(assembly, cnstr);
        }

        /// <summary>
        /// Builds a SQL-auth connection string. Same pattern as the
        /// Windows builder except credentials are included.
        /// </summary>
        internal static string BuildServerString(
            Assembly assembly, string server, string database,
            string user, string password, int? pool = null)
        {
            // Unlike the Windows builder, this string has no trailing ";", so the pool entry
            // supplies its own separator.
            string cnstr = "Data Source=" + server
                + ";Initial Catalog=" + database
                + ";User ID=" + user
                + ";Password=" + password;

            if (pool != null)
                cnstr = cnstr + ";Max Pool Size=" + pool;

            return AddAppName(assembly, cnstr);
        }

        /// <summary>
        /// Strips any existing entries containing "application" from the
        /// string and appends Application Name set to the assembly's
        /// name (or NO_ASSEMBLY_NAME if the assembly is missing). Then
        /// opens a probe connection to verify the string is usable.
        /// </summary>
        internal static string AddAppName(Assembly assembly, string cnstr)
        {
            try
            {
                // remove existing application settings
                string newcnstr = "";
                // Any segment whose text contains "application" in any case is dropped, including
                // a server, database, user or password value containing that word.
                foreach (string cn in cnstr.Split(';'))
                {
                    if (!cn.ToLower().Contains("application"))
                        newcnstr = newcnstr + cn + ";";
                }
                // Only one pass of ";;" collapsing is done; ";;;" becomes ";;", which the
                // connection string parser tolerates as empty entries.
                newcnstr = newcnstr.Replace(";;", ";");

                // set the app name to the assembly name
                if (assembly != null)
                    cnstr = newcnstr + "Application Name=" + assembly.GetName().Name;
                else
                    cnstr = newcnstr + "Application Name=NO_ASSEMBLY_NAME";

                // make sure the string is good
                using (SqlConnection cn = new SqlConnection(cnstr))
                {
                    // Opening a connection here means every build performs a network round trip
                    // and fails if the server is unreachable.
                    cn.Open();
                    cn.Close();
                }

                // return the connection string
                return cnstr;
            }
            catch (SqlException ex)
            {
                // SQL failures map to a connect error, while everything else, including a null
                // cnstr, maps to a general application error.
                throw new GarvaVikException(GarvaVikType.Connect, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.Exception, ex.ToString(), ex);
            }
        }
    }
}
