using System;


namespace Zennodex.Extensions
{
    // Extensions to the System.Int32 primitive type
    public static class Int32Extensions
    {
        // Returns the factorial of the input `Integer` value.  For example, the factorial of 1 is 1, 2*1 = 2, 3*2*1 = 6
        public static int Factorial(this int source)
        {
            // Throws ArgumentOutOfRangeException for negatives, so callers get a clear range error
            // rather than a silent 1.
            if (source < 0)
                throw new ArgumentOutOfRangeException(nameof(source), "Value cannot be negative.");
            else if (source == 0)
                return 1;
            else
            {
                int product = 1;

                // The checked multiply throws OverflowException once the product leaves Int32; 12!
                // = 479001600 fits, 13! does not.
                for (var x = 1; x <= source; x++)
                    product = checked(product * x);

                return product;
            }
        }


        // Returns the triangular number of the input `Integer` value.  For example, the triangular of 1 is 1, 1+2 = 3, 1+2+3 = 6
        public static int Triangular(this int source)
        {
            if (source < 0)
                throw new ArgumentOutOfRangeException(nameof(source), "Value cannot be negative.");

            // Starts at zero so an input of 0 returns 0 without a special case.
            int summation = 0;

            // Sum is checked, so OverflowException is thrown above 65535; e.g. 4 gives 0+1+2+3+4 =
            // 10.
            for (var x = 0; x <= source; x++)
                summation = checked(summation + x);

            return summation;
        }


        // Returns the percentage of the source value as another value. In other words, "What percentage of value is source?"
        public static double AsPercentageOf(this int source, int value)
        {
            // Both ints are widened to double before dividing, so 1 of 3 gives 33.33... rather
            // than an integer-truncated 0.
            return DoubleExtensions.AsPercentageOf(source, value);
        }

        public static double AsPercentageOf(this int source, double value)
        {
            return DoubleExtensions.AsPercentageOf(source, value);
        }


        // Returns the given percentage of a value. In other words, "What is source percent of value?"
        public static double PercentOf(this int source, int value)
        {
            // For example, 15 percent of 80 is 15 * 80 / 100 = 12.
            return DoubleExtensions.PercentOf(source, value);
        }

        public static double PercentOf(this int source, double value)
        {
            return DoubleExtensions.PercentOf(source, value);
        }
    }
}
