/*
 * Offers, in the WebApplication.Ajax namespace, the same swallow-and-default parsing as the global
 * Convert class, limited to int, short, bool, byte and DateTime. Numbers and dates are parsed with
 * the current culture. Any failure, null input included, returns 0, false or today's date.
 */
using System;

namespace WebApplication.Ajax
{
    public class Convert
    {
        public static int ToInt32(object name)
        {
            int result = 0;
            try
            {
                // "42" gives 42, while "4.2" or a value beyond the int range gives 0.
                result = int.Parse(name.ToString());
            }
            catch { result = 0; }
            return result;
        }

        public static short ToInt16(object name)
        {
            short result = 0;
            try
            {
                result = short.Parse(name.ToString());
            }
            catch { result = 0; }
            return result;
        }

        public static bool ToBoolean(object name)
        {
            bool result = false;
            try
            {
                result = bool.Parse(name.ToString());
            }
            catch { result = false; }
            return result;
        }

        public static byte ToByte(object name)
        {
            byte result = 0;
            try
            {
                // byte accepts only 0 to 255, so "256" or "-1" gives 0.
                result = byte.Parse(name.ToString());
            }
            catch { result = 0; }
            return result;
        }

        public static DateTime ToDateTime(object name)
        {
            DateTime result = DateTime.Today;
            try
            {
                result = DateTime.Parse(name.ToString());
            }
            catch { result = DateTime.Today; }
            return result;
        }

    }
}
