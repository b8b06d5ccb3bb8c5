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
    internal static partial class GarvaVikInternal
    {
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
                // Any segment whose key contains "application" in any case is dropped, such as
                // Application Name; a value containing that word is kept.
                foreach (string cn in cnstr.Split(';'))
                {
                    if (!cn.Split('=')[0].ToLower().Contains("application"))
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
                throw new GarvaVikException(GarvaVikType.Connection, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.Error, ex.ToString(), ex);
            }
        }
    }
}
