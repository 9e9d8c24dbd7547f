/*
 * Provides description lookups over DescriptionAttribute and a string comparer that orders
 * embedded numbers by value. NaturalSortComparer caches each string's split form in a dictionary
 * that is reused across Compare calls. An instance therefore fits one sort and is disposed
 * afterwards; Compare fails once Dispose has nulled the cache.
 */
using System;
using System.ComponentModel;
using System.Collections;
using System.Collections.Generic;
using System.Reflection;

public static class EnumHelper
{
    /// <summary>
    /// Falls back to the member name when no DescriptionAttribute is present.
    /// </summary>
    private static string GetEnumDescription(Enum value)
    {
        FieldInfo fi = value.GetType().GetField(value.ToString());

        DescriptionAttribute[] attributes = (DescriptionAttribute[])fi.GetCustomAttributes(typeof(DescriptionAttribute), false);

        if (attributes != null && attributes.Length > 0)
            return attributes[0].Description;
        else
            return value.ToString();
    }
    public static string GetDescription(System.Type objClass, string property)
    {
        // GetMember(property)[0] throws IndexOutOfRangeException when the type has no member of
        // that name; a property without DescriptionAttribute yields "".
        String methodName = objClass.GetMember(property)[0].Name;
        PropertyInfo propertyInfo = objClass.GetProperty(methodName);
        DescriptionAttribute[] attributes = (DescriptionAttribute[])propertyInfo.GetCustomAttributes(typeof(DescriptionAttribute), false);

        if (attributes != null && attributes.Length > 0)
            return attributes[0].Description;
        else
            return "";
    }
    public static bool SaveAllColumnsInfo(string fileName)
    {
        // Reports success without using fileName.
        return true;
    }
}


namespace BLL.App_Code
{
    public class NaturalSortComparer<T> : IComparer<string>, IDisposable
    {
        /// <summary>
        /// Maps each original string to its split parts and grows with every distinct string
        /// compared until Dispose.
        /// </summary>
        private Dictionary<string, string[]> table = new Dictionary<string, string[]>();

        private bool isAscending;

        public NaturalSortComparer(bool inAscendingOrder = true)
        {
            isAscending = inAscendingOrder;
        }
        #region IComparer<string> Members

        int IComparer<string>.Compare(string x, string y)
        {

            if (x == y)
                return 0;

            string[] x1, y1;

            if (!table.TryGetValue(x, out x1))
            {
                // Spaces are removed first. Splitting on a captured digit group keeps the digits,
                // so "file 10b" becomes "file", "10", "b", and a string that starts with digits
                // gets an empty first part.
                x1 = System.Text.RegularExpressions.Regex.Split(x.Replace(" ", ""), "([0-9]+)");

                table.Add(x, x1);
            }
            if (!table.TryGetValue(y, out y1))
            {
                y1 = System.Text.RegularExpressions.Regex.Split(y.Replace(" ", ""), "([0-9]+)");
                table.Add(y, y1);
            }


            int returnVal;

            // The first differing part decides. "file2" and "file10" differ at "2" versus "10",
            // which compare as 2 < 10, so "file2" sorts first.
            for (int i = 0; i < x1.Length && i < y1.Length; i++)
            {
                if (x1[i] != y1[i])
                {
                    returnVal = PartCompare(x1[i], y1[i]);
                    return isAscending ? returnVal : -returnVal;
                }
            }
            // When all shared parts match, the string with more parts gets -1 and sorts first.
            // Strings that are equal once spaces are removed, such as "a b" and "ab", compare as
            // 0.
            if (y1.Length > x1.Length)
            {
                returnVal = 1;
            }
            else if (x1.Length > y1.Length)
            {
                returnVal = -1;
            }
            else
            {
                returnVal = 0;
            }
            return isAscending ? returnVal : -returnVal;
        }
        #endregion

        /// <summary>
        /// Compares as integers only when both parts parse as int. Otherwise, including digit runs
        /// too long for int, it uses culture-sensitive string comparison.
        /// </summary>
        private static int PartCompare(string left, string right)
        {
            int x, y;
            if (!int.TryParse(left, out x))
                return left.CompareTo(right);

            if (!int.TryParse(right, out y))
                return left.CompareTo(right);

            return x.CompareTo(y);
        }

        #region IDisposable Members

        public void Dispose()
        {
            this.table.Clear();
            this.table = null;
        }
        #endregion
    }
}
