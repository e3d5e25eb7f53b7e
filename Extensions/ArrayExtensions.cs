/*
 * Extension methods that rotate a one-dimensional array in place and step an index cyclically
 * through it. Each rotation reduces the count modulo the length and buffers the smaller of the two
 * blocks. It then slides the other block in a direction that never overwrites unread items and
 * writes the buffer into the freed end.
 */
using System;

namespace Zennodex.Extensions
{
    public static class ArrayExtensions
    {

        public static void ShiftLeft<T>(this T[] source)
        {
            ShiftLeft(source, 1);
        }

        /// <summary>
        /// Rotates left in place, so [a,b,c,d,e] with count 2 becomes [c,d,e,a,b]. Arrays shorter
        /// than two are left alone, and a negative count leaves a negative remainder, so nothing
        /// moves.
        /// </summary>
        public static void ShiftLeft<T>(this T[] source, int count)
        {
            int length = source.Length;
            if (length > 1)
            {
                count %= length;
                if (count > 0)
                {
                    int leftStart = 0;
                    int leftEnd = count - 1;
                    int rightStart = count;
                    int rightEnd = source.GetUpperBound(0);
                    int rightLength = length - count;
                    // When the leading block is no longer than the rest, it is buffered and the
                    // rest is copied down. For example, length 5 with count 2 buffers two items
                    // and moves three to indices 0..2.
                    if (rightStart <= rightLength)
                    {
                        var tempValues = new T[rightStart];
                        Array.Copy(source, tempValues, rightStart);
                        for (int rightIndex = rightStart, leftIndex = 0; rightIndex <= rightEnd; rightIndex++, leftIndex++)
                            source[leftIndex] = source[rightIndex];
                        Array.Copy(tempValues, 0, source, length - rightStart, rightStart);
                    }
                    else
                    {
                        var tempValues = new T[rightLength];
                        Array.Copy(source, rightStart, tempValues, 0, rightLength);
                        // Copies run from the high end because the target range overlaps the
                        // source from above. Count 4 on length 5 buffers the last item, moves 0..3
                        // to 1..4 and puts the buffered item at 0.
                        for (int rightIndex = leftEnd, leftIndex = rightEnd; rightIndex >= leftStart; rightIndex--, leftIndex--)
                            source[leftIndex] = source[rightIndex];
                        Array.Copy(tempValues, source, rightLength);
                    }
                }
            }
        }

        public static void ShiftRight<T>(this T[] source)
        {
            ShiftRight(source, 1);
        }

        /// <summary>
        /// Rotates right with the same smaller-block scheme, splitting at length - count, so
        /// [a,b,c,d,e] with count 3 becomes [c,d,e,a,b].
        /// </summary>
        public static void ShiftRight<T>(this T[] source, int count)
        {
            int length = source.Length;
            if (length > 1)
            {
                count %= length;
                if (count > 0)
                {
                    int leftStart = 0;
                    int leftEnd = length - count - 1;
                    int rightStart = length - count;
                    int rightEnd = source.GetUpperBound(0);
                    int rightLength = count;
                    if (rightStart <= rightLength)
                    {
                        var tempValues = new T[rightStart];
                        Array.Copy(source, tempValues, rightStart);
                        for (int rightIndex = rightStart, leftIndex = 0; rightIndex <= rightEnd; rightIndex++, leftIndex++)
                            source[leftIndex] = source[rightIndex];
                        Array.Copy(tempValues, 0, source, length - rightStart, rightStart);
                    }
                    else
                    {
                        var tempValues = new T[rightLength];
                        Array.Copy(source, rightStart, tempValues, 0, rightLength);
                        for (int rightIndex = leftEnd, leftIndex = rightEnd; rightIndex >= leftStart; rightIndex--, leftIndex--)
                            source[leftIndex] = source[rightIndex];
                        Array.Copy(tempValues, source, rightLength);
                    }
                }
            }
        }

        /// <summary>
        /// Length 3 with index 2 wraps to index 0. An index of int.MaxValue throws
        /// OverflowException, and an empty array throws on the final read.
        /// </summary>
        public static T GetNext<T>(this T[] source, ref int index)
        {
            index = checked(index + 1);
            if (index < source.GetLowerBound(0) | index > source.GetUpperBound(0))
                index = source.GetLowerBound(0);
            return source[index];
        }

        /// <summary>
        /// Any index below the lower bound wraps to the last element.
        /// </summary>
        public static T GetPrevious<T>(this T[] source, ref int index)
        {
            index = checked(index - 1);
            if (index < source.GetLowerBound(0) | index > source.GetUpperBound(0))
                index = source.GetUpperBound(0);
            return source[index];
        }
    }

}
