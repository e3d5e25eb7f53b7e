/*
 * Extension methods on string that split text into lines or pieces, title-case it under a chosen
 * culture, and cut substrings whose bounds are clamped instead of rejected. Other methods test for
 * characters or substrings, convert text in bases 2, 8, 10 and 16 to integers, and report whether
 * text parses as various numeric, Guid, date and time types. Most overloads forward to a fuller
 * overload or directly to a framework call, so argument checks and exceptions come from String,
 * Convert or the types' TryParse methods. The piece splitters build on MidSubstring and Substring.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Numerics;
using Microsoft.VisualBasic.CompilerServices;

namespace Zennodex.Extensions
{
    /// <summary>
    /// StandardModule marks the class as a Visual Basic module, so Visual Basic callers can use its
    /// members without qualifying them by the class name.
    /// </summary>
    [StandardModule()]
    public static class StringExtensions
    {
        /// <summary>
        /// StringSplitOptions.None keeps empty entries, so blank lines and a trailing line break
        /// produce empty strings; "a\n\nb\n" gives "a", "", "b", "".
        /// </summary>
        public static string[] ToLines(this string source)
        {
            return ToLines(source, StringSplitOptions.None);
        }

        /// <summary>
        /// "\r\n" is listed before "\r" and "\n" because Split tries separators in array order at
        /// each position, so a Windows line ending counts as one break instead of two with an empty
        /// line between.
        /// </summary>
        public static string[] ToLines(this string source, StringSplitOptions options)
        {
            return source.Split(new[] { "\r\n", "\r", "\n" }, options);
        }

        /// <summary>
        /// count caps the number of elements, and the last element keeps the rest of the text
        /// unsplit, line breaks included; "a\nb\nc" with count 2 gives "a" and "b\nc".
        /// </summary>
        public static string[] ToLines(this string source, int count, StringSplitOptions options)
        {
            return source.Split(new[] { "\r\n", "\r", "\n" }, count, options);
        }

        /// <summary>
        /// The result depends on the current thread culture; the invariant variants below give the
        /// same output on every machine.
        /// </summary>
        public static string ToTitle(this string source)
        {
            return ToTitle(source, CultureInfo.CurrentCulture);
        }

        public static string ToTitle(this string source, bool convertAcronyms)
        {
            return ToTitle(source, CultureInfo.CurrentCulture, convertAcronyms);
        }

        public static string ToTitle(this string source, CultureInfo culture)
        {
            return ToTitle(source, culture, false);
        }

        /// <summary>
        /// ToTitleCase leaves words written wholly in capitals unchanged, treating them as
        /// acronyms, so lowercasing first lets them be title-cased too: "NASA rocket" gives "NASA
        /// Rocket" without conversion and "Nasa Rocket" with it.
        /// </summary>
        public static string ToTitle(this string source, CultureInfo culture, bool convertAcronyms)
        {
            return culture.TextInfo.ToTitleCase(convertAcronyms ? source.ToLower(culture) : source);
        }

        public static string ToTitleInvariant(this string source)
        {
            return ToTitle(source, CultureInfo.InvariantCulture);
        }

        public static string ToTitleInvariant(this string source, bool convertAcronyms)
        {
            return ToTitle(source, CultureInfo.InvariantCulture, convertAcronyms);
        }

        /// <summary>
        /// A length beyond the string returns the whole string, and a negative length returns an
        /// empty string.
        /// </summary>
        public static string LeftSubstring(this string source, int length)
        {
            return MidSubstring(source, 0, length);
        }

        /// <summary>
        /// Never throws for out-of-range numbers: startIndex is clamped to 0..Length and then
        /// length to what remains after it. For "hello", start 3 and length 10 become 3 and 2,
        /// giving "lo". A negative start is moved to 0 without shortening length, so start -2 and
        /// length 3 give "hel".
        /// </summary>
        public static string MidSubstring(this string source, int startIndex, int length)
        {
            startIndex = Math.Min(Math.Max(startIndex, 0), source.Length);
            length = Math.Min(Math.Max(length, 0), source.Length - startIndex);
            return source.Substring(startIndex, length);
        }

        /// <summary>
        /// The start is Length minus length, with the subtraction checked so an extreme length
        /// throws OverflowException. For "hello", length 2 starts at 3 and gives "lo"; length 10
        /// starts at -5, which clamps to the whole string; length -1 starts at 6, which clamps to
        /// an empty string.
        /// </summary>
        public static string RightSubstring(this string source, int length)
        {
            return MidSubstring(source, checked(source.Length - length), length);
        }

        public static string[] SubstringsByLength(this string source, int length)
        {
            if (source is null)
                throw new ArgumentNullException(nameof(source));

            if (length <= 0)
                throw new ArgumentException($"{length} is not a valid value for '{nameof(length)}'. Value must be greater than zero.", nameof(length));
            var itemCount = source.Length;
            // A source no longer than one piece, including an empty one, comes back as a single
            // element.
            if (itemCount <= length)
                return new[] { source };
            var result = new List<string>() { LeftSubstring(source, length) };
            // Starts at length because the first piece was already added; the last piece may be
            // shorter, e.g. "abcdefg" with length 3 gives "abc", "def", "g".
            for (int i = length; i < itemCount; i += length)
                result.Add(MidSubstring(source, i, length));
            return result.ToArray();
        }

        public static string[] SubstringsByCount(this string source, int count)
        {
            if (source is null)
                throw new ArgumentNullException(nameof(source));

            if (count <= 0)
                throw new ArgumentException($"{count} is not a valid value for '{nameof(count)}'. Value must be greater than zero.", nameof(count));
            if (count == 1)
                return new[] { source };
            int itemCount = source.Length;
            if (itemCount <= count)
            {
                // With no more characters than pieces, each character becomes its own piece, so
                // fewer than count pieces come back; an empty source returns an empty array.
                return Array.ConvertAll(source.ToCharArray(), ch => ch.ToString());
            }
            // The characters are spread as evenly as possible. The first remainder pieces get one
            // extra character, so every piece differs in length by at most one.
            var result = new string[count];
            // For "abcdefg" with count 3, the quotient is 2 and the remainder 1, so the pieces are
            // "abc", "de" and "fg".
            int quotient = Math.DivRem(itemCount, count, out int remainder);
            int index = 0;
            for (int i = 0; i < count; i++)
            {
                int len = i < remainder ? quotient + 1 : quotient;
                result[i] = source.Substring(index, len);
                index += len;
            }

            return result;
        }

        /// <summary>
        /// Each Contains overload turns an IndexOf result into a bool by testing for -1. The char
        /// overloads compare ordinally.
        /// </summary>
        public static bool Contains(this string source, char value)
        {
            return !source.IndexOf(value).Equals(-1);
        }

        public static bool Contains(this string source, char value, int startIndex)
        {
            return !source.IndexOf(value, startIndex).Equals(-1);
        }

        /// <summary>
        /// IndexOf with a string and no StringComparison searches using the current culture, so
        /// results can differ from the ordinal char overloads; an empty value always counts as
        /// found.
        /// </summary>
        public static bool Contains(this string source, string value, int startIndex)
        {
            return !source.IndexOf(value, startIndex).Equals(-1);
        }

        public static bool Contains(this string source, string value, StringComparison comparisonType)
        {
            return !source.IndexOf(value, comparisonType).Equals(-1);
        }

        /// <summary>
        /// The search covers only count characters from startIndex; a window outside the string
        /// throws ArgumentOutOfRangeException from IndexOf.
        /// </summary>
        public static bool Contains(this string source, char value, int startIndex, int count)
        {
            return !source.IndexOf(value, startIndex, count).Equals(-1);
        }

        public static bool Contains(this string source, string value, int startIndex, int count)
        {
            return !source.IndexOf(value, startIndex, count).Equals(-1);
        }

        public static bool Contains(this string source, string value, int startIndex, StringComparison comparisonType)
        {
            return !source.IndexOf(value, startIndex, comparisonType).Equals(-1);
        }

        public static bool Contains(this string source, string value, int startIndex, int count, StringComparison comparisonType)
        {
            return !source.IndexOf(value, startIndex, count, comparisonType).Equals(-1);
        }

        /// <summary>
        /// Returns true when any one character of anyOf occurs in the string.
        /// </summary>
        public static bool ContainsAny(this string source, char[] anyOf)
        {
            return !source.IndexOfAny(anyOf).Equals(-1);
        }

        public static bool ContainsAny(this string source, char[] anyOf, int startIndex)
        {
            return !source.IndexOfAny(anyOf, startIndex).Equals(-1);
        }

        public static bool ContainsAny(this string source, char[] anyOf, int startIndex, int count)
        {
            return !source.IndexOfAny(anyOf, startIndex, count).Equals(-1);
        }

        /// <summary>
        /// For bases 2, 8 and 16 Convert reads the digits as a two's-complement bit pattern, so
        /// "1111111111111111" through ToInt16FromBinary gives -1 rather than throwing. Convert
        /// returns 0 for a null source.
        /// </summary>
        public static byte ToByteFromBinary(this string source)
        {
            return Convert.ToByte(source, 2);
        }

        public static short ToInt16FromBinary(this string source)
        {
            return Convert.ToInt16(source, 2);
        }

        public static int ToInt32FromBinary(this string source)
        {
            return Convert.ToInt32(source, 2);
        }

        public static long ToInt64FromBinary(this string source)
        {
            return Convert.ToInt64(source, 2);
        }

        public static byte ToByteFromOctal(this string source)
        {
            return Convert.ToByte(source, 8);
        }

        public static short ToInt16FromOctal(this string source)
        {
            return Convert.ToInt16(source, 8);
        }

        public static int ToInt32FromOctal(this string source)
        {
            return Convert.ToInt32(source, 8);
        }

        public static long ToInt64FromOctal(this string source)
        {
            return Convert.ToInt64(source, 8);
        }

        /// <summary>
        /// Base 10 accepts a leading minus sign, and a value outside the target type's range throws
        /// OverflowException.
        /// </summary>
        public static byte ToByteFromDecimal(this string source)
        {
            return Convert.ToByte(source, 10);
        }

        public static short ToInt16FromDecimal(this string source)
        {
            return Convert.ToInt16(source, 10);
        }

        public static int ToInt32FromDecimal(this string source)
        {
            return Convert.ToInt32(source, 10);
        }

        public static long ToInt64FromDecimal(this string source)
        {
            return Convert.ToInt64(source, 10);
        }

        /// <summary>
        /// Convert accepts an optional "0x" or "0X" prefix on hexadecimal text.
        /// </summary>
        public static byte ToByteFromHexadecimal(this string source)
        {
            return Convert.ToByte(source, 16);
        }

        public static short ToInt16FromHexadecimal(this string source)
        {
            return Convert.ToInt16(source, 16);
        }

        public static int ToInt32FromHexadecimal(this string source)
        {
            return Convert.ToInt32(source, 16);
        }

        public static long ToInt64FromHexadecimal(this string source)
        {
            return Convert.ToInt64(source, 16);
        }

        /// <summary>
        /// Each Is method only reports whether TryParse succeeds and discards the value. They use
        /// the current culture and each type's default number style, and a null source gives false.
        /// </summary>
        public static bool IsByte(this string source)
        {
            return Byte.TryParse(source, out _);
        }

        public static bool IsSByte(this string source)
        {
            return SByte.TryParse(source, out _);
        }

        public static bool IsInt16(this string source)
        {
            return Int16.TryParse(source, out _);
        }

        public static bool IsUInt16(this string source)
        {
            return UInt16.TryParse(source, out _);
        }

        public static bool IsInt32(this string source)
        {
            return Int32.TryParse(source, out _);
        }

        public static bool IsUInt32(this string source)
        {
            return UInt32.TryParse(source, out _);
        }

        public static bool IsInt64(this string source)
        {
            return Int64.TryParse(source, out _);
        }

        public static bool IsUInt64(this string source)
        {
            return UInt64.TryParse(source, out _);
        }

        /// <summary>
        /// The floating-point and decimal types allow thousands separators by default, so under an
        /// English culture "1,000" passes IsDouble but fails IsInt32.
        /// </summary>
        public static bool IsSingle(this string source)
        {
            return Single.TryParse(source, out _);
        }

        public static bool IsDouble(this string source)
        {
            return Double.TryParse(source, out _);
        }

        public static bool IsDecimal(this string source)
        {
            return Decimal.TryParse(source, out _);
        }

        public static bool IsGuid(this string source)
        {
            return Guid.TryParse(source, out _);
        }

        /// <summary>
        /// format must be one of the single-letter Guid format specifiers such as "D" or "N"; the
        /// text must match that layout exactly.
        /// </summary>
        public static bool IsGuid(this string source, string format)
        {
            return Guid.TryParseExact(source, format, out _);
        }

        public static bool IsBigInteger(this string source)
        {
            return BigInteger.TryParse(source, out _);
        }

        public static bool IsDateTime(this string source)
        {
            return DateTime.TryParse(source, out _);
        }

        /// <summary>
        /// A null provider means the current culture's date formats apply. DateTimeStyles.None
        /// rejects leading or trailing whitespace.
        /// </summary>
        public static bool IsDateTime(this string source, string format)
        {
            return DateTime.TryParseExact(source, format, provider: null, DateTimeStyles.None, out _);
        }

        /// <summary>
        /// The text passes if it matches any one of the formats. A call with a single format string
        /// binds to the overload above instead.
        /// </summary>
        public static bool IsDateTime(this string source, params string[] formats)
        {
            return DateTime.TryParseExact(source, formats, provider: null, DateTimeStyles.None, out _);
        }

        public static bool IsTimeSpan(this string source)
        {
            return TimeSpan.TryParse(source, out _);
        }

        /// <summary>
        /// A null formatProvider means the current culture applies. The text must match the format
        /// exactly, with no whitespace allowed.
        /// </summary>
        public static bool IsTimeSpan(this string source, string format)
        {
            return TimeSpan.TryParseExact(source, format, formatProvider: null, TimeSpanStyles.None, out _);
        }

        public static bool IsTimeSpan(this string source, params string[] formats)
        {
            return TimeSpan.TryParseExact(source, formats, formatProvider: null, TimeSpanStyles.None, out _);
        }
    }
}
