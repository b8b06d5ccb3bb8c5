/*
 * Runs the catalogue import jobs of XWaffeKatalog against a live SQL Server whose connection
 * string comes from CALRADOR_SQL, feeding them genericode code lists written into a temporary
 * folder. xUnit builds a new instance for each test, so the constructor creates a fresh folder and
 * runs UpdateDatabase before every test, and Dispose deletes the folder with its files. Results
 * are read back with plain SELECTs through GarvaVikCommand.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using CALRADOR.Shared.GARVAVIK;
using Xunit;

namespace Calrador.Sage.IxsaTor.XWaffeKatalogImport.Tests
{
    /// <summary>
    /// The catalogue jobs against the SQL Server stand-in (stubs/SqlServer), reached through CALRADOR_SQL.
    /// </summary>
    public class XWaffeKatalogTests : IDisposable
    {
        /// <summary>
        /// A new GUID per instance gives each test its own folder, so files from one test never
        /// reach another.
        /// </summary>
        private readonly string _dir = Path.Combine(Path.GetTempPath(), "xw" + Guid.NewGuid().ToString("N"));

        private static string Sql
        {
            get
            {
                // Read on every access, so a missing variable fails the first test that touches
                // SQL with this message instead of passing a null connection string on.
                string cs = Environment.GetEnvironmentVariable("CALRADOR_SQL");
                if (string.IsNullOrWhiteSpace(cs))
                    throw new InvalidOperationException("CALRADOR_SQL is not set: start the SQL Server stand-in (stubs/SqlServer/start.sh) and set CALRADOR_SQL to its connection string.");
                return cs;
            }
        }

        public XWaffeKatalogTests()
        {
            Directory.CreateDirectory(_dir);
            // The tables queried below must exist before any import runs; a false result fails the
            // constructor and with it the test.
            Assert.True(new XWaffeKatalog(string.Empty).UpdateDatabase(Sql));
        }

        public void Dispose() => Directory.Delete(_dir, true);

        /// <summary>
        /// Each row array is a flat list of column/value pairs. For example, { "code", "01",
        /// "codename", "Altcode" } gives two Value elements with ColumnRef code and codename. An
        /// odd last element is dropped because the range stops at Length / 2. Values go into the
        /// XML unescaped.
        /// </summary>
        private static string CodeList(string shortName, string version, params string[][] rows)
        {
            string sRows = string.Concat(rows.Select(r => "<Row>" + string.Concat(Enumerable.Range(0, r.Length / 2)
                .Select(i => "<Value ColumnRef=\"" + r[2 * i] + "\"><SimpleValue>" + r[2 * i + 1] + "</SimpleValue></Value>")) + "</Row>"));
            return "<?xml version=\"1.0\" encoding=\"UTF-8\"?><gc:CodeList xmlns:gc=\"http://docs.oasis-open.org/codelist/ns/genericode/1.0/\">"
                + "<Identification><ShortName>" + shortName + "</ShortName><Version>" + version + "</Version></Identification>"
                + "<SimpleCodeList>" + sRows + "</SimpleCodeList></gc:CodeList>";
        }

        private static DataTable Query(string sql)
        {
            using (var cmd = new GarvaVikCommand(Sql))
                return cmd.ExecuteDataTable(sql);
        }

        [Fact]
        public void ImportStaatCode_ReplacesTheTableAndSkipsRowsWithoutKey()
        {
            string file = Path.Combine(_dir, "Tabelle_Staat.xml");
            // The three rows use lowercase column names, other spellings of the columns, and no
            // key column at all. The assertions expect only the first two rows to land.
            File.WriteAllText(file, CodeList("staat", "2024-08-01",
                new[] { "schluessel-staat", "121", "suchbegriff", "Albanien", "iso-2", "AL" },
                new[] { "DESTATIS_Schluessel_Gebiet", "129", "Suchbegriff", "Frankreich", "ISO_3", "FRA" },
                new[] { "suchbegriff", "ohne Schlüssel" }));
            var kat = new XWaffeKatalog(string.Empty);

            // Importing the same file twice must replace the table, not append to it: afterwards
            // only 121 and 129 are left.
            Assert.True(kat.ImportStaatCode(Sql, file));
            Assert.True(kat.ImportStaatCode(Sql, file));

            DataTable dt = Query("SELECT * FROM XWaffeStaatCode ORDER BY StaatCode");
            Assert.Equal(new[] { "121", "129" }, dt.Rows.Cast<DataRow>().Select(r => (string)r["StaatCode"]));
            Assert.Equal("Frankreich", dt.Rows[1]["Staatsname"]);
            Assert.Equal("FRA", dt.Rows[1]["ISO_3"]);
            // The version comes from the list's Identification, not from a row, so every row
            // carries it.
            Assert.Equal("2024-08-01", dt.Rows[0]["Version"]);
            // Assert.Throws demands exactly Exception, so a more specific exception type from the
            // import would fail this check.
            Assert.Throws<Exception>(() => kat.ImportStaatCode(Sql, Path.Combine(_dir, "fehlt.xml")));
        }

        [Fact]
        public void Import_LoadsEachListAndReplacesAnEarlierImport()
        {
            // The random suffix keeps these rows apart from other runs on the same database,
            // because the query filters on xw_ShortName.
            string shortName = "waffenart" + Guid.NewGuid().ToString("N").Substring(0, 6);
            // The note is 250 'b' characters inside quotes. The assertion expects 200 'b'
            // characters, so the import must drop the quotes and cut the text to 200.
            File.WriteAllText(Path.Combine(_dir, "liste.xml"), CodeList(shortName, "1.0",
                new[] { "code", "01", "codename", "Altcode", "Bemerkung", "\"" + new string('b', 250) + "\"" }));
            Assert.True(new XWaffeKatalog(_dir).import(Sql));
            string sql = "SELECT * FROM XWaffeKatalog WHERE xw_ShortName = '" + shortName + "' ORDER BY xw_Code";
            Assert.Equal(new string('b', 200), Query(sql).Rows[0]["xw_Bemerkung"]);

            // Overwrites the same file with version 2.0, capitalised column names and a day-first
            // date. The earlier row 01 must vanish, leaving only codes 10 and 20.
            File.WriteAllText(Path.Combine(_dir, "liste.xml"), CodeList(shortName, "2.0",
                new[] { "Code", "10", "Codename", "Langwaffe", "letzte_Änderung", "31.10.2023" },
                new[] { "code", "20", "Einordnung", "Kurzwaffe" }));
            Assert.True(new XWaffeKatalog(_dir).import(Sql));

            DataTable dt = Query(sql);
            Assert.Equal(2, dt.Rows.Count);
            Assert.Equal("2.0", dt.Rows[0]["xw_Version"]);
            Assert.Equal("Langwaffe", dt.Rows[0]["xw_CodeName"]);
            // "31.10.2023" is expected to arrive as a DateTime for 31 October 2023.
            Assert.Equal(new DateTime(2023, 10, 31), dt.Rows[0]["xw_LetzteAenderung"]);
            Assert.Equal("Kurzwaffe", dt.Rows[1]["xw_Einordnung"]);

            // A folder that does not exist must throw plain Exception, not return false.
            Assert.Throws<Exception>(() => new XWaffeKatalog(Path.Combine(_dir, "fehlt")).import(Sql));
        }
    }
}
