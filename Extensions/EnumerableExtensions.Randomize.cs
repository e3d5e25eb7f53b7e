/*
 * Shuffles a sequence by sorting on a random key per element. A shared Random, created on first
 * use, serves callers that pass none.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace Zennodex.Extensions
{
    public static partial class EnumerableExtensions
    {
        private static Random rng;

        public static IEnumerable<T> Randomize<T>(this IEnumerable<T> source)
        {
            EnsureRandomInitialized();
            return Randomize(source, rng);
        }

        public static IEnumerable<T> Randomize<T>(this IEnumerable<T> source, Random random)
        {
            // Ordering is deferred, so each enumeration draws fresh keys and gives a new order.
            return source.OrderBy(o => random.NextDouble());
        }

        private static void EnsureRandomInitialized()
        {
            rng = rng ?? new Random();
        }
    }

}
