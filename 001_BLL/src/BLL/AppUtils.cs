/*
 * Collects static business-layer helpers: Persian calendar date formatting and day arithmetic,
 * reflection lookups over types in the BO assembly, enum-to-display-text conversion and a
 * ten-digit national code checksum. Most class, description and date-shift members forward to
 * DAL.AppUtils. The enum helpers first resolve a member by its integer value and then read its
 * EnumDisplayAttribute, so GetEnumDescription(name, index) runs type lookup, value match and
 * attribute read in that order. Types named by string are resolved in the BO assembly through
 * DynaInvoke before any reflection runs.
 */
using System;
using System.Reflection;
using System.Collections;
using BO;
using DAL;
using System.ComponentModel;

namespace BLL
{
    public class AppUtils
    {
        #region Date Time

        /// <summary>
        /// Substring(0, 10) keeps the yyyy/MM/dd text produced by the default format of
        /// ConvertMiladiToShamsi; a shorter result would make Substring throw.
        /// </summary>
        public static string ConvertMiladiToShamsiDate(string gregorianDate)
        {
            return ConvertMiladiToShamsi(ConvertDAL.ToDateTime(gregorianDate)).Substring(0, 10);
        }

        /// <summary>
        /// Each part is read from PersianCalendar, and one-digit month, day, hour, minute and
        /// second values are padded to two digits. Month 3 and day 9 give "yyyy/03/09" by default,
        /// or "09/03/yyyy HH:mm" when dateTimeFormat is true; seconds are computed but appear in
        /// neither result.
        /// </summary>
        public static string ConvertMiladiToShamsi(DateTime gregorianDate, bool dateTimeFormat = false)
        {
            System.Globalization.PersianCalendar _PersianCalendar = new System.Globalization.PersianCalendar();
            string yearNo = "";
            string monthNo = "";
            string dayNo = "";
            string hourNo = "";
            string minuteNo = "";
            string secondNo = "";

            yearNo = _PersianCalendar.GetYear(gregorianDate).ToString();

            monthNo = _PersianCalendar.GetMonth(gregorianDate).ToString();
            monthNo = (monthNo.Length == 1 ? "0" + monthNo : monthNo);

            dayNo = _PersianCalendar.GetDayOfMonth(gregorianDate).ToString();
            dayNo = (dayNo.Length == 1 ? "0" + dayNo : dayNo);

            hourNo = _PersianCalendar.GetHour(gregorianDate).ToString();
            hourNo = (hourNo.Length == 1 ? "0" + hourNo : hourNo);

            minuteNo = _PersianCalendar.GetMinute(gregorianDate).ToString();
            minuteNo = (minuteNo.Length == 1 ? "0" + minuteNo : minuteNo);

            secondNo = _PersianCalendar.GetSecond(gregorianDate).ToString();
            secondNo = (secondNo.Length == 1 ? "0" + secondNo : secondNo);

            if (!dateTimeFormat)
                return yearNo + "/" + monthNo + "/" + dayNo;
            else
                return dayNo + "/" + monthNo + "/" + yearNo + " " + hourNo + ":" + minuteNo;
        }

        /// <summary>
        /// Builds HH:mm:ss from the 24-hour Gregorian parts, padding each to two digits, so 7:05:09
        /// gives "07:05:09".
        /// </summary>
        public static string GetCorrectTime(DateTime InputDate)
        {
            string Result = "";
            Result = (InputDate.Hour.ToString().Length == 2 ? InputDate.Hour.ToString() : "0" + InputDate.Hour.ToString());
            Result += ":";
            Result += (InputDate.Minute.ToString().Length == 2 ? InputDate.Minute.ToString() : "0" + InputDate.Minute.ToString());
            Result += ":";
            Result += (InputDate.Second.ToString().Length == 2 ? InputDate.Second.ToString() : "0" + InputDate.Second.ToString());

            return Result;
        }

        /// <summary>
        /// Builds a Gregorian yyyy/MM/dd string with no culture formatting. The year gets one
        /// leading zero whenever it is not four digits long, so year 999 becomes "0999"; month and
        /// day are padded to two digits.
        /// </summary>
        public static string GetCorrectDate(DateTime InputDate)
        {
            string Result = "";
            Result = (InputDate.Year.ToString().Length == 4 ? InputDate.Year.ToString() : "0" + InputDate.Year.ToString());
            Result += "/";
            Result += (InputDate.Month.ToString().Length == 2 ? InputDate.Month.ToString() : "0" + InputDate.Month.ToString());
            Result += "/";
            Result += (InputDate.Day.ToString().Length == 2 ? InputDate.Day.ToString() : "0" + InputDate.Day.ToString());

            return Result;
        }

