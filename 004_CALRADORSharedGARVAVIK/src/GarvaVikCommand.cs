#region USING

using CALRADOR.Shared.GARVAVIK.Services;
using CALRADOR.Shared.EvbevioException.Enums;
using CALRADOR.Shared.EvbevioException.Exceptions;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Reflection;

#endregion

namespace CALRADOR.Shared.GARVAVIK
{
    /// <summary>
    /// Classe que encapsula o uso do Garvavik para acesso ao database SQL.
    /// </summary>
    public class GarvaVikCommand : IDisposable
    {
        /// <summary>
        /// Retorna a connection string para uso com o SqlCommand.
        /// </summary>
        public string ConnectionString { get; private set; }

        /// <summary>
        /// Construtor que usa a string de conexão fornecida com a base de dados SQL.
        /// </summary>
        /// <param name="connectionstring">String de conexão com a base de dados SQL</param>
        public GarvaVikCommand(string connectionstring)
        {
            // GetEntryAssembly returns null when the process was not started from a managed
            // executable. In that case the assembly calling this constructor supplies the App
            // Name.
            Assembly entryassembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();

            // The string is normalized and tagged once here. Every later call reuses this stored
            // value.
            this.ConnectionString = GarvaVikInternal.AddAppName(entryassembly, connectionstring);
        }

        /// <summary>
        /// Construtor que monta a string de conexão com a base de dados SQL de acordo com os parametros fornecidos.
        /// </summary>
        /// <param name="server">Nome do server do dataBase SQL</param>
        /// <param name="database">Nome da base de dados do server</param>
        /// <param name="pool">Número de conexões para pool do server.</param>
        public GarvaVikCommand(string server, string database, int? pool = null)
        {
            // Same App Name source rule as the connection-string constructor.
            Assembly entryassembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();

            // Builds a Windows-authentication string from server and database.
            this.ConnectionString = GarvaVikInternal.BuildWindowsString(entryassembly, server, database, pool);
        }

        /// <summary>
        /// Construutor que monta a string de conexão com a base de dados SQL de acordo com os parametros fornecidos.
        /// </summary>
        /// <param name="server">Nome do server do dataBase SQL</param>
        /// <param name="database">Nome da base de dados do server</param>
        /// <param name="user">Login do usuário do server</param>
        /// <param name="password">Senha do server</param>
        /// <param name="pool">Número de conexões para pool do server.</param>
        public GarvaVikCommand(string server, string database, string user, string password, int? pool = null)
        {
            // Same App Name source rule as the connection-string constructor.
            Assembly entryassembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();

            // Builds a SQL-authentication string. The password is then kept in ConnectionString.
            this.ConnectionString = GarvaVikInternal.BuildServerString(entryassembly, server, database, user, password, pool);
        }

