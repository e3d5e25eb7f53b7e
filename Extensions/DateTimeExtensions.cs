using System;


namespace Zennodex.Extensions
{
    // Extensions to the System.DateTime type
    public static class DateTimeExtensions
    {
        // Returns `True` for Monday to Friday, `False` for Saturday and Sunday.
        public static bool IsWeekDay(this DateTime source)
        {
            return source.DayOfWeek != DayOfWeek.Saturday && source.DayOfWeek != DayOfWeek.Sunday;
        }

        // Moves the date by `value` week days. For example, Friday 10:00 plus 1 is Monday 10:00,
        // and Friday 10:00 plus 0.75 is Monday 04:00.
        public static DateTime AddWeekDays(this DateTime source, double value)
        {
            if (value == 0)
                return source;

            int direction = Math.Sign(value);
            double whole = Math.Truncate(value);
            DateTime result = source;

            // The whole part steps one calendar day at a time and counts only the week days.
            for (var count = 0; count < Math.Abs(whole);)
            {
                result = result.AddDays(direction);
                if (result.IsWeekDay())
                    count++;
            }

            // The fraction is added as time in the same direction; a result on a weekend moves on
            // over it, keeping its time.
            result = result.AddDays(value - whole);
            while (!result.IsWeekDay())
                result = result.AddDays(direction);

            return result;
        }
    }
}
