#region USING

using CALRADOR.Shared.GARVAVIK.Services;
using CALRADOR.Shared.EvbevioException.Enums;
using CALRADOR.Shared.EvbevioException.Exceptions;
using System;
using System.Collections;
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
    public class GarvaVikData : IDisposable
    {
        /// <summary>
        /// System.Data.SqlClient.SqlConnection
        /// </summary>
        private SqlConnection Connection { get; set; }
        
        /// <summary>
        /// Classe que expões Transaction em uma connection em uma instrucao SQL.
        /// </summary>
        private SqlTransaction Transaction { get; set; }

        /// <summary>
        /// Classe que encapsula o DataAdapter do ADO.NET usado para o objeto Sqlcommand.
        /// </summary>
        private SqlDataAdapter Adapter { get; set; }

        /// <summary>
        /// Classe que gera os comandos dinamicamente para inserção, atualização e exclusão das tabelas de dados.
        /// </summary>
        private SqlCommandBuilder Builder { get; set; }

        /// <summary>
        /// Representa uma instrução SQL.
        /// </summary>
        private SqlCommand Command { get; set; }

        /// <summary>
        /// Classe que encapsula os dados na tabela do banco de dados.
        /// </summary>
        public DataTable Table;
        
        /// <summary>
        /// Flag que indica que a transação está aberta.
        /// </summary>
        private bool OpenTransaction { get; set; }

        /// <summary>
        /// Retorna a connection string para uso com o SqlCommand.
        /// </summary>
        public string ConnectionString { get; private set; }

        /// <summary>
        /// Construtor que usa a string de conexão fornecida com a base de dados SQL.
        /// </summary>
        /// <param name="connectionstring">String de conexão com a base de dados SQL</param>
        public GarvaVikData(string connectionstring)
        {
            Assembly entryassembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();

            this.ConnectionString = GarvaVikInternal.AddAppName(entryassembly, connectionstring);
        }

        /// <summary>
        /// Construtor que monta a string de conexão com a base de dados SQL de acordo com os parametros fornecidos.
        /// </summary>
        /// <param name="server">Nome do server do dataBase SQL</param>
        /// <param name="database">Nome da base de dados do server</param>
        /// <param name="pool">Número de conexões para pool do server.</param>
        public GarvaVikData(string server, string database, int? pool = null)
        {
            Assembly entryassembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();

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
        public GarvaVikData(string server, string database, string user, string password, int? pool = null)
        {
            Assembly entryassembly = System.Reflection.Assembly.GetEntryAssembly() ?? System.Reflection.Assembly.GetCallingAssembly();

            this.ConnectionString = GarvaVikInternal.BuildServerString(entryassembly, server, database, user, password, pool);
        }

        /// <summary>
        /// Abre a conexão na base de dados selencionada no construtor do objeto.
        /// </summary>
        public void Open(bool withTransaction = true, bool withStatistics = false)
        {
            try
            {
                // Open creates the session connection and the shared Command bound to it. Calling
                // Open again replaces both without closing the earlier connection.
                this.Connection = new SqlConnection(this.ConnectionString);
                // The shared Command is used by the string-based Fill and FillSchema overloads.
                // Its Transaction must follow the session transaction.
                this.Command = new SqlCommand { Connection = this.Connection};

                // Must be open before BeginTransaction, because SqlConnection.BeginTransaction
                // requires an open connection.
                this.Connection.Open();

                if (withTransaction)
                {
                    // With the default withTransaction=true, all later work runs inside one
                    // transaction until Commit, Rollback, Update or Close.
                    this.BeginTransaction();
                }

                if (withStatistics)
                {
                    // Statistics gathered from this point on, e.g. bytes and round trips, are read
                    // through RetrieveStatistics.
                    this.Connection.StatisticsEnabled = true;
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
        /// Fecha a conexão na base de dados selecionada no construtor do objeto.
        /// </summary>
        public void Close()
        {
            try
            {
                // Close commits any open transaction, so closing without an explicit Rollback
                // keeps the changes.
                if (this.OpenTransaction)
                {
                    this.Commit();
                }
                
                // Safe to call before Open: there is no connection to close yet.
                if (this.Connection != null)
                {
                    this.Connection.Close();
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
        /// Habilita as estatísticas de performance da instrução SQL.
        /// </summary>
        public void EnableStatistics()
        {
            try
            {
                // Does nothing when Open has not been called.
                if (this.Connection != null)
                {
                    this.Connection.StatisticsEnabled = true;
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
        /// Recupera as estatísticas de performance da instrução SQL.
        /// </summary>
        /// <returns>Estatísticas da conexão, ou null se não houver conexão.</returns>
        public IDictionary RetrieveStatistics()
        {
            try
            {
                if (this.Connection != null)
                {
                    // Returns the counters accumulated since statistics were enabled, or zeros if
                    // they never were.
                    return this.Connection.RetrieveStatistics();
                }
                else
                {
                    return null;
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
        /// Faz o carregamento (select da instrução sql) no SqlCommand e preenche o DataTable com os campos da consulta.
        /// </summary>
        ///<param name="sql">Instrução SQL</param>
        public void Fill(string sql, bool withTransaction = true)
        {
            try
            {
                // Non-short-circuit &, but both operands are plain bools, so the result matches
                // &&. Starts a transaction only when none is open.
                if (!this.OpenTransaction & withTransaction)
                {
                    this.BeginTransaction();
                }

                // Reuses the shared Command, which already carries the session transaction. Open
                // must have been called first, or Command is null.
                this.Command.CommandText = sql;

                this.Table = new DataTable();
                // Adapter is replaced on every fill. Update and the Get/Set command methods work
                // on the most recent one.
                this.Adapter = new SqlDataAdapter(this.Command);
                // Fill runs on the already open session connection and leaves it open.
                this.Adapter.Fill(this.Table);
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Faz o carregamento (select da instrução sql) no SqlCommand e preenche o DataTable com os campos da consulta.
        /// </summary>
        public void Fill(SqlCommand cmd, bool withTransaction = true)
        {
            try
            {
                if (!this.OpenTransaction & withTransaction)
                {
                    this.BeginTransaction();
                }

                // The caller's command is bound to the session connection. Without the open
                // transaction below, SqlClient rejects execution while a transaction is pending on
                // the connection.
                cmd.Connection = this.Connection;

                if (this.OpenTransaction)
                {
                    // Attached only when a transaction is open, i.e. when withTransaction was true
                    // or one was already running.
                    cmd.Transaction = this.Transaction;
                }

                this.Table = new DataTable();
                this.Adapter = new SqlDataAdapter(cmd);
                this.Adapter.Fill(this.Table);
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Faz o carregamento (select da instrução sql) no SqlCommand e preenche o DataTable sem nenhuma informação dos campos.
        /// </summary>
        /// <param name="sql">Instrução SQL</param>
        public void FillSchema(string sql, bool withTransaction = true, SchemaType schemaType = SchemaType.Source)
        {
            try
            {
                if (!this.OpenTransaction & withTransaction)
                {
                    this.BeginTransaction();
                }

                this.Command.CommandText = sql;

                this.Table = new DataTable();
                this.Adapter = new SqlDataAdapter(this.Command);
                // Loads only column definitions (keys, types, constraints) into Table; no rows are
                // read. SchemaType.Source keeps the source column names without table mappings.
                this.Adapter.FillSchema(this.Table, schemaType);
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Faz o carregamento (select da instrução sql) no SqlCommand e preenche o DataTable sem nenhuma informação dos campos.
        /// </summary>
        /// <param name="cmd">SqlCommand</param>
        public void FillSchema(SqlCommand cmd, bool withTransaction = true, SchemaType schemaType = SchemaType.Source)
        {
            try
            {
                if (!this.OpenTransaction & withTransaction)
                {
                    this.BeginTransaction();
                }

                // Binds the caller's command to the session connection, the same rule as in
                // Fill(SqlCommand).
                cmd.Connection = this.Connection;

                if (this.OpenTransaction)
                {
                    cmd.Transaction = this.Transaction;
                }

                this.Table = new DataTable();
                this.Adapter = new SqlDataAdapter(cmd);
                this.Adapter.FillSchema(this.Table, schemaType);
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Atualiza os campos do DataTable no mesmo schema do record do database SQL.
        /// </summary>
        public void Update(bool withCommit = true)
        {
            // Precondition: a Fill or FillSchema has set Adapter and Table. Otherwise Adapter is
            // null and the error triggers a rollback.
            try
            {
                // Attaching a SqlCommandBuilder lets Adapter.Update generate INSERT, UPDATE and
                // DELETE from the select. This requires the select to return a primary key or
                // unique column.
                this.Builder = new SqlCommandBuilder(this.Adapter);

                // Sends the row changes of Table inside the session transaction, if one is open.
                this.Adapter.Update(this.Table);

                // With withCommit=false the transaction stays open, so several updates can be
                // committed together later.
                if (this.OpenTransaction & withCommit)
                {
                    this.Commit();

                    this.OpenTransaction = false;
                }
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Saves Table and reads back each inserted row, so identity values generated by the server
        /// land in the DataTable. tableName and columnName are inserted into the SQL text as given.
        /// </summary>
        public void UpdateWithIdentity(string tableName, string columnName, bool withCommit = true)
        {
            try
            {
                // Setup Delete and Update commands
                this.Adapter.DeleteCommand = this.GetDeleteCommand();
                // Generated from the current Adapter's select, so Fill or FillSchema must come
                // first.
                this.Adapter.InsertCommand = this.GetInsertCommand();
                this.Adapter.UpdateCommand = this.GetUpdateCommand();

                // Setup an Insert command that will be appended with a Select command to get the new inserted row for identity insert.
                this.Adapter.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord;
                // SCOPE_IDENTITY() returns the identity made by this INSERT in the same batch, not
                // by triggers. Example: "INSERT ...;SELECT * FROM Orders WHERE Id =
                // SCOPE_IDENTITY()".
                this.Adapter.InsertCommand.CommandText = String.Format("{0};SELECT * FROM {1} WHERE {2} = SCOPE_IDENTITY()", this.Adapter.InsertCommand.CommandText, tableName, columnName);
                // The output parameter is bound to the identity column, so its value maps onto
                // that column of the row.
                this.Adapter.InsertCommand.Parameters.Add(new SqlParameter("@Identity", SqlDbType.BigInt, 0, columnName) { Direction = ParameterDirection.Output });

                // A fresh adapter holding only the three commands. They come from the builder on
                // Adapter and carry its connection and transaction.
                SqlDataAdapter da = new SqlDataAdapter()
                {
                    DeleteCommand = this.Adapter.DeleteCommand,
                    InsertCommand = this.Adapter.InsertCommand,
                    UpdateCommand = this.Adapter.UpdateCommand
                };

                // Row order in Table decides statement order. An empty change set sends nothing.
                da.Update(this.Table);

                // Same commit rule as Update: commit only when asked and a transaction is open.
                if (this.OpenTransaction & withCommit)
                {
                    this.Commit();

                    this.OpenTransaction = false;
                }
            }

            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Recupera o comando de inserção sql gerado pelo database SQL.
        /// </summary>
        /// <returns>System.Data.SqlClient.SqlCommand</returns>
        public SqlCommand GetInsertCommand()
        {
            try
            {
                // A new builder is created on each call. Its commands follow the select text of
                // the current Adapter.
                this.Builder = new SqlCommandBuilder(this.Adapter);

                return this.Builder.GetInsertCommand();
            }
            catch (SqlException ex)
            {
                // Rolls back the session transaction before rethrowing.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Recupera o comando de atualização sql gerado pelo database SQL.
        /// - Altera os campos de acordo com a chave gerada na intrução sql do SqlCommand do objeto.
        /// </summary>
        /// <returns>System.Data.SqlClient.SqlCommand</returns>
        public SqlCommand GetUpdateCommand()
        {
            try
            {
                // UPDATE matches on the key and original values of the select, so the select needs
                // key information.
                this.Builder = new SqlCommandBuilder(this.Adapter);

                return this.Builder.GetUpdateCommand();
            }
            catch (SqlException ex)
            {
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Recupera o comando de exclusão sql gerado pelo database SQL.
        /// - Exclui os registros de acordo com a chave gerada na intrução sql do SqlCommand do objeto.
        /// </summary>
        /// <returns>System.Data.SqlClient.SqlCommand</returns>
        public SqlCommand GetDeleteCommand()
        {
            try
            {
                // DELETE matches on the key and original values, like the UPDATE command.
                this.Builder = new SqlCommandBuilder(this.Adapter);

                return this.Builder.GetDeleteCommand();
            }
            catch (SqlException ex)
            {
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Seta o comando de inserção sql no SqlCommand.
        /// </summary>
        public void SetInsertCommand(SqlCommand cmd)
        {
            try
            {
                // Replaces the adapter's INSERT. This takes effect on the next Update only if the
                // adapter has no builder regenerating it.
                this.Adapter.InsertCommand = cmd;
            }
            catch (SqlException ex)
            {
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Seta o comando de atualização sql no SqlCommand.
        /// </summary>
        public void SetUpdateCommand(SqlCommand cmd)
        {
            try
            {
                this.Adapter.UpdateCommand = cmd;
            }
            catch (SqlException ex)
            {
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Seta o comando de exclusão sql no SqlCommand.
        /// </summary>
        public void SetDeleteCommand(SqlCommand cmd)
        {
            try
            {
                this.Adapter.DeleteCommand = cmd;
            }
            catch (SqlException ex)
            {
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Executa o comando de manipulação de dados. Retorna o número de registros afetados.
        /// </summary>
        /// <param name="sql">Instrução SQL que não retornará resultado. Insert, Update Delete ou Stored Procedure sem resultado</param>
        /// <returns>Número de registros afetados.</returns>
        public int ExecuteNonQuery(string sql, List<SqlParameter> listParameters = null, CommandType commandType = CommandType.Text)
        {
            try
            {
                using (var command = new SqlCommand())
                {
                    // Uses the kept-open session connection, so Open must have been called. The
                    // command joins the session transaction when one is open.
                    command.Connection = this.Connection;
                    
                    if (this.OpenTransaction)
                    {
                        // Required whenever a transaction is pending on the connection; SqlClient
                        // rejects a command without it.
                        command.Transaction = this.Transaction;
                    }

                    command.CommandText = sql;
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
                        return command.ExecuteNonQuery();
                    }
                    finally
                    {
                        // Detaches the caller's parameters so they can be reused in another command.
                        command.Parameters.Clear();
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
        /// Executa o comando de manipulação de dados. Retorna o número de registros afetados.
        /// </summary>
        /// <param name="cmd">SqlCommand</param>
        /// <returns>Número de registros afetados.</returns>
        public int ExecuteNonQuery(SqlCommand cmd)
        {
            try
            {
                // The caller's cmd is rebound to the session connection and, below, to its
                // transaction.
                cmd.Connection = this.Connection;

                if (this.OpenTransaction)
                {
                    cmd.Transaction = this.Transaction;
                }

                return cmd.ExecuteNonQuery();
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
        /// <param name="sql">Instrução SQL.</param>
        /// <param name="listParameters">(Opcional) Lista de parametros para a instrução SQL. (Opcional)</param>
        /// <param name="commandType">Tipo de commando SQL.</param>
        /// <returns>Valor único de um campo do resultado do SQL.</returns>
        public object ExecuteScalar(string sql, List<SqlParameter> listParameters = null, CommandType commandType = CommandType.Text)
        {
            try
            {
                using (var command = new SqlCommand())
                {
                    command.Connection = this.Connection;

                    if (this.OpenTransaction)
                    {
                        command.Transaction = this.Transaction;
                    }

                    command.CommandText = sql;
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
                        // null for no rows, DBNull.Value for a SQL NULL.
                        return command.ExecuteScalar();
                    }
                    finally
                    {
                        command.Parameters.Clear();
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
        /// <param name="cmd">SqlCommand</param>
        /// <returns>Valor único de um campo do resultado do SQL.</returns>
        public object ExecuteScalar(SqlCommand cmd)
        {
            try
            {
                cmd.Connection = this.Connection;

                if (this.OpenTransaction)
                {
                    cmd.Transaction = this.Transaction;
                }

                return cmd.ExecuteScalar();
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
        /// <param name="listParameters">(Opcional) Lista de parametros para a instrução SQL. (Opcional)</param>
        /// <param name="commandType">Tipo de commando SQL.</param>
        /// <returns>Fatatable com o resultado do SQL.</returns>
        public DataTable ExecuteDataTable(string sql, List<SqlParameter> listParameters = null, CommandType commandType = CommandType.Text)
        {
            try
            {
                using (var command = new SqlCommand())
                {
                    command.Connection = this.Connection;

                    if (this.OpenTransaction)
                    {
                        command.Transaction = this.Transaction;
                    }

                    command.CommandText = sql;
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
                                // Runs on the open session connection, which Fill leaves open.
                                sqlda.Fill(dt);
                            }
                            finally
                            {
                                command.Parameters.Clear();
                            }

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
        /// Executa o comando SQL que retorna um DataTable.
        /// </summary>
        /// <param name="cmd">SqlCommand</param>
        /// <returns>Fatatable com o resultado do SQL.</returns>
        public DataTable ExecuteDataTable(SqlCommand cmd)
        {
            try
            {
                cmd.Connection = this.Connection;

                if (this.OpenTransaction)
                {
                    cmd.Transaction = this.Transaction;
                }

                using (var sqlda = new SqlDataAdapter(cmd))
                {
                    using (var dt = new DataTable())
                    {
                        sqlda.Fill(dt);

                        return dt;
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
        /// Inicia a transação de dados na base de dados. Iniciar antes de inserir, atualizar ou excluir dados.
        /// </summary>
        public void BeginTransaction()
        {
            try
            {
                // Only one transaction per session. Calling again keeps the current one and just
                // rebinds Command to it.
                if (!this.OpenTransaction)
                {
                    // "GarvaVikData" is the transaction's name on the server.
                    this.Transaction = this.Connection.BeginTransaction("GarvaVikData");
                }

                // Keeps the shared Command in step with the session transaction for the
                // string-based Fill and FillSchema overloads.
                this.Command.Transaction = this.Transaction;

                this.OpenTransaction = true;
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Confirma a transação de dados na base de dados.
        /// </summary>
        public void Commit()
        {
            try
            {
                if (this.OpenTransaction)
                {
                    // After Commit the SqlTransaction can't be reused. OpenTransaction is cleared
                    // so the next BeginTransaction creates a new one.
                    this.Transaction.Commit();

                    this.OpenTransaction = false;
                }
            }
            catch (SqlException ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
            }
            catch (Exception ex)
            {
                // Desfaz o executado em caso de erro inesperado.
                this.Rollback(true);

                throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
            }
        }

        /// <summary>
        /// Cancela a transação de dados na base de dados.
        /// </summary>
        public void Rollback(bool withError = true)
        {
            try
            {
                if (this.OpenTransaction)
                {
                    // Clears the flag only after a successful rollback. If the rollback throws,
                    // the flag stays set.
                    this.Transaction.Rollback();

                    this.OpenTransaction = false;
                }
            }
            catch (SqlException ex)
            {
                // Repassa o erro somente se solicitado.
                if (withError)
                {
                    throw new GarvaVikException(GarvaVikType.UNDEFINED, ex.ToString(), ex);
                }
            }
            catch (Exception ex)
            {
                // Repassa o erro somente se solicitado.
                if (withError)
                {
                    throw new EvbevioAppException(EvbevioAppType.UNDEFINED, ex.ToString(), ex);
                }
            }
        }

        /// <summary>
        /// Encerra a connection e dispoe dos objetos.
        /// </summary>
        public void Dispose()
        {
            // Encerra a conexão, caso esteja aberta.
            this.Close();

            // Dispoe do objeto DataTable.
            try { this.Table.Dispose(); }
            catch (Exception) { }
            
            // Dispoe do objeto SQLConnection.
            try { this.Connection.Dispose(); }
            catch (Exception) { }
            
            // Dispoe do objeto SqlAdaptert.
            try { this.Adapter.Dispose(); }
            catch (Exception) { }

            // Dispoe da objeto SQLCommand.
            try { this.Command.Dispose(); }
            catch (Exception) { }

            // Dispoe do objeto SQLCommandBuilder.
            try { this.Builder.Dispose(); }
            catch (Exception) { }
            
            // Dispoe do objeto Transaction
            if (this.OpenTransaction)
            {
                // Reached only when the transaction was still open after Close.
                this.Transaction.Dispose();
                
                // Keeps the flag consistent with the disposed transaction.
                this.OpenTransaction = false;
            }

            // deixa o objeto disposed.
            GC.SuppressFinalize(this);
        }
    }
}
