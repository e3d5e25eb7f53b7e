/*
 * Adds name-based overloads of the DbDataReader column getters, plus Field and FieldAsync helpers
 * that turn a database null into default(T). Each name overload resolves the column with
 * GetOrdinal and then calls the reader's own ordinal method, so it behaves like that method. Field
 * and FieldAsync check IsDBNull before GetFieldValue, so the typed read never sees a null column.
 * FieldAsync runs synchronously and returns an already finished task.
 */
using System;
using System.Data.Common;
using System.IO;
using System.Threading;
using System.Threading.Tasks;

namespace Zennodex.Extensions
{
    public static class DataReaderExtensions
    {
        /// <summary>
        /// A null column gives default(T): null for reference or Nullable types, and zero or false
        /// for value types. For an int column holding NULL, Field&lt;int&gt; returns 0 and
        /// Field&lt;int?&gt; returns null.
        /// </summary>
        public static T Field<T>(this DbDataReader source, int ordinal)
        {
            return
                source.IsDBNull(ordinal) ?
                    default(T) :
                    source.GetFieldValue<T>(ordinal);
        }

        /// <summary>
        /// GetOrdinal runs on every call. In a loop over many rows, resolve the ordinal once and
        /// use the int overload.
        /// </summary>
        public static T Field<T>(this DbDataReader source, string name)
        {
            return source.Field<T>(source.GetOrdinal(name));
        }

        /// <summary>
        /// Passes CancellationToken.None, so the cancellation check in the full overload never
        /// fires.
        /// </summary>
        public static Task<T> FieldAsync<T>(this DbDataReader source, int ordinal)
        {
            return source.FieldAsync<T>(ordinal, CancellationToken.None);
        }

        public static Task<T> FieldAsync<T>(this DbDataReader source, string name)
        {
            return source.FieldAsync<T>(name, CancellationToken.None);
        }

        /// <summary>
        /// The value is read synchronously. The task is always complete when returned, whether
        /// canceled, holding the value, or faulted.
        /// </summary>
        public static Task<T> FieldAsync<T>(
            this DbDataReader source,
            int ordinal,
            CancellationToken cancellationToken)
        {
            // The token is checked only once, before the read. Cancelling after this point has no
            // effect.
            if (cancellationToken.IsCancellationRequested)
                return Task.FromCanceled<T>(cancellationToken);

            // Exceptions from IsDBNull or GetFieldValue, such as a bad cast or ordinal, are caught
            // and stored in a faulted task. The caller sees them on await, not at the call.
            try
            {
                return
                    source.IsDBNull(ordinal) ?
                        Task.FromResult<T>(default(T)) :
                        Task.FromResult<T>(source.GetFieldValue<T>(ordinal));
            }
            catch (Exception ex)
            {
                return Task.FromException<T>(ex);
            }
        }

        /// <summary>
        /// GetOrdinal runs outside the try in the ordinal overload. A lookup failure is therefore
        /// thrown to the caller directly instead of being returned as a faulted task.
        /// </summary>
        public static Task<T> FieldAsync<T>(
            this DbDataReader source,
            string name,
            CancellationToken cancellationToken)
        {
            return source.FieldAsync<T>(source.GetOrdinal(name), cancellationToken);
        }

        /// <summary>
        /// C# picks these extensions only when the argument is a string. The reader's instance
        /// methods take an int ordinal, so the two never clash.
        /// </summary>
        public static bool GetBoolean(this DbDataReader source, string name)
        {
            return source.GetBoolean(source.GetOrdinal(name));
        }

        public static byte GetByte(this DbDataReader source, string name)
        {
            return source.GetByte(source.GetOrdinal(name));
        }

        /// <summary>
        /// The offsets and length go to the reader's ordinal GetBytes unchanged. Reading in chunks
        /// means calling again with dataOffset advanced by the count returned.
        /// </summary>
        public static long GetBytes(
            this DbDataReader source,
            string name,
            long dataOffset,
            byte[] buffer,
            int bufferOffset,
            int length)
        {
            return source.GetBytes(source.GetOrdinal(name), dataOffset, buffer, bufferOffset, length);
        }

        public static char GetChar(this DbDataReader source, string name)
        {
            return source.GetChar(source.GetOrdinal(name));
        }

        public static long GetChars(
            this DbDataReader source,
            string name,
            long dataOffset,
            char[] buffer,
            int bufferOffset,
            int length)
        {
            return source.GetChars(source.GetOrdinal(name), dataOffset, buffer, bufferOffset, length);
        }

