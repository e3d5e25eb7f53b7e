using System;
using System.Collections.Generic;
using System.Linq;

/// <summary>
/// Extension methods and support functions for <see cref="Random"/> that can be incorporated into language-integrated queries.
/// </summary>

namespace Zennodex.Extensions
{
    /// <summary>
    /// Picks integers with a given probability for each outcome. Outcomes are weighted by an array,
    /// or by a dictionary with a fallback weight for keys that are missing.
    /// </summary>
    public static class RandomExtensions
    {
        private const int DEFAULT_WEIGHTING = 1;

        /// <summary>
        /// Returns a non-negative random integer that is less than the specified maximum according to the specified probability distribution.
        /// </summary>
        /// <param name="source">The <see cref="Random"/> object that methods will be performed against.</param>
        /// <param name="maxValue">The exclusive upper bound of the random number to be generated. Specified value must be greater than 0.</param>
        /// <param name="weightings"><c>System.Int32</c>[] containing relevant weighting adjustments to be applied.</param>
        /// <returns>A 32-bit signed integer that is equal to or greater than 0, but less than <paramref name="maxValue"/>, that is typically distributed according to the values of <paramref name="weightings"/>.</returns>
        /// <remarks>For example, if <paramref name="weightings"/>(2) = 5, then the value 2 would be generated five times more often than the value 0, or other values with a weighting of 1.</remarks>
        public static int NextWithWeighting(this Random source, int maxValue, int[] weightings)
        {
            return NextWithWeighting(source, 0, maxValue, weightings);
        }

        /// <summary>
        /// Returns a random integer that is within a specified range according to the specified probability distribution.
        /// </summary>
        /// <param name="source">The <see cref="Random"/> object that methods will be performed against.</param>
        /// <param name="minValue">The inclusive lower bound of the random number returned.</param>
        /// <param name="maxValue">The exclusive upper bound of the random number returned. <paramref name="maxValue"/> must be greater than or equal to <paramref name="minValue"/>.</param>
        /// <param name="weightings"><c>System.Int32</c>[] containing relevant weighting adjustments to be applied.</param>
        /// <returns>A 32-bit signed integer greater than or equal to <paramref name="minValue"/> and less than <paramref name="maxValue"/>, that is typically distributed according to the values of <paramref name="weightings"/>. If <paramref name="minValue"/> equals <paramref name="maxValue"/>, <paramref name="minValue"/> is returned.</returns>
        /// <remarks>For example, if <paramref name="weightings"/>(2) = 5, then the value 2 would be generated five times more often than the value 0, or other values with a weighting of 1.</remarks>
        public static int NextWithWeighting(this Random source, int minValue, int maxValue, int[] weightings)
        {
            if (minValue > maxValue) {
                throw new ArgumentOutOfRangeException("minValue", string.Format("'{0}' cannot be greater than {1}.", "minValue", "maxValue"));
            }

            // The array must hold exactly one weight per outcome in [minValue, maxValue). When the
            // range is empty the length is not checked. The checked subtraction throws
            // OverflowException when the span exceeds Int32.MaxValue, e.g. minValue =
            // Int32.MinValue and maxValue = 1.
            if (maxValue > minValue && !(weightings.Length == (checked(maxValue - minValue)))) {
                throw new ArgumentException("A weighting must be provided for all possible outcomes.", "weightings");
            }

            // Zero weights pass this check. A zero-weight outcome is never returned, because the
            // running sum does not grow at its index.
            if (weightings.Any(n => n < 0)) {
                throw new ArgumentException("All weightings must be greater than zero.", "weightings");
            }

            int total;
            try {
                // Enumerable.Sum over int uses checked arithmetic, so an overflowing total
                // surfaces here as OverflowException rather than wrapping to a negative value.
                total = weightings.Sum();
            } catch (OverflowException ex) {
                throw new ArgumentOutOfRangeException("The sum of all weightings must not be greater than Int32.MaxValue.", ex);
            }

            // A zero total would make source.Next(0) always return 0 and the selection loop would
            // never match, so it is refused up front.
            if (total == 0) {
                throw new ArgumentException("The sum of all weightings must be greater than zero.", "weightings");
            }

            int result;

            // With an empty range there is nothing to choose, so no random number is drawn and
            // minValue is returned.
            if (minValue == maxValue || minValue == (unchecked(maxValue + 1))) {
                result = minValue;
            } else {
                // roll lies in [0, total), and each outcome owns a slice of that interval as wide
                // as its weight. For weightings {1, 5, 1}, total is 7: roll 0 gives minValue,
                // rolls 1 to 5 give minValue + 1, and roll 6 gives minValue + 2.
                var roll = source.Next(total);
                var sum = 0;
                var upperBound = weightings.GetUpperBound(0);
                for (var i = 0; i <= upperBound; i++) {
                    sum += weightings[i];
                    // The first index whose cumulative weight exceeds roll is the outcome, so the
                    // order of weightings maps directly onto minValue, minValue + 1, and so on.
                    if (sum > 0 && roll < sum) {
                        result = minValue + i;
                        return result;
                    }
                }
                // Since roll < total and the running sum reaches total at the last index, the loop
                // returns before falling through here.
                throw new Exception("An unexpected error occurred.");
            }

            return result;
        }

