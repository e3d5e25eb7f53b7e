using System;


namespace Zennodex.Extensions
{
    public static class DoubleExtensions
    {
        // Returns `True` if two doubles are within a certain threshold, `tolerance` of each other
        public static bool IsEquivalentTo(this double source, double value, double tolerance)
        {
            // Inclusive bound, so values exactly tolerance apart count as equivalent; a negative
            // tolerance always yields false.
            return Math.Abs(source - value) <= tolerance;
        }

        // Returns the percentage of the source value as another value. In other words, "What percentage of value is source?"
        public static double AsPercentageOf(this double source, double value)
        {
            // Dividing by zero yields Infinity or NaN instead of throwing; e.g. 25 of 200 gives
            // 12.5.
            return 100d * (source / value);
        }


        // Returns the given percentage of a value. In other words, "What is source percent of value?"
        public static double PercentOf(this double source, double value)
        {
            return (source * value) / 100d;
        }
    }
}
