/*
 * Builds a one-row DataTable with one column per primitive type plus a null, and reads it through
 * a DbDataReader. The tests check the by-name accessors, the null-aware Field helpers, and how the
 * asynchronous helpers report cancellation and errors. Each test gets a fresh reader that is
 * already on the row, and disposes it in a using block.
 */
using System;
using System.Data;
using System.Data.Common;
using System.IO;
using System.Threading;
using System.Threading.Tasks;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class DataReaderExtensionsTests
    {
        /// <summary>
        /// Read is called once here, so callers can use the accessors at once. The Note column
        /// holds DBNull and serves every null case below.
        /// </summary>
        private static DbDataReader Reader()
        {
            var table = new DataTable();
            table.Columns.Add("Flag", typeof(bool));
            table.Columns.Add("Small", typeof(byte));
            table.Columns.Add("Letter", typeof(char));
            table.Columns.Add("When", typeof(DateTime));
            table.Columns.Add("Price", typeof(decimal));
            table.Columns.Add("Ratio", typeof(double));
            table.Columns.Add("Part", typeof(float));
            table.Columns.Add("Key", typeof(Guid));
            table.Columns.Add("Short", typeof(short));
            table.Columns.Add("Id", typeof(int));
            table.Columns.Add("Long", typeof(long));
            table.Columns.Add("Name", typeof(string));
            table.Columns.Add("Note", typeof(string));
            table.Rows.Add(true, (byte)7, 'x', new DateTime(2026, 12, 15), 2.5m, 0.5, 0.25f, Guid.Empty, (short)-3, 42, 5000000000L, "Ada", DBNull.Value);
            var reader = table.CreateDataReader();
            reader.Read();
            return reader;
        }

        [Fact]
        public async Task ColumnsAreReadByName()
        {
            using (var reader = Reader())
            {
                // Each typed getter finds its column by name. A name that is not in the table must
                // raise ArgumentException rather than return a default.
                Assert.True(reader.GetBoolean("Flag"));
                Assert.Equal(7, reader.GetByte("Small"));
                Assert.Equal('x', reader.GetChar("Letter"));
                Assert.Equal(new DateTime(2026, 12, 15), reader.GetDateTime("When"));
                Assert.Equal(2.5m, reader.GetDecimal("Price"));
                Assert.Equal(0.5, reader.GetDouble("Ratio"));
                Assert.Equal(0.25f, reader.GetFloat("Part"));
                Assert.Equal(Guid.Empty, reader.GetGuid("Key"));
                Assert.Equal(-3, reader.GetInt16("Short"));
                Assert.Equal(42, reader.GetInt32("Id"));
                Assert.Equal(5000000000L, reader.GetInt64("Long"));
                Assert.Equal("Ada", reader.GetString("Name"));
                Assert.Equal("Ada", reader.GetValue("Name"));
                Assert.Equal("Ada", reader.GetFieldValue<string>("Name"));
                Assert.Equal("Ada", await reader.GetFieldValueAsync<string>("Name"));
                // GetFieldType returns the column's declared CLR type, which is int for Id.
                Assert.Equal(typeof(int), reader.GetFieldType("Id"));
                Assert.True(reader.IsDBNull("Note"));
                Assert.False(await reader.IsDBNullAsync("Name"));
                Assert.Throws<ArgumentException>(() => reader.GetInt32("Missing"));
            }
        }

        [Fact]
        public async Task FieldTurnsDatabaseNullIntoDefault()
        {
            using (var reader = Reader())
            {
                // Field returns the stored value, or the type's default when the column holds
                // DBNull, so a string or a nullable int comes back null. Both the name and the
                // ordinal overloads are covered, synchronously and asynchronously.
                Assert.Equal(42, reader.Field<int>("Id"));
                Assert.Null(reader.Field<string>("Note"));
                Assert.Null(reader.Field<int?>(reader.GetOrdinal("Note")));
                Assert.Equal("Ada", await reader.FieldAsync<string>("Name"));
                Assert.Null(await reader.FieldAsync<string>("Note"));
                Assert.Null(await reader.FieldAsync<string>(reader.GetOrdinal("Note")));
            }
        }

        [Fact]
        public void FieldAsyncPutsErrorsAndCancellationIntoTheTask()
        {
            using (var reader = Reader())
            {
                // An already cancelled token yields a cancelled task rather than an exception.
                // Reading the string column as int, or asking for ordinal 99 of only 13 columns,
                // yields a faulted task. An unknown column name still throws straight away, even
                // with a cancelled token, so the name is looked up before any task exists.
                var cancelled = new CancellationToken(true);
                Assert.True(reader.FieldAsync<int>("Id", cancelled).IsCanceled);
                Assert.True(reader.FieldAsync<int>(reader.GetOrdinal("Id"), cancelled).IsCanceled);
                Assert.True(reader.FieldAsync<int>("Name", CancellationToken.None).IsFaulted);
                Assert.True(reader.FieldAsync<int>(99).IsFaulted);
                Assert.IsType<ArgumentException>(Record.Exception(() => { reader.FieldAsync<int>("Missing", cancelled); }));
            }
        }
    }
}
