/*
 * Tests weighted integer draws with array and dictionary weightings. A Random subclass that
 * returns a fixed roll pins the outcome, and a seeded Random repeats many draws. The roll is read
 * as a position across the summed weights, so each outcome owns a run of rolls as long as its
 * weight.
 */
using System;
using System.Collections.Generic;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class RandomExtensionsTests
    {
        // Hands back a chosen roll, so the outcome that owns it can be checked.
        private class FixedRandom : Random
        {
            /// <summary>
            /// Only Next(int) is overridden, so these tests hold only while the weighted draw rolls
            /// through that overload.
            /// </summary>
            private readonly int roll;
            public FixedRandom(int roll) { this.roll = roll; }
            public override int Next(int maxValue) { return roll; }
        }

        /// <summary>
        /// Weights 1, 5 and 1 over 5..7 sum to 7: roll 0 picks 5, rolls 1 to 5 pick 6, and roll 6
        /// picks 7. The one-bound overload starts at 0, so its result is 5 less.
        /// </summary>
        [Theory]
        [InlineData(0, 5)]
        [InlineData(5, 6)]
        [InlineData(6, 7)]
        public void ArrayWeightingsGiveEachOutcomeASliceAsWideAsItsWeight(int roll, int expected)
        {
            Assert.Equal(expected, new FixedRandom(roll).NextWithWeighting(5, 8, new[] { 1, 5, 1 }));
            Assert.Equal(expected - 5, new FixedRandom(roll).NextWithWeighting(3, new[] { 1, 5, 1 }));
        }

        [Fact]
        public void ZeroWeightingsAreNeverDrawn()
        {
            // An outcome with weight 0 must never appear in 100 draws. In the last two calls the
            // trailing argument sets the default weight for missing keys to 0, which leaves key 2
            // as the only choice.
            var random = new Random(1);
            for (var i = 0; i < 100; i++)
            {
                Assert.Equal(6, random.NextWithWeighting(5, 8, new[] { 0, 3, 0 }));
                // Missing keys take the default weighting, 1 unless given.
                Assert.Equal(1, random.NextWithWeighting(0, 3, new Dictionary<int, int> { { 0, 0 }, { 2, 0 } }));
                Assert.Equal(1, random.NextWithWeighting(3, new Dictionary<int, int> { { 0, 0 }, { 2, 0 } }));
                Assert.Equal(2, random.NextWithWeighting(0, 3, new Dictionary<int, int> { { 2, 4 } }, 0));
                Assert.Equal(2, random.NextWithWeighting(3, new Dictionary<int, int> { { 2, 4 } }, 0));
            }
        }

        [Fact]
        public void AnEmptyRangeReturnsMinValue()
        {
            // When min equals max, min is returned whatever the weights are.
            Assert.Equal(4, new Random().NextWithWeighting(4, 4, new int[] { 1 }));
            Assert.Equal(4, new Random().NextWithWeighting(4, 4, new Dictionary<int, int> { { 4, 2 } }));
        }

        [Fact]
        public void InvalidWeightingsAreRefused()
        {
            var random = new Random();
            // Each call must be refused: min above max, a weight count that does not match the
            // range, a negative weight, all-zero weights, weights whose sum passes int.MaxValue,
            // dictionary keys outside the range, and a negative or zero default with no keys.
            Assert.Throws<ArgumentOutOfRangeException>(() => random.NextWithWeighting(3, 2, new[] { 1 }));
            Assert.Throws<ArgumentException>(() => random.NextWithWeighting(0, 3, new[] { 1, 1 }));
            Assert.Throws<ArgumentException>(() => random.NextWithWeighting(0, 2, new[] { 1, -1 }));
            Assert.Throws<ArgumentException>(() => random.NextWithWeighting(0, 2, new[] { 0, 0 }));
            Assert.Throws<ArgumentOutOfRangeException>(() => random.NextWithWeighting(0, 2, new[] { int.MaxValue, 1 }));
            Assert.Throws<ArgumentOutOfRangeException>(() => random.NextWithWeighting(3, 2, new Dictionary<int, int>()));
            Assert.Throws<ArgumentException>(() => random.NextWithWeighting(0, 2, new Dictionary<int, int> { { 2, 1 } }));
            Assert.Throws<ArgumentException>(() => random.NextWithWeighting(0, 2, new Dictionary<int, int> { { -1, 1 } }));
            Assert.Throws<ArgumentOutOfRangeException>(() => random.NextWithWeighting(0, 2, new Dictionary<int, int>(), -1));
            Assert.Throws<ArgumentException>(() => random.NextWithWeighting(0, 2, new Dictionary<int, int>(), 0));
        }
    }
}
