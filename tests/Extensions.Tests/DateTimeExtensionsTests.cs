/*
 * Checks the week-day test across one full week, and AddWeekDays with whole and fractional moves
 * in both directions and with a start on a weekend.
 */
using System;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class DateTimeExtensionsTests
    {
        [Fact]
        public void IsWeekDayIsTrueMondayToFridayOnly()
        {
            // 2026-12-07 is a Monday.
            for (var day = 7; day <= 13; day++)
                Assert.Equal(day <= 11, new DateTime(2026, 12, day).IsWeekDay());
        }

        /// <summary>
        /// A Saturday noon plus one lands on Monday noon, because Monday is the first week day
        /// counted. Zero returns the Saturday unchanged.
        /// </summary>
        [Theory]
        [InlineData("2026-12-11 10:00", 1, "2026-12-14 10:00")]
        [InlineData("2026-12-11 10:00", 0.75, "2026-12-14 04:00")]
        [InlineData("2026-12-14 10:00", -1, "2026-12-11 10:00")]
        [InlineData("2026-12-14 04:00", -0.25, "2026-12-11 22:00")]
        [InlineData("2026-12-12 12:00", 1, "2026-12-14 12:00")]
        [InlineData("2026-12-12 12:00", 0, "2026-12-12 12:00")]
        public void AddWeekDaysSkipsWeekends(string start, double value, string expected)
        {
            Assert.Equal(DateTime.Parse(expected), DateTime.Parse(start).AddWeekDays(value));
        }
    }
}
