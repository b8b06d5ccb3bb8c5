/*
 * Exercises GarvaVikData and GarvaVikCommand against a live SQL Server. The tests cover filling
 * and updating a DataTable, rollback and commit-on-close of a session, wrapping of SQL errors,
 * reuse of parameter lists after a failure, and building of connection strings. Each test instance
 * creates its own table in the constructor and drops it in Dispose. Count reads through a separate
 * GarvaVikCommand, so it sees only what a session left behind after Close.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using CALRADOR.Shared.EvbevioException.Enums;
using CALRADOR.Shared.EvbevioException.Exceptions;
using Xunit;

namespace CALRADOR.Shared.GARVAVIK.Tests
{
    public class GarvaVikDataTests : IDisposable
    {
        /// <summary>
        /// Eight hex characters of a GUID give each instance its own table name, so rows of one
        /// test never show up in another.
        /// </summary>
        private readonly string _table = "GvTest" + Guid.NewGuid().ToString("N").Substring(0, 8);

        public GarvaVikDataTests()
        {
            // The primary key gives each row an identity, which the update test relies on when it
            // changes and deletes rows that were filled earlier.
            using (var cmd = new GarvaVikCommand(SqlStandIn.ConnectionString))
                cmd.ExecuteNonQuery("CREATE TABLE " + _table + " (id INT IDENTITY(1,1) NOT NULL PRIMARY KEY, name NVARCHAR(50) NULL)");
        }

        public void Dispose()
        {
            using (var cmd = new GarvaVikCommand(SqlStandIn.ConnectionString))
                cmd.ExecuteNonQuery("DROP TABLE " + _table);
        }

        private int Count(string name)
        {
            // SqlParameter infers NVarChar from the string, so names such as Büchse are compared
            // as Unicode text.
            using (var cmd = new GarvaVikCommand(SqlStandIn.ConnectionString))
                return Convert.ToInt32(cmd.ExecuteScalar("SELECT COUNT(*) FROM " + _table + " WHERE name = @name",
                    new List<SqlParameter> { new SqlParameter("@name", name) }));
        }

        private int Insert(GarvaVikData db, string name)
        {
            // Returns the affected row count, which is 1 for each insert.
            return db.ExecuteNonQuery("INSERT INTO " + _table + " (name) VALUES (@name)",
                new List<SqlParameter> { new SqlParameter("@name", name) });
        }

        [Fact]
        public void FillAndUpdate_InsertChangeAndDeleteRows_AsTheCatalogImportDoes()
        {
            using (var db = new GarvaVikData(SqlStandIn.ConnectionString))
            {
                db.Open(true, false);
                // "where 1 = 2" yields no rows but the full schema, so NewRow has the name column.
                // The id is left for IDENTITY to assign.
                db.Fill("select * from " + _table + " where 1 = 2", true);
                foreach (string name in new[] { "Büchse", "Flinte" })
                {
                    var row = db.Table.NewRow();
                    row["name"] = name;
                    db.Table.Rows.Add(row);
                }
                // Writes the two added rows. Close comes after Update, and only then does Count
                // check the result from another connection.
                db.Update(true);
                db.Close();
            }
            Assert.Equal(1, Count("Büchse"));

            using (var db = new GarvaVikData(SqlStandIn.ConnectionString))
            {
                db.Open(true, false);
                // Sorted by name, Büchse comes before Flinte. Rows[0] therefore becomes Pistole
                // and Rows[1] (Flinte) is deleted, which the assertions confirm.
                db.Fill("select * from " + _table + " order by name", true);
                db.Table.Rows[0]["name"] = "Pistole";
                db.Table.Rows[1].Delete();
                db.Update(true);
                db.Close();
            }
            Assert.Equal(1, Count("Pistole"));
            Assert.Equal(0, Count("Büchse") + Count("Flinte"));
        }

        [Fact]
        public void Transaction_RollbackUndoesAndCloseCommits()
        {
            using (var db = new GarvaVikData(SqlStandIn.ConnectionString))
            {
                db.Open();
                Assert.Equal(1, Insert(db, "rolled back"));
                // Rollback discards the insert made since Open, and the count of 0 afterwards
                // proves it.
                db.Rollback();
                db.Close();
            }
            Assert.Equal(0, Count("rolled back"));

            using (var db = new GarvaVikData(SqlStandIn.ConnectionString))
            {
                db.Open();
                Insert(db, "kept");
                // No Rollback here: Close is expected to commit, so "kept" is counted once
                // afterwards.
                db.Close();
            }
            Assert.Equal(1, Count("kept"));
        }

        [Fact]
        public void FailedFill_ThrowsGarvaVikExceptionAndRollsBackTheSession()
        {
            using (var db = new GarvaVikData(SqlStandIn.ConnectionString))
            {
                db.Open();
                Insert(db, "lost");
                // A failed Fill inside a session must surface as a GarvaVikException of type
                // UNDEFINED wrapping the SqlException. It must also roll back the earlier insert,
                // since "lost" is counted as 0 afterwards.
                var ex = Assert.Throws<GarvaVikException>(() => db.Fill("select * from NoSuchTable" + _table));
                Assert.Equal(GarvaVikType.UNDEFINED, ex.Type);
                Assert.IsType<SqlException>(ex.InnerException);
                db.Close();
            }
            Assert.Equal(0, Count("lost"));
        }

        [Fact]
        public void FailedCommand_LeavesTheParameterListFreeForARetry()
        {
            // The same list is reused after a failed call. A SqlParameter can belong to only one
            // parameter collection at a time, so the retries succeed only if the failed call
            // released the parameters.
            var parameters = new List<SqlParameter> { new SqlParameter("@name", "retried") };
            using (var cmd = new GarvaVikCommand(SqlStandIn.ConnectionString))
            {
                // The second call on the same command must then succeed with the very same
                // parameter objects.
                Assert.Throws<GarvaVikException>(() => cmd.ExecuteNonQuery("INSERT INTO NoSuchTable" + _table + " (name) VALUES (@name)", parameters));
                Assert.Equal(1, cmd.ExecuteNonQuery("INSERT INTO " + _table + " (name) VALUES (@name)", parameters));
            }
            using (var db = new GarvaVikData(SqlStandIn.ConnectionString))
            {
                db.Open(false, false);
                Assert.Throws<GarvaVikException>(() => db.ExecuteScalar("SELECT COUNT(*) FROM NoSuchTable" + _table + " WHERE name = @name", parameters));
                Assert.Equal(1, Convert.ToInt32(db.ExecuteScalar("SELECT COUNT(*) FROM " + _table + " WHERE name = @name", parameters)));
                db.Close();
            }
        }

        [Fact]
        public void Constructor_TagsAppNameAndRefusesAnUnreachableServer()
        {
            // A foreign Application Name is put in first. The constructor must replace it with a
            // non-empty name of its own.
            var builder = new SqlConnectionStringBuilder(SqlStandIn.ConnectionString) { ApplicationName = "Fremd" };
            using (var db = new GarvaVikData(builder.ConnectionString))
            {
                var tagged = new SqlConnectionStringBuilder(db.ConnectionString);
                Assert.NotEqual("Fremd", tagged.ApplicationName);
                Assert.False(string.IsNullOrEmpty(tagged.ApplicationName));
            }

            // Port 1 on the loopback address with a two-second timeout makes the constructor's
            // probe connection fail quickly. The failure is expected as type Connection.
            builder.DataSource = "127.0.0.1,1";
            builder.ConnectTimeout = 2;
            var ex = Assert.Throws<GarvaVikException>(() => new GarvaVikData(builder.ConnectionString));
            Assert.Equal(GarvaVikType.Connection, ex.Type);
        }

        [Fact]
        public void ServerLogin_KeepsAUserNamedLikeApplicationAndAPasswordWithSemicolonAndEquals()
        {
            var standIn = new SqlConnectionStringBuilder(SqlStandIn.ConnectionString);
            // The user name contains "application", and the password holds both ';' and '='. The
            // assertions expect both to survive intact in the built connection string and still
            // allow a login.
            using (var cmd = new GarvaVikCommand(standIn.DataSource, standIn.InitialCatalog, "webapplication", "Ge;heim=1"))
            {
                var login = new SqlConnectionStringBuilder(cmd.ConnectionString);
                Assert.Equal("webapplication Ge;heim=1", login.UserID + " " + login.Password);
                Assert.Equal(1, Convert.ToInt32(cmd.ExecuteScalar("SELECT 1")));
            }
        }
    }
}