        /// <summary>
        /// Round trip: DAL converts the Persian date string to a DateTime, the DateTime is shifted,
        /// and the result is formatted back as a Persian date; negative days move backwards.
        /// </summary>
        public static string AddDays(string persianDate, int days)
        {
            return AddDays(DAL.AppUtils.ConvertShamsiToMiladi(persianDate), days);
        }

        public static string AddDays(DateTime gregorianDate, int days)
        {
            return DAL.AppUtils.ConvertMiladiToShamsi(gregorianDate.AddDays(days), false);
        }

        #endregion

        #region Classes

        public static ItemValue[] GetClassList(string className)
        {
            return DAL.AppUtils.GetClassList(className);
        }

        public static ItemValue[] GetClassListByParentId(string className, string propertyName, string value)
        {
            return DAL.AppUtils.GetClassListByParentId(className, propertyName, value);
        }

        public static string[,] GetClassListStr(string className)
        {
            return DAL.AppUtils.GetClassListStr(className);
        }

        public static string[,] GetClassListStrByParentId(string className, string propertyName, string propertyValue)
        {
            return DAL.AppUtils.GetClassListStrByParentId(className, propertyName, propertyValue);
        }

        public static string GetDescription(System.Type objClass, string property)
        {
            return DAL.AppUtils.GetDescription(objClass, property);
        }

        public static string GetDescription(string className, string property)
        {
            // The class name is resolved to a Type in the BO assembly before the Type overload
            // does the lookup.
            System.Type objClass = DynaInvoke.GetTypeByClass("BO", className);
            return GetDescription(objClass, property);
        }

        #endregion

        #region Enum

        /// <summary>
        /// Enum.ToObject accepts numbers that have no named member, so 99 comes back as an enum
        /// value of 99 even if no member has it. T must be an enum type or ToObject throws
        /// ArgumentException.
        /// </summary>
        public static T NumToEnum<T>(int number)
        {
            return (T)(Enum.ToObject(typeof(T), number));
        }

        public static Enum GetEnumByItemIndex(Enum enumInput, int itemIndex)
        {
            return GetEnumByItemIndex(enumInput.GetType(), itemIndex);
        }

        /// <summary>
        /// itemIndex is a member's value, not its position: for values 1, 2 and 5, index 5 returns
        /// the third member and index 3 returns null. The unboxing cast to int requires the enum's
        /// underlying type to be int.
        /// </summary>
        public static Enum GetEnumByItemIndex(System.Type enumType, int itemIndex)
        {
            int x;
            foreach (Enum val in Enum.GetValues(enumType))
            {
                x = (int)Enum.Parse(enumType, Enum.GetName(enumType, val));
                if (x == itemIndex)
                    return val;
            }

            return null;
        }

        public static Enum GetEnumByItemIndex(string enumName, int itemIndex)
        {
            return GetEnumByItemIndex(DynaInvoke.GetEnumByClass("BO", enumName), itemIndex);
        }

        /// <summary>
        /// GetEnumByItemIndex returns null for an unmatched index, so each of these overloads ends
        /// in the ArgumentNullException of GetEnumDescription(Enum) when no member has that value.
        /// </summary>
        public static string GetEnumDescription(Enum Enum, int itemIndex)
        {
            return GetEnumDescription(GetEnumByItemIndex(Enum, itemIndex));
        }

        public static string GetEnumDescription(string enumName, int itemIndex)
        {
            return GetEnumDescription(GetEnumByItemIndex(DynaInvoke.GetEnumByClass("BO", enumName), itemIndex));
        }

        public static string GetEnumDescription(System.Type type, int itemIndex)
        {
            return GetEnumDescription(GetEnumByItemIndex(type, itemIndex));
        }

        public static string GetEnumDescription(Enum value)
        {
            if (value == null)
            {
                throw new ArgumentNullException("value is null");
            }

            string description = value.ToString();
            // GetField finds a field only when the value is a single named member; a combined or
            // unnamed value leaves fieldInfo null.
            FieldInfo fieldInfo = value.GetType().GetField(description);
            EnumDisplayAttribute[] attributes = (EnumDisplayAttribute[])fieldInfo.GetCustomAttributes(typeof(EnumDisplayAttribute), false);

            // The first EnumDisplayAttribute's DisplayName wins; without one, the member name
            // itself is returned.
            if (attributes != null && attributes.Length > 0)
            {
                description = attributes[0].DisplayName;
            }

            return description;
        }

