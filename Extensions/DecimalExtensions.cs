namespace Zennodex.Extensions
{
    public static class DecimalExtensions
    {
        public static decimal AsPercentageOf(this decimal source, decimal value)
        {
            // Throws DivideByZeroException when value is zero, e.g. source 25, value 200 gives
            // 12.5.
            return decimal.Divide(decimal.Multiply((decimal)100.0f, source), value);
        }

        public static decimal PercentOf(this decimal source, decimal value)
        {
            return decimal.Divide(decimal.Multiply(source, value), (decimal)100.0f);
        }
    }
}
