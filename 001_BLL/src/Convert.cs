/*
 * Wraps the Parse methods of the built-in types so that any failure yields a fixed default instead
 * of an exception: false, 0, '\0', 0f, or the current date. Each method first turns its argument
 * into text with ToString, so a null argument throws inside the try and also returns the default.
 */
using System;

public class Convert
{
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
            result = byte.Parse(name.ToString());
        }
        catch { result = 0; }
        return result;
    }

    public static char ToChar(object name)
    {
        char result = '\0';
        try
        {
            // char.Parse needs exactly one character, so "ab" or "" gives '\0'.
            result = char.Parse(name.ToString());
        }
        catch { result = '\0'; }
        return result;
    }

    public static DateTime ToDateTime(object name)
    {
        DateTime result = DateTime.Today;
        try
        {
            // An unparseable value gives DateTime.Today, midnight of the current local day, rather
            // than DateTime.MinValue.
            result = DateTime.Parse(name.ToString());
        }
        catch { result = DateTime.Today; }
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

    public static int ToInt32(object name)
    {
        int result = 0;
        try
        {
            result = int.Parse(name.ToString());
        }
        catch { result = 0; }
        return result;
    }

    public static float ToSingle(object name)
    {
        float result = 0f;
        try
        {
            result = float.Parse(name.ToString());
        }
        catch { result = 0f; }
        return result;
    }
}