        /// <summary>
        /// Executa o comando de manipulação de dados. Retorna o número de registros afetados.
        /// </summary>
        /// <param name="sql">Instrução SQL</param>
        /// <returns>Número de registros afetados.</returns>
        public int ExecuteNonQuery(string sql, List<SqlParameter> listParameters = null, CommandType commandType = CommandType.Text)
        {
            // Every method in this class opens its own connection and closes it before returning.
            // Nothing is shared between calls, and no transaction spans two calls.
            try
            {
                using (var connection = new SqlConnection(this.ConnectionString))
                {
                    // Opens before executing. The using block closes the connection, returning it
                    // to the pool, even when the command throws.
                    connection.Open();

                    using (var command = new SqlCommand(sql, connection))
                    {
                        command.CommandType = commandType;

                        if (listParameters != null)
                        {
                            foreach (var parameter in listParameters)
                            {
                                // A SqlParameter can belong to only one command at a time, so the
                                // same instances can't be in another command while this one holds
                                // them.
                                command.Parameters.Add(parameter);
                            }
                        }

                        try
                        {
                            return command.ExecuteNonQuery();
                        }
                        finally
                        {
                            // Detaches the caller's parameters so the same SqlParameter objects can be
                            // added to a later command.
                            command.Parameters.Clear();
                        }
                    }
                }
            }
            catch (SqlException ex)
            {
                // The full exception text, including the stack trace, becomes the message, and the
                // original is kept as the inner exception.
                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Executa o comando de manipulação de dados. Retorna o número de registros afetados.
        /// </summary>
        /// <param name="cmd">SqlCommand parametrizado</param>
        /// <returns>Número de registros afetados.</returns>
        public int ExecuteNonQuery(SqlCommand cmd)
        {
            // Caller owns cmd. Its Connection is overwritten and, after return, refers to a closed
            // connection.
            try
            {
                using (var connection = new SqlConnection(this.ConnectionString))
                {
                    // Any connection or transaction already on cmd is replaced. A transaction set
                    // by the caller would then belong to a different connection.
                    cmd.Connection = connection;

                    connection.Open();

                    // Parameters stay attached to cmd; they are not cleared here.
                    return cmd.ExecuteNonQuery();
                }
            }
            catch (SqlException ex)
            {
                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Executa o comando SQL que retorna uma valor único.
        /// </summary>
        /// <param name="sql">Instrução SQL</param>
        /// <param name="listParameters">Lista de parametros para a instrução SQL. (Opcional)</param>
        /// <param name="commandType">Tipo de commando SQL.</param>
        /// <returns>Valor único de um campo do resultado do SQL.</returns>
        public object ExecuteScalar(string sql, List<SqlParameter> listParameters = null, CommandType commandType = CommandType.Text)
        {
            // Same per-call connection lifetime as ExecuteNonQuery.
            try
            {
                using (var connection = new SqlConnection(this.ConnectionString))
                {
                    connection.Open();

                    using (var command = new SqlCommand(sql, connection))
                    {
                        command.CommandType = commandType;

                        if (listParameters != null)
                        {
                            foreach (var parameter in listParameters)
                            {
                                command.Parameters.Add(parameter);
                            }
                        }

                        try
                        {
                            // Returns the first column of the first row. This is null when there are
                            // no rows, and DBNull.Value when the value is SQL NULL.
                            return command.ExecuteScalar();
                        }
                        finally
                        {
                            // Detaches the caller's parameters so they can be reused elsewhere.
                            command.Parameters.Clear();
                        }
                    }
                }
            }
            catch (SqlException ex)
            {
                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Executa o comando SQL que retorna uma valor único.
        /// </summary>
        /// <param name="cmd">SqlCommand parametrizado.</param>
        /// <returns>Valor único de um campo do resultado do SQL.</returns>
        public object ExecuteScalar(SqlCommand cmd)
        {
            // Caller owns cmd; its Connection is overwritten, as in ExecuteNonQuery(SqlCommand).
            try
            {
                using (var connection = new SqlConnection(this.ConnectionString))
                {
                    cmd.Connection = connection;

                    connection.Open();

                    // null for an empty result, DBNull.Value for a NULL value.
                    return cmd.ExecuteScalar();
                }
            }
            catch (SqlException ex)
            {
                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Executa o comando SQL que retorna um DataTable.
        /// </summary>
        /// <param name="sql">Instrução SQL</param>
        /// <param name="listParameters">Lista de parametros para a instrução SQL. (Opcional)</param>
        /// <param name="commandType">Tipo de commando SQL.</param>
        /// <returns>Fatatable com o resultado do SQL.</returns>
        public DataTable ExecuteDataTable(string sql, List<SqlParameter> listParameters = null, CommandType commandType = CommandType.Text)
        {
            try
            {
                // The connection is not opened here. SqlDataAdapter.Fill opens a closed connection
                // itself and closes it again afterwards.
                using (var connection = new SqlConnection(this.ConnectionString))
                {
                    using (var command = new SqlCommand(sql, connection))
                    {
                        command.CommandType = commandType;

                        if (listParameters != null)
                        {
                            foreach (var parameter in listParameters)
                            {
                                command.Parameters.Add(parameter);
                            }
                        }

                        using (var sqlda = new SqlDataAdapter(command))
                        {
                            using (var dt = new DataTable())
                            {
                                try
                                {
                                    // An empty result still yields a table with its columns and zero
                                    // rows.
                                    sqlda.Fill(dt);
                                }
                                finally
                                {
                                    // Detaches the caller's parameters after the fill.
                                    command.Parameters.Clear();
                                }

                                return dt;
                            }
                        }
                    }
                }
            }
            catch (SqlException ex)
            {
                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Executa o comando SQL que retorna um DataTable.
        /// </summary>
        /// <param name="cmd">SqlCommand parametrizado.</param>
        /// <returns>Fatatable com o resultado do SQL.</returns>
        public DataTable ExecuteDataTable(SqlCommand cmd)
        {
            try
            {
                // Caller owns cmd; its Connection is replaced, and Fill opens and closes it.
                using (var connection = new SqlConnection(this.ConnectionString))
                {
                    cmd.Connection = connection;

                    using (var sqlda = new SqlDataAdapter(cmd))
                    {
                        using (var dt = new DataTable())
                        {
                            sqlda.Fill(dt);

                            return dt;
                        }
                    }
                }
            }
            catch (SqlException ex)
            {
                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Encerra a connection e dispoe dos objetos.
        /// </summary>
        public void Dispose()
        {
            // No connection is held between calls, so clearing the string is the only state
            // released.
            this.ConnectionString = null;

            GC.SuppressFinalize(this);
        }
    }
}
