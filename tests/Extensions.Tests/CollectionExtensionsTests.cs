/*
 * Checks the array rotation helpers, the wrapping index helpers and the shuffle extension on short
 * character and integer arrays. Rotation changes the array in place and GetNext and GetPrevious
 * update the ref index, so each assertion reads the state left by the call before it.
 */
using System;
using System.Linq;
using Xunit;

namespace Zennodex.Extensions.Tests
{
    public class CollectionExtensionsTests
    {
        /// <summary>
        /// A count larger than the length wraps, so 7 on five letters acts like 2 and "abcde"
        /// becomes "cdeab". A negative count leaves the array unchanged.
        /// </summary>
        [Theory]
        [InlineData(4, "eabcd")]
        [InlineData(7, "cdeab")]
        [InlineData(-1, "abcde")]
        public void ShiftLeftRotates(int count, string expected)
        {
            var letters = "abcde".ToCharArray();
            letters.ShiftLeft(count);
            Assert.Equal(expected, new string(letters));
        }

        [Theory]
        [InlineData(2, "deabc")]
        [InlineData(4, "bcdea")]
        [InlineData(-1, "abcde")]
        public void ShiftRightRotates(int count, string expected)
        {
            var letters = "abcde".ToCharArray();
            letters.ShiftRight(count);
            Assert.Equal(expected, new string(letters));
        }

        [Fact]
        public void ShiftByOneAndShortArrays()
        {
            var letters = "abc".ToCharArray();
            // With no count the shift is by one, and ShiftRight undoes ShiftLeft. A one-element
            // array stays the same for any count.
            letters.ShiftLeft();
            Assert.Equal("bca", new string(letters));
            letters.ShiftRight();
            Assert.Equal("abc", new string(letters));
            var single = new[] { 'a' };
            single.ShiftLeft(3);
            Assert.Equal(new[] { 'a' }, single);
        }

        [Fact]
        public void GetNextAndGetPreviousWrap()
        {
            var letters = "abc".ToCharArray();
            // Starting at 1, GetNext moves the index to 2 and returns 'c', then wraps to 0 and
            // returns 'a'. GetPrevious from 0 wraps back to 2.
            var index = 1;
            Assert.Equal('c', letters.GetNext(ref index));
            Assert.Equal('a', letters.GetNext(ref index));
            Assert.Equal(0, index);
            Assert.Equal('c', letters.GetPrevious(ref index));
            Assert.Equal(2, index);
            Assert.Equal('b', letters.GetPrevious(ref index));
            // A negative index is expected to be brought back into range, so -5 yields 'a'.
            // Stepping past int.MaxValue must throw OverflowException, and an empty array has no
            // element to return.
            index = -5;
            Assert.Equal('a', letters.GetNext(ref index));
            index = int.MaxValue;
            Assert.Throws<OverflowException>(() => letters.GetNext(ref index));
            index = 0;
            Assert.Throws<IndexOutOfRangeException>(() => new char[0].GetPrevious(ref index));
        }

        [Fact]
        public void RandomizeKeepsTheSameItems()
        {
            // The shuffle must be a permutation: once sorted, its output equals the input, both
            // with the shared generator and with a seeded one. With seed 3 the order is also
            // expected to differ from the input.
            var items = Enumerable.Range(1, 50).ToArray();
            Assert.Equal(items, items.Randomize().OrderBy(i => i));
            Assert.Equal(items, items.Randomize(new Random(3)).OrderBy(i => i));
            Assert.NotEqual(items, items.Randomize(new Random(3)));
        }
    }
}