        #endregion

        #region Property

        public static ArrayList GetPropertiesInClass(string className)
        {
            // Stays null when the class has no public properties, so callers get null rather than
            // an empty list.
            ArrayList result = null;
            Type objClass = DynaInvoke.GetTypeByClass("BO", className);
            PropertyInfo[] properties = objClass.GetProperties();;
            if (properties.Length > 0)
            {
                result = new ArrayList(properties.Length);
                foreach (PropertyInfo prop in properties)
                {
                    result.Add(prop.Name);
                }
            }

            return result;

        }

        /// <summary>
        /// Returns the first property, in GetProperties order, whose DBFieldAttribute Name equals
        /// fieldName after ToLower on both sides, or "" when none matches. A null fieldName throws
        /// at ToLower once a DBFieldAttribute is reached.
        /// </summary>
        public static string GetPropertyNameByFieldName(string className, string fieldName)
        {
            string assemblyName = "BO";
            Assembly assembly = Assembly.Load(assemblyName);

            Type objClass = DynaInvoke.GetTypeByClass(assemblyName, className);
            PropertyInfo[] properties = objClass.GetProperties(); ;
            foreach (PropertyInfo prop in properties)
            {
                object[] ats = prop.GetCustomAttributes(true);
                foreach (Attribute attr in ats)
                {
                    if (attr is DBFieldAttribute)
                    {
                        if (attr != null && ((DBFieldAttribute)attr).Name.ToLower() == fieldName.ToLower())
                            return prop.Name;
                    }
                }
            }

            return "";
        }
        #endregion
        /// <summary>
        /// The Persian date string is converted to a DateTime by DAL before the DateTime overload
        /// runs.
        /// </summary>
        public static bool IsBetweenDays(string persianDate, int days)
        {
            return IsBetweenDays(DAL.AppUtils.ConvertShamsiToMiladi(persianDate), days);
        }

        public static bool IsBetweenDays(DateTime gregorianDate, int days)
        {
            return DAL.AppUtils.IsBetweenDays(gregorianDate, days);
        }

        public static bool IsValidNationalCode(string nationalCode)
        {
            bool valid = false;
            // Null, empty or any length other than 10 is invalid, and so are the ten strings made
            // of one repeated digit.
            if (string.IsNullOrEmpty(nationalCode) || nationalCode.Length != 10)
                return valid;
            else if (nationalCode == "0000000000" ||
                    nationalCode == "1111111111" ||
                    nationalCode == "2222222222" ||
                    nationalCode == "3333333333" ||
                    nationalCode == "4444444444" ||
                    nationalCode == "5555555555" ||
                    nationalCode == "6666666666" ||
                    nationalCode == "7777777777" ||
                    nationalCode == "8888888888" ||
                    nationalCode == "9999999999")
                return valid;
            else
            {
                long sum = 0, mod = 0;
                // The first nine digits are weighted 10 down to 2, so the digit at position 0
                // counts ten times and the one at position 8 counts twice.
                for (int i = 0; i < 9; i++)
                {
                    int temp = ConvertDAL.ToInt32(nationalCode[i]);
                    sum += temp * (10 - i);
                }
                // The check digit must equal mod when mod is 0 or 1, and 11 - mod otherwise. For
                // example, a weighted sum of 145 gives 145 % 11 = 2, so the tenth digit must be 9.
                mod = sum % 11;
                if (mod < 2)
                    valid = (ConvertDAL.ToInt32(nationalCode[9]) == mod);
                else
                    valid = (ConvertDAL.ToInt32(nationalCode[9]) == 11 - mod);
                return valid;
            }
        }

        #region | Utility Methods |

        public static bool SaveAllColumnsInfo(string fileName)
        {
            return DAL.AppUtils.SaveAllColumnsInfo(fileName);
        }

        #region Private Methods
        /// <summary>
        /// Builds a [count, 2] table of description and value strings, using each member's integer
        /// value as its row index. The enum's values must therefore run from 0 to count-1 without
        /// gaps, or a write lands out of range.
        /// </summary>
        private static string[,] BindItemsstr(System.Type enumType)
        {
            string[,] arrResult = new string[Enum.GetValues(enumType).Length, 2];
            int x;
            foreach (Enum val in Enum.GetValues(enumType))
            {
                x = (int)Enum.Parse(enumType, Enum.GetName(enumType, val));
                arrResult[x, 0] = AppUtils.GetEnumDescription(val);
                arrResult[x, 1] = x.ToString();
            }

            return arrResult;
        }
        #endregion


        #endregion
    }
}