        /// <summary>
        /// Returns a non-negative random integer that is less than the specified maximum according to the specified probability distribution.
        /// </summary>
        /// <param name="source">The <see cref="Random"/> object that methods will be performed against.</param>
        /// <param name="maxValue">The exclusive upper bound of the random number to be generated. Specified value must be greater than 0.</param>
        /// <param name="weightings"><c>System.Collections.Generic.IDictionary&lt;System.Int32, System.Int32&gt;</c> containing relevant weighting adjustments to be applied.</param>
        /// <returns>A 32-bit signed integer that is equal to or greater than 0, but less than <paramref name="maxValue"/>, that is typically distributed according to the values of <paramref name="weightings"/>.</returns>
        /// <remarks>For example, if the value of <paramref name="weightings"/>(2) = 5, then the value 2 would be generated five times more often than the value 0, or other values with a weighting of 1.</remarks>
        public static int NextWithWeighting(this Random source, int maxValue, IDictionary<int, int> weightings)
        {
            // Delegates with minValue 0, so keys in weightings refer to outcomes 0 to maxValue -
            // 1.
            return NextWithWeighting(source, 0, maxValue, weightings);
        }

        /// <summary>
        /// Returns a random integer that is within a specified range according to the specified probability distribution.
        /// </summary>
        /// <param name="source">The <see cref="Random"/> object that methods will be performed against.</param>
        /// <param name="minValue">The inclusive lower bound of the random number returned.</param>
        /// <param name="maxValue">The exclusive upper bound of the random number returned. <paramref name="maxValue"/> must be greater than or equal to <paramref name="minValue"/>.</param>
        /// <param name="weightings"><c>System.Collections.Generic.IDictionary&lt;System.Int32, System.Int32&gt;</c> containing relevant weighting adjustments to be applied.</param>
        /// <returns>A 32-bit signed integer greater than or equal to <paramref name="minValue"/> and less than <paramref name="maxValue"/>, that is typically distributed according to the values of <paramref name="weightings"/>. If <paramref name="minValue"/> equals <paramref name="maxValue"/>, <paramref name="minValue"/> is returned.</returns>
        /// <remarks>For example, if the value of <paramref name="weightings"/>(2) = 5, then the value 2 would be generated five times more often than the value 0, or other values with a weighting of 1.</remarks>
        public static int NextWithWeighting(this Random source, int minValue, int maxValue, IDictionary<int, int> weightings)
        {
            // Outcomes absent from the dictionary get weight 1, matching the remarks where
            // unlisted values are as likely as 0.
            return NextWithWeighting(source, minValue, maxValue, weightings, DEFAULT_WEIGHTING);
        }

