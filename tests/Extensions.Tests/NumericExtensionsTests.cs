/*
 * Checks the percentage helpers both ways for int, double and decimal, factorial and triangular
 * numbers at their int limits, and tolerance comparison of doubles.
 */
using System;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class NumericExtensionsTests
    {
        [Fact]
        public void PercentagesGoBothWays()
        {
            // AsPercentageOf is part over whole times 100, so 25 of 200 is 12.5. PercentOf goes
            // the other way, so 15 percent of 80 is 12.
            Assert.Equal(12.5, 25.AsPercentageOf(200));
            Assert.Equal(33.333, 1.AsPercentageOf(3), 3);
            Assert.Equal(12.5, 25.AsPercentageOf(200.0));
            Assert.Equal(12.5m, 25m.AsPercentageOf(200m));
            Assert.Equal(12.5, 25.0.AsPercentageOf(200.0));
            Assert.Equal(12, 15.PercentOf(80));
            Assert.Equal(12, 15.PercentOf(80.0));
            Assert.Equal(12m, 15m.PercentOf(80m));
            Assert.Equal(12, 15.0.PercentOf(80.0));
        }

        [Fact]
        public void PercentageOfZeroThrowsForDecimalOnly()
        {
            // Decimal division by zero throws, while the int overload gives double positive
            // infinity.
            Assert.Throws<DivideByZeroException>(() => 1m.AsPercentageOf(0m));
            Assert.Equal(double.PositiveInfinity, 1.AsPercentageOf(0));
        }

        [Fact]
        public void FactorialAndTriangular()
        {
            Assert.Equal(1, 0.Factorial());
            Assert.Equal(120, 5.Factorial());
            // 12! is 479001600, the largest factorial that fits in int, so 13! must throw rather
            // than wrap. In the same way 65535 is the last input whose triangular number, 65535
            // times 65536 over 2, fits.
            Assert.Equal(479001600, 12.Factorial());
            Assert.Equal(0, 0.Triangular());
            Assert.Equal(10, 4.Triangular());
            Assert.Equal(2147450880, 65535.Triangular());
        }

        [Fact]
        public void FactorialAndTriangularRefuseNegativesAndOverflow()
        {
            Assert.Throws<ArgumentOutOfRangeException>(() => (-1).Factorial());
            Assert.Throws<OverflowException>(() => 13.Factorial());
            Assert.Throws<ArgumentOutOfRangeException>(() => (-1).Triangular());
            Assert.Throws<OverflowException>(() => 65536.Triangular());
        }

        [Fact]
        public void IsEquivalentToIncludesTheTolerance()
        {
            // The tolerance is inclusive, so a difference of exactly 0.5 counts as equivalent. A
            // negative tolerance matches nothing, not even equal values.
            Assert.True(1.0.IsEquivalentTo(1.5, 0.5));
            Assert.True(1.5.IsEquivalentTo(1.0, 0.5));
            Assert.False(1.0.IsEquivalentTo(1.75, 0.5));
            Assert.False(1.0.IsEquivalentTo(1.0, -0.5));
        }
    }
}
