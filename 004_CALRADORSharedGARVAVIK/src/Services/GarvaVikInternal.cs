#region USING NAMESPACES

using CALRADOR.Shared.GARVAVIK.Utils;
using System;
using System.Data.SqlClient;
using System.Reflection;
using System.Text;

#endregion

namespace CALRADOR.Shared.GARVAVIK.Services
{
    /// <summary>
    /// Classe que encapsula o uso do Garvavik para acesso ao database SQL.
    /// </summary>
    internal static partial class GarvaVikInternal
    {
        /// <summary>
        /// SQL Server authentication: user and password go into the string.
        /// </summary>
        internal static string BuildServerString(Assembly entryassembly, string server, string database, string user, string password, int? pool)
        {
            return BuildConnectionString(entryassembly, GarvaVikEnum.WorkMode.SERVER, server, database, user, password, pool);
        }

        /// <summary>
        /// Windows authentication: no credentials, Trusted_Connection is used instead.
        /// </summary>
        internal static string BuildWindowsString(Assembly entryassembly, string server, string database, int? pool)
        {
            return BuildConnectionString(entryassembly, GarvaVikEnum.WorkMode.WINDOWS, server, database, null, null, pool);
        }

        /// <summary>
        /// Builds the string in a fixed order: server, database, timeout, credentials or trusted
        /// flag, pooling. App Name is appended last.
        /// </summary>
        private static string BuildConnectionString(Assembly entryassembly, GarvaVikEnum.WorkMode mode, string server, string database, string user, string password, int? pool) 
        {
            string connectionstring;
            // Connection timeout in seconds.
            short timeout = 15; // Timeout de conexão.
            int maxPool = 2025; // Máximo de conexões na Pool para todas as aplicações que usam a mesma stringconnection.

            StringBuilder sb = new StringBuilder();

            // server must be non-empty; indexing [0] throws on an empty string, and ToLower throws
            // on null. Names starting with "(", such as "(local)", are replaced by this machine's
            // name.
            if (server.ToLower()[0] == '(')
            {
                // Quando o server ela vai com string vazia para ser preenchido pelo provider connection, por esse motivo,
                // preenchemos o server com a máquina local.
                server = Environment.MachineName;
            }
            else
            {
                // Caso contrário, acoertamos o servidor para o que esta na configuração do conector passado, ou para uma nova
                // instancia configurada.
                server = server.ToLower();
                // Keeps only host and first instance segment, lowercased: "HOST\Inst\extra"
                // becomes "host\inst". A name without a backslash stays as it is, lowercased.
                string[] servers = server.Split(new char[]{'\\'});
                if (servers.Length > 1)
                {
                    server = string.Format(@"{0}\{1}", servers[0], servers[1]);
                }
            }

            // Inicializa a string de conexão básica.
            sb.AppendFormat(@"server={0};Database={1};Connection Timeout={2};", server, database, timeout);

            // Verifica se deve incluir o user e password na string de conexão.
            if (mode == GarvaVikEnum.WorkMode.SERVER)
            {
                // Persist Security Info=True keeps the password readable through ConnectionString
                // after the connection opens. The builder quotes a value holding ';' or '=', so it
                // stays one value.
                sb.AppendFormat("{0};Persist Security Info=True;", new SqlConnectionStringBuilder { UserID = user, Password = password }.ConnectionString);
            }
            else
            {
                // Windows integrated security; no user id or password is written in this mode.
                sb.Append(@"Trusted_Connection=True;");
            }

            // Inclui o Pooling na string de conexão.
            sb.AppendFormat(@"Pooling=true;Max Pool Size={0}", maxPool);

            // Retorna a string de conexão.
            connectionstring = sb.ToString();

            // Runs through the same App Name step as a caller-supplied string, so every
            // constructor yields a tagged string.
            connectionstring = AddAppName(entryassembly, connectionstring);

            return connectionstring;
        }
    }
}