        /// <summary>
        /// Returns a non-negative random integer that is less than the specified maximum according to the specified probability distribution.
        /// </summary>
        /// <param name="source">The <see cref="Random"/> object that methods will be performed against.</param>
        /// <param name="maxValue">The exclusive upper bound of the random number to be generated. Specified value must be greater than 0.</param>
        /// <param name="weightings"><c>System.Collections.Generic.IDictionary&lt;System.Int32, System.Int32&gt;</c> containing relevant weighting adjustments to be applied.</param>
        /// <param name="defaultWeighting"><c>System.Int32</c> to be applied for values not explicitly provided in <paramref name="weightings"/>. Values must not be less than 0.</param>
        /// <returns>A 32-bit signed integer that is equal to or greater than 0, but less than <paramref name="maxValue"/>, that is typically distributed according to the values of <paramref name="weightings"/>.</returns>
        /// <remarks>For example, if the value of <paramref name="weightings"/>(2) = 5, then the value 2 would be generated five times more often than the value 0, or other values with a weighting of 1.</remarks>
        public static int NextWithWeighting(this Random source, int maxValue, IDictionary<int, int> weightings, int defaultWeighting)
        {
            return NextWithWeighting(source, 0, maxValue, weightings, defaultWeighting);
        }

        /// <summary>
        /// Returns a random integer that is within a specified range according to the specified probability distribution.
        /// </summary>
        /// <param name="source">The <see cref="Random"/> object that methods will be performed against.</param>
        /// <param name="minValue">The inclusive lower bound of the random number returned.</param>
        /// <param name="maxValue">The exclusive upper bound of the random number returned. <paramref name="maxValue"/> must be greater than or equal to <paramref name="minValue"/>.</param>
        /// <param name="weightings"><c>System.Collections.Generic.IDictionary&lt;System.Int32, System.Int32&gt;</c> containing relevant weighting adjustments to be applied.</param>
        /// <param name="defaultWeighting"><c>System.Int32</c> to be applied for values not explicitly provided in <paramref name="weightings"/>. Values must not be less than 0.</param>
        /// <returns>A 32-bit signed integer greater than or equal to <paramref name="minValue"/> and less than <paramref name="maxValue"/>, that is typically distributed according to the values of <paramref name="weightings"/>. If <paramref name="minValue"/> equals <paramref name="maxValue"/>, <paramref name="minValue"/> is returned.</returns>
        /// <remarks>For example, if the value of <paramref name="weightings"/>(2) = 5, then the value 2 would be generated five times more often than the value 0, or other values with a weighting of 1.</remarks>
        public static int NextWithWeighting(this Random source, int minValue, int maxValue, IDictionary<int, int> weightings, int defaultWeighting)
        {
            if (minValue > maxValue) {
                throw new ArgumentOutOfRangeException("minValue", string.Format("'{0}' cannot be greater than {1}.", "minValue", "maxValue"));
            }

            // Keys must lie in [minValue, maxValue). When the range is empty, the only accepted
            // key is minValue itself. This keeps every key mapped onto a slot of the array built
            // below.
            if (weightings.Keys.Any(k => k < minValue || k > maxValue || (minValue == maxValue && k != maxValue) || (minValue < maxValue && k >= maxValue))) {
                throw new ArgumentException("Weightings cannot be provided for values outside the specified range.");
            }

            // A negative fallback would also be rejected by the array overload, but only after the
            // array was built. Checking here names the actual parameter in the error.
            if (defaultWeighting < 0) {
                throw new ArgumentOutOfRangeException("defaultWeighting", defaultWeighting, "Value cannot be less than zero.");
            }

            int weighting;
            // The minValue slot is added before the loop so that an empty range still produces a
            // one-element array. Its weight must then be non-zero, or the array overload throws on
            // a zero total.
            var weightingList = new List<int>() { weightings.TryGetValue(minValue, out weighting) ? weighting : defaultWeighting };

            // Fills slots minValue + 1 to maxValue - 1 in order, so that index i of the array
            // corresponds to outcome minValue + i. checked(minValue + 1) throws OverflowException
            // when minValue is Int32.MaxValue.
            for (var i = checked(minValue + 1); i <= checked(maxValue - 1); i++) {
                weightingList.Add(weightings.TryGetValue(i, out weighting) ? weighting : defaultWeighting);
            }

            // Range, sign and sum validation of the resulting weights is left to the array
            // overload.
            return NextWithWeighting(source, minValue, maxValue, weightingList.ToArray());
        }
    }
}
