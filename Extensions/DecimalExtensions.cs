/*
 * Percentage math on decimals: 25 is 12.5 percent of 200, and 12.5 percent of 200 is 25.
 */
namespace Zennodex.Extensions
{
    public static class DecimalExtensions
    {
        public static decimal AsPercentageOf(this decimal source, decimal value)
        {
            // A zero value throws DivideByZeroException.
            return decimal.Divide(decimal.Multiply(100m, source), value);
        }

        public static decimal PercentOf(this decimal source, decimal value)
        {
            return decimal.Divide(decimal.Multiply(source, value), 100m);
        }
    }
}
