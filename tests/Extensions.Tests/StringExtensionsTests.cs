/*
 * Exercises the string helpers. These cover culture-aware title casing, splitting by piece length
 * or piece count, clamped left, middle and right substrings, and line splitting. They also cover
 * searches limited by start and count, base conversions, and checks for numbers, GUIDs, dates and
 * time spans. The title test switches the thread culture and restores it in a finally block, so
 * later tests keep their culture.
 */
using System;
using System.Globalization;
using System.Threading;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class StringExtensionsTests
    {
        [Fact]
        public void ToTitleUsesTheCultureAndLeavesAcronymsUnlessAsked()
        {
            // Turkish culture maps a lower-case i to the dotted capital İ. The overload with no
            // culture follows the current thread culture, and passing true also lowers words
            // written all in capitals.
            var current = Thread.CurrentThread.CurrentCulture;
            Thread.CurrentThread.CurrentCulture = new CultureInfo("tr-TR");
            try
            {
                Assert.Equal("İstanbul NASA", "istanbul NASA".ToTitle());
                Assert.Equal("İstanbul Nasa", "istanbul NASA".ToTitle(true));
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = current;
            }
            // With the invariant culture, i becomes a plain I.
            Assert.Equal("Istanbul NASA", "istanbul NASA".ToTitle(CultureInfo.InvariantCulture));
            Assert.Equal("The Quick Brown", "the qUICK brown".ToTitle(CultureInfo.InvariantCulture, true));
            Assert.Equal("Istanbul NASA", "istanbul NASA".ToTitleInvariant());
            Assert.Equal("Istanbul Nasa", "istanbul NASA".ToTitleInvariant(true));
        }

        [Fact]
        public void SubstringsByLengthLeavesTheRestInTheLastPiece()
        {
            // The last piece holds whatever is left after the whole pieces. A string shorter than
            // the length comes back as one piece, and an empty string comes back as one empty
            // piece.
            Assert.Equal(new[] { "abc", "def", "g" }, "abcdefg".SubstringsByLength(3));
            Assert.Equal(new[] { "abc" }, "abc".SubstringsByLength(5));
            Assert.Equal(new[] { "" }, "".SubstringsByLength(1));
        }

        [Fact]
        public void SubstringsByCountGivesTheFirstPiecesTheRemainder()
        {
            // Ten characters in three pieces gives 4, 3 and 3, because the remainder of one goes
            // to the first piece. More pieces than characters gives one piece per character, and
            // an empty string gives none.
            Assert.Equal(new[] { "abcd", "efg", "hij" }, "abcdefghij".SubstringsByCount(3));
            Assert.Equal(new[] { "abc" }, "abc".SubstringsByCount(1));
            Assert.Equal(new[] { "a", "b" }, "ab".SubstringsByCount(5));
            Assert.Empty("".SubstringsByCount(2));
        }

        [Fact]
        public void SubstringsRefuseZeroAndNull()
        {
            Assert.Throws<ArgumentException>("length", () => "abc".SubstringsByLength(0));
            Assert.Throws<ArgumentException>("count", () => "abc".SubstringsByCount(0));
            Assert.Throws<ArgumentNullException>(() => ((string)null).SubstringsByLength(1));
            Assert.Throws<ArgumentNullException>(() => ((string)null).SubstringsByCount(1));
        }

        [Fact]
        public void LeftMidAndRightClamp()
        {
            // Out-of-range arguments are clamped: a negative length gives an empty string, a
            // negative start moves to 0 and keeps its length, and a start past the end gives an
            // empty string. Only RightSubstring with int.MinValue is expected to throw.
            Assert.Equal("ab", "abcde".LeftSubstring(2));
            Assert.Equal("", "abcde".LeftSubstring(-1));
            Assert.Equal("de", "abcde".MidSubstring(3, 10));
            Assert.Equal("ab", "abcde".MidSubstring(-2, 2));
            Assert.Equal("", "abcde".MidSubstring(9, 1));
            Assert.Equal("de", "abcde".RightSubstring(2));
            Assert.Equal("abcde", "abcde".RightSubstring(9));
            Assert.Throws<OverflowException>(() => "abcde".RightSubstring(int.MinValue));
        }

        [Fact]
        public void ToLinesSplitsOnEveryKindOfBreak()
        {
            // CR LF, a lone CR and a lone LF each count as one break, so CR CR makes an empty
            // line. The count overload stops after two pieces and leaves the rest, breaks
            // included, in the last piece.
            Assert.Equal(new[] { "a", "b", "", "c", "d" }, "a\r\nb\r\rc\nd".ToLines());
            Assert.Equal(new[] { "a", "b", "c", "d" }, "a\r\nb\r\rc\nd".ToLines(StringSplitOptions.RemoveEmptyEntries));
            Assert.Equal(new[] { "a", "b\r\rc\nd" }, "a\r\nb\r\rc\nd".ToLines(2, StringSplitOptions.None));
        }

        [Fact]
        public void ContainsAndContainsAny()
        {
            // Start and count limit the search. From index 4 only "bc" remains, so 'a' is not
            // found. Start 1 with count 3 covers "bca", which contains "ca".
            Assert.True("abcabc".Contains('c'));
            Assert.False("abcabc".Contains('d'));
            Assert.True("abcabc".Contains('a', 1));
            Assert.False("abcabc".Contains('a', 4));
            Assert.True("abcabc".Contains("BC", StringComparison.OrdinalIgnoreCase));
            Assert.False("abcabc".Contains("BC", StringComparison.Ordinal));
            Assert.True("abcabc".Contains("ab", 1));
            Assert.False("abcabc".Contains('a', 1, 2));
            Assert.True("abcabc".Contains("ca", 1, 3));
            Assert.False("abcabc".Contains("AB", 1, StringComparison.Ordinal));
            Assert.True("abcabc".Contains("AB", 1, 5, StringComparison.OrdinalIgnoreCase));
            Assert.True("abcabc".ContainsAny(new[] { 'x', 'b' }));
            Assert.False("abcabc".ContainsAny(new[] { 'x', 'y' }));
            Assert.False("abcabc".ContainsAny(new[] { 'a', 'b' }, 5));
            Assert.False("abcabc".ContainsAny(new[] { 'a' }, 1, 2));
        }

        [Fact]
        public void BaseConversionsReadTwosComplementAndCheckRange()
        {
            // Binary, octal and hexadecimal input is read as the raw bits of the target type, so
            // sixteen ones give -1 for Int16. Too many digits, a digit outside the base, or a
            // negative decimal for a byte must throw.
            Assert.Equal(255, "11111111".ToByteFromBinary());
            Assert.Equal(-1, "1111111111111111".ToInt16FromBinary());
            Assert.Equal(5, "101".ToInt32FromBinary());
            Assert.Equal(5L, "101".ToInt64FromBinary());
            Assert.Equal(15, "17".ToByteFromOctal());
            Assert.Equal(15, "17".ToInt16FromOctal());
            Assert.Equal(15, "17".ToInt32FromOctal());
            Assert.Equal(15L, "17".ToInt64FromOctal());
            Assert.Equal(42, "42".ToByteFromDecimal());
            Assert.Equal(-42, "-42".ToInt16FromDecimal());
            Assert.Equal(-42, "-42".ToInt32FromDecimal());
            Assert.Equal(-42L, "-42".ToInt64FromDecimal());
            Assert.Equal(255, "ff".ToByteFromHexadecimal());
            Assert.Equal(-1, "ffff".ToInt16FromHexadecimal());
            Assert.Equal(255, "FF".ToInt32FromHexadecimal());
            Assert.Equal(-1L, "ffffffffffffffff".ToInt64FromHexadecimal());
            Assert.Throws<OverflowException>(() => "-1".ToByteFromDecimal());
            Assert.Throws<OverflowException>(() => "111111111".ToByteFromBinary());
            Assert.Throws<FormatException>(() => "12".ToInt32FromBinary());
        }

        [Fact]
        public void IsChecksNeverThrow()
        {
            // The Is checks return false instead of throwing for out-of-range, empty, null or
            // malformed input, and values exactly at a type's limits pass.
            Assert.True("255".IsByte());
            Assert.False("256".IsByte());
            Assert.True("-128".IsSByte());
            Assert.False("-32769".IsInt16());
            Assert.False("-1".IsUInt16());
            Assert.True("2147483647".IsInt32());
            Assert.False("2147483648".IsInt32());
            Assert.True("4294967295".IsUInt32());
            Assert.True("-9223372036854775808".IsInt64());
            Assert.False("-1".IsUInt64());
            Assert.True("15".IsSingle());
            Assert.False("x".IsDouble());
            Assert.False("".IsDecimal());
            Assert.False(((string)null).IsInt32());
            Assert.True("99999999999999999999999999".IsBigInteger());
            var guid = Guid.NewGuid();
            Assert.True(guid.ToString().IsGuid());
            // A format makes the check exact: the hyphenated D form fails against N, and a leading
            // space fails a date format. When several formats are given, any one of them may
            // match.
            Assert.True(guid.ToString("N").IsGuid("N"));
            Assert.False(guid.ToString("D").IsGuid("N"));
            Assert.True("2026-12-15".IsDateTime("yyyy-MM-dd"));
            Assert.False(" 2026-12-15".IsDateTime("yyyy-MM-dd"));
            Assert.True("15.12.2026".IsDateTime("yyyy-MM-dd", "dd.MM.yyyy"));
            Assert.False("2026-13-45".IsDateTime());
            Assert.True("01:02:03".IsTimeSpan());
            Assert.True("01:02".IsTimeSpan("hh\\:mm"));
            Assert.False("01:02:03".IsTimeSpan("hh\\:mm"));
            Assert.True("01:02:03".IsTimeSpan("hh\\:mm", "hh\\:mm\\:ss"));
        }
    }
}