        public static DbDataReader GetData(this DbDataReader source, string name)
        {
            return source.GetData(source.GetOrdinal(name));
        }

        public static string GetDataTypeName(this DbDataReader source, string name)
        {
            return source.GetDataTypeName(source.GetOrdinal(name));
        }

        public static DateTime GetDateTime(this DbDataReader source, string name)
        {
            return source.GetDateTime(source.GetOrdinal(name));
        }

        public static decimal GetDecimal(this DbDataReader source, string name)
        {
            return source.GetDecimal(source.GetOrdinal(name));
        }

        public static double GetDouble(this DbDataReader source, string name)
        {
            return source.GetDouble(source.GetOrdinal(name));
        }

        public static Type GetFieldType(this DbDataReader source, string name)
        {
            return source.GetFieldType(source.GetOrdinal(name));
        }

        /// <summary>
        /// Unlike Field, this does no null check. A database null reaches the reader's
        /// GetFieldValue&lt;T&gt; as is.
        /// </summary>
        public static T GetFieldValue<T>(this DbDataReader source, string name)
        {
            return source.GetFieldValue<T>(source.GetOrdinal(name));
        }

        /// <summary>
        /// Defers to the reader's own async GetFieldValueAsync, unlike FieldAsync, which reads
        /// synchronously. The ordinal lookup itself still runs synchronously first.
        /// </summary>
        public static Task<T> GetFieldValueAsync<T>(this DbDataReader source, string name)
        {
            return source.GetFieldValueAsync<T>(source.GetOrdinal(name));
        }

        public static Task<T> GetFieldValueAsync<T>(
            this DbDataReader source,
            string name,
            CancellationToken cancellationToken)
        {
            return source.GetFieldValueAsync<T>(source.GetOrdinal(name), cancellationToken);
        }

        public static float GetFloat(this DbDataReader source, string name)
        {
            return source.GetFloat(source.GetOrdinal(name));
        }

        public static Guid GetGuid(this DbDataReader source, string name)
        {
            return source.GetGuid(source.GetOrdinal(name));
        }

        public static short GetInt16(this DbDataReader source, string name)
        {
            return source.GetInt16(source.GetOrdinal(name));
        }

        public static int GetInt32(this DbDataReader source, string name)
        {
            return source.GetInt32(source.GetOrdinal(name));
        }

        public static long GetInt64(this DbDataReader source, string name)
        {
            return source.GetInt64(source.GetOrdinal(name));
        }

        public static Type GetProviderSpecificFieldType(this DbDataReader source, string name)
        {
            return source.GetProviderSpecificFieldType(source.GetOrdinal(name));
        }

        public static object GetProviderSpecificValue(this DbDataReader source, string name)
        {
            return source.GetProviderSpecificValue(source.GetOrdinal(name));
        }

        /// <summary>
        /// Returns the reader's stream for the column. It is used like a stream from the ordinal
        /// overload.
        /// </summary>
        public static Stream GetStream(this DbDataReader source, string name)
        {
            return source.GetStream(source.GetOrdinal(name));
        }

        public static string GetString(this DbDataReader source, string name)
        {
            return source.GetString(source.GetOrdinal(name));
        }

        public static TextReader GetTextReader(this DbDataReader source, string name)
        {
            return source.GetTextReader(source.GetOrdinal(name));
        }

        /// <summary>
        /// The result is boxed. A database null comes back as the reader's null value, not as null.
        /// </summary>
        public static object GetValue(this DbDataReader source, string name)
        {
            return source.GetValue(source.GetOrdinal(name));
        }

        /// <summary>
        /// Together with a typed getter, this looks up the name twice. Field&lt;T&gt; avoids that
        /// by resolving the ordinal once.
        /// </summary>
        public static bool IsDBNull(this DbDataReader source, string name)
        {
            return source.IsDBNull(source.GetOrdinal(name));
        }

        public static Task<bool> IsDBNullAsync(this DbDataReader source, string name)
        {
            return source.IsDBNullAsync(source.GetOrdinal(name));
        }

        /// <summary>
        /// The token goes to the reader's IsDBNullAsync, but the GetOrdinal lookup before it cannot
        /// be cancelled.
        /// </summary>
        public static Task<bool> IsDBNullAsync(
            this DbDataReader source,
            string name,
            CancellationToken cancellationToken)
        {
            return source.IsDBNullAsync(source.GetOrdinal(name), cancellationToken);
        }
    }
}
