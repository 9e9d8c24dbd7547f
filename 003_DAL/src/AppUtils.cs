/*
 * Gathers shared helpers for the data layer: lenient value converters, enum and property
 * description lookups, an exception with a numeric code, and the AppUtils statics. The converters
 * catch every parse failure and return a default (0, false, '\0' or today), and the date helpers
 * rely on that when they parse text. AppUtils turns Gregorian dates into padded Persian-calendar
 * text and back; ConvertMiladiToShamsi writes the two layouts that ConvertShamsiToMiladi reads.
 * The list helpers query lookup rows through SqlHelper and reshape columns 0 and 1 into ItemValue
 * arrays or string grids, and WriteLog records the errors that SqlHelper catches.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.IO;
using System.Reflection;
using BO;

/// <summary>
/// Because this class sits in the global namespace, an unqualified Convert in the program's files
/// binds here before the using System import is searched, so calls such as Convert.ToInt32 in
/// SqlHelper get these default-returning versions; System.Convert must be written out in full to
/// get the throwing ones.
/// </summary>
public class Convert     //Overrides Internal Convert Class 
{
	/// <summary>
	/// Converts the specified value to an integer.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static int ToInt32( object name )
	{
		int value = 0;
		try 
		{
			// Parses the value's text with the current culture; null input throws inside ToString,
			// and that, like "12.5", "" or a number beyond int range, is caught and yields 0, so
			// callers cannot tell a real 0 from a failure.
			value = int.Parse(name.ToString());
		} catch 
		{
			value = 0;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a small integer.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static short ToInt16( object name )
	{
		short value = 0;
		try 
		{
			value = short.Parse(name.ToString());
		} catch 
		{
			value = 0;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a floating point number.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static float ToSingle ( object name )
	{
		float value = 0f;
		try 
		{
			value = float.Parse(name.ToString());
		} catch 
		{
			value = 0f;
		}
		return value;
	}

	/// <summary>
	/// Converts the specified value to a bool value.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static bool ToBoolean( object name )
	{
		bool value = false;
		try 
		{
			// bool.Parse accepts only the words true or false in any letter case, so "1" or "yes"
			// falls back to false.
			value = bool.Parse(name.ToString());
		} catch 
		{
			value = false;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a byte.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static byte ToByte( object name )
	{
		byte value = 0;
		try 
		{
			value = byte.Parse(name.ToString());
		} catch 
		{
			value = 0;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a DateTime value.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static DateTime ToDateTime( object name )
	{
		DateTime value = DateTime.Today;
		try
		{
			// Unparsable or null input gives DateTime.Today, midnight of the current local day, so
			// a bad date becomes today instead of raising an error.
			value = DateTime.Parse(name.ToString());
		} 
		catch 
		{
			value = DateTime.Today;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a char value.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static char ToChar( object name )
	{
		char value = '\0';
		try 
		{
			// char.Parse needs exactly one character; "ab" or "" gives '\0'.
			value = char.Parse(name.ToString());
		} catch 
		{
			value = '\0';
		}
		return value;
	}
}
/// <summary>
/// Mirrors Convert for database values; the visible differences are ToBoolean, which reads a
/// numeric flag instead of the words true or false, and ToObject, which converts in the other
/// direction.
/// </summary>
public class ConvertDAL     //Converts from and to database 
{
	/// <summary>
	/// Converts the specified value to a bool value.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static bool ToBoolean( object name )
	{
		bool value = false;
		try 
		{
			// Goes through Convert.ToByte, so a stored 1 or "1" gives true, while 0, 2, "True" or
			// DBNull (whose text is empty) give false.
			value = (Convert.ToByte(name) == 1);
		} catch 
		{
			value = false;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a byte.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static byte ToByte( object name )
	{
		byte value = 0;
		try 
		{
			value = byte.Parse(name.ToString());
		} catch 
		{
			value = 0;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a char.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static char ToChar( object name )
	{
		char value = '\0';
		try 
		{
			value = char.Parse(name.ToString());
		} catch 
		{
			value = '\0';
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to a DateTime value.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static DateTime ToDateTime( object name )
	{
		DateTime value = DateTime.Today;
		try 
		{
			// DBNull reads as empty text, which fails to parse, so a null date column comes back
			// as today.
			value = DateTime.Parse(name.ToString());
		} 
		catch 
		{
			value = DateTime.Today;
		}
		return value;
	}
	/// <summary>
	/// Returns the integer representation of the specified item.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static short ToInt16( object name )
	{
		short value = 0;
		try
		{
			value = short.Parse(name.ToString());
		} 
		catch 
		{
			value = 0;
		}
		return value;
	}
	/// <summary>
	/// Converts the specified value to an integer.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static int ToInt32( object name )
	{
		int value = 0;
		try 
		{
			// A DBNull or non-numeric column gives 0, so an empty key and a key of 0 look the same
			// to callers.
			value = int.Parse(name.ToString());
		} catch 
		{
			value = 0;
		}
		return value;
	}
	/// <summary>
	/// Returns the specified integer, but checks for '0'.
	/// </summary>
	/// <param name="value"></param>
	/// <returns></returns>
	public static object ToObject( int value )
	{
		object name = null;
		// Zero becomes null and any other number comes back boxed: 5 gives 5, 0 gives null.
		if (value != 0)
			name = value;
		return name;
	}
	/// <summary>
	/// Converts the specified value to a floating point number.
	/// </summary>
	/// <param name="name"></param>
	/// <returns></returns>
	public static float ToSingle( object name )
	{
		float value = 0f;
		try 
		{
			value = float.Parse(name.ToString());
		} catch 
		{
			value = 0f;
		}
		return value;
	}
}

/// <summary>
/// Returns an enum member's Description attribute text, or its name if it has none;
/// AppUtils.GetEnumDescription does the same with DisplayName.
/// </summary>
public static class EnumHelper
{
	public static string GetEnumDescription(Enum value)
	{
		// The field is looked up by the member's text, so value must be a single named member; an
		// undefined number or a flag combination has no field of that name, and fi is then null.
		FieldInfo fi = value.GetType().GetField(value.ToString());

		DescriptionAttribute[] attributes = (DescriptionAttribute[])fi.GetCustomAttributes(typeof(DescriptionAttribute), false);

		if ( attributes != null && attributes.Length > 0 )
			return attributes[0].Description;
		else
			return value.ToString();
	}

}

/// <summary>
/// The message-only constructor leaves Number at 0.
/// </summary>
public class ApplicationExeption : Exception
{
    public int Number;

    /// <param name="message"></param>
    public ApplicationExeption(string message) : base(message)
    {
    }

    /// <param name="message"></param>
    /// <param name="number"></param>
    public ApplicationExeption(string message, int number) : base(message)
    {
        Number = number;
    }
}

namespace DAL
{
    public sealed class AppUtils
	{
		#region Time Methods
		/// <summary>
		/// Returns time in format HH:mm:ss
		/// </summary>
		/// <param name="InputDate"></param>
		/// <returns></returns>
		public static string GetCorrectTime(DateTime InputDate)
		{
			string strTargetDate=""; 
			// Pads each part to two digits by string length, e.g. 9:05:07 becomes "09:05:07";
			// hours run 0 to 23, so the result is always eight characters.
			if(InputDate.Hour.ToString().Length!=2)  
				strTargetDate="0"+InputDate.Hour.ToString();
			else
				strTargetDate=InputDate.Hour.ToString();
			strTargetDate+=":";
			strTargetDate+=(InputDate.Minute.ToString().Length==2)?InputDate.Minute.ToString():"0"+InputDate.Minute.ToString();
			strTargetDate+=":";
			strTargetDate+=(InputDate.Second.ToString().Length==2)?InputDate.Second.ToString():"0"+InputDate.Second.ToString();
			return strTargetDate;
		}
		#endregion

		#region Date Methods
		/// <summary>
		/// Gets the correct date.
		/// </summary>
		/// <param name="InputDate"></param>
		/// <returns></returns>
		public static string GetCorrectDate(DateTime InputDate)
		{
			string strTargetDate="";
			// A year that is not four digits gets only one leading zero, so year 999 gives "0999"
			// but year 5 gives "05"; 7 March 2023 gives "2023/03/07".
			strTargetDate=(InputDate.Year.ToString().Length==4)?InputDate.Year.ToString():"0"+InputDate.Year.ToString();
			strTargetDate+="/";
			strTargetDate+=(InputDate.Month.ToString().Length==2)?InputDate.Month.ToString():"0"+InputDate.Month.ToString();
			strTargetDate+="/";
			strTargetDate+=(InputDate.Day.ToString().Length==2)?InputDate.Day.ToString():"0"+InputDate.Day.ToString();
			return strTargetDate;
		}

        public static string ConvertMiladiToShamsi(DateTime gregorianDate, bool dateTimeFormat = false)
        {
            // PersianCalendar throws ArgumentOutOfRangeException for dates before its minimum
            // supported date; every part except the year is padded to two digits.
            PersianCalendar cal = new PersianCalendar();

            string year = cal.GetYear(gregorianDate).ToString();

            string month = cal.GetMonth(gregorianDate).ToString();
            month = month.Length == 1 ? "0" + month : month;

            string day = cal.GetDayOfMonth(gregorianDate).ToString();
            day = day.Length == 1 ? "0" + day : day;

            string hour = cal.GetHour(gregorianDate).ToString();
            hour = hour.Length == 1 ? "0" + hour : hour;

            string min = cal.GetMinute(gregorianDate).ToString();
            min = min.Length == 1 ? "0" + min : min;

            string sec = cal.GetSecond(gregorianDate).ToString();
            sec = sec.Length == 1 ? "0" + sec : sec;

            // The two layouts differ in order: the date-only form is year first ("1402/03/07"),
            // while the timed form is day first with no seconds ("07/03/1402 14:30").
            if (!dateTimeFormat)
                return year + '/' + month + '/' + day;
            else
                return day + '/' + month + '/' + year + ' ' + hour + ':' + min;
        }

        public static string ConvertMiladiToShamsi(string gregorianDate)
        {
            // Uses this program's Convert, so unparsable text becomes today and the result is
            // today's Persian date at 00:00 in the day-first timed layout.
            return ConvertMiladiToShamsi(Convert.ToDateTime(gregorianDate), true);
        }
        public static string ConvertMiladiToShamsiDate(string gregorianDate)
        {
            // With a four-digit Persian year the date-only layout is exactly ten characters; a
            // shorter year would make Substring throw.
            return (ConvertMiladiToShamsi(Convert.ToDateTime(gregorianDate), false)).Substring(0, 10);
        }

        public static string GenericDateFormat(string persianDate)
        {
            // Empty text is returned unchanged; any other input needs at least two slashes, or the
            // part indexing throws.
            if (persianDate == "")
                return persianDate;
            string[] parts = persianDate.Split('/');

            string year;
            string month;
            string day;
            year = parts[0];
            month = parts[1];
            day = parts[2];
            // Only month and day are padded, so "1402/3/7" gives "1402/03/07"; any time after the
            // day stays attached to it, so "1402/3/7 10:00" keeps "7 10:00" unpadded.
            month = month.Length == 1 ? "0" + month : month;
            day = day.Length == 1 ? "0" + day : day;
            return year + '/' + month + '/' + day;
           
        }

        public static string GenericDateFormatGeorgian(DateTime GeorgianDate)
        {
            string year;
            string month;
            string day;
            year = GeorgianDate.Year.ToString();
            day = GeorgianDate.Day.ToString();
            month = GeorgianDate.Month.ToString();
            day = day.Length == 1 ? "0" + day : day;
            month = month.Length == 1 ? "0" + month : month;
            return year + '/' + month + '/' + day;
           
        }

        public static DateTime ConvertShamsiToMiladi(string persianDate)
        {
            DateTime gregorianDate;
            PersianCalendar cal = new PersianCalendar();

            // A space marks a time part, so an unpadded "1402/3/7" is read as a date only.
            bool containsTime = persianDate.IndexOf(' ') >= 0;

            string[] parts = persianDate.Split(' ');

            string date = parts[0];
            string year;
            string month;
            string day;

            string[] dateparts = date.Split('/');

            if (containsTime)
            {

                string time = parts[1];

                string[] timeparts = time.Split(':');

                // The timed text is read day/month/year, the layout ConvertMiladiToShamsi writes
                // with dateTimeFormat, so "07/03/1402 14:30" becomes Persian 1402-03-07 14:30 with
                // seconds at 0.
                gregorianDate = cal.ToDateTime(Convert.ToInt16(dateparts[2]), Convert.ToInt16(dateparts[1]) , Convert.ToInt16(dateparts[0]), Convert.ToInt16(timeparts[0]), Convert.ToInt16(timeparts[1]), 0, 0);
            }
            else
            {

                year = dateparts[0];
                month = dateparts[1];
                day = dateparts[2];
                // The date-only text is read year/month/day at midnight; a part that fails to
                // parse becomes 0 through Convert.ToInt16, and PersianCalendar.ToDateTime rejects
                // 0 with ArgumentOutOfRangeException.
                gregorianDate = cal.ToDateTime((int)Convert.ToInt16(year), (int)Convert.ToInt16(month), (int)Convert.ToInt16(day), 0, 0, 0, 0);
            }
            return gregorianDate;
        }

        public static DateTime ConvertShamsiToMiladiDate(string persianDate)
        { 
            DateTime gregorianDate;
            PersianCalendar cal = new PersianCalendar();

            // Any time after a space is dropped and the date is always read year/month/day at
            // midnight, so the day-first timed layout is not read in its own order here.
            string[] parts = persianDate.Split(' ');

            string date = parts[0];
            string year;
            string month;
            string day;

            string[] dateparts = date.Split('/');

            year = dateparts[0];
            month = dateparts[1];
            day = dateparts[2];
            gregorianDate = cal.ToDateTime((int)Convert.ToInt16(year), (int)Convert.ToInt16(month), (int)Convert.ToInt16(day), 0, 0, 0, 0);
        
            return gregorianDate;
        }

        public static DateTime ConvertShamsiToMiladi(PersianCalendar persianCal)
        {
            return ConvertShamsiToMiladi(persianCal.ToString());
        }
		#endregion

		#region Common List Methods
		/// <summary>
		/// Returns lists that are used as the datasource for the drop down lists.
		/// </summary>
		/// <param name="className"></param>
		/// <returns></returns>
		public static ItemValue[] GetClassList( string className )
		{
			// Returns null, not an empty array, when there is no table or no rows, so callers must
			// check for null.
			ItemValue[] classList = null;
			DataTable table = GetClassList_DT(className);
			if ( table != null )
			{
				ItemValue Item = null;
				if ( table.Rows.Count > 0 )
				{
					classList = new ItemValue[table.Rows.Count];
					for ( int i=0; i < table.Rows.Count; i++ )
					{
						Item = new ItemValue();
						// Column 0 is the ID, where non-numeric or null gives 0, and column 1 is
						// the display text, where DBNull becomes "".
						Item.ID = ConvertDAL.ToInt32(table.Rows[i][0]);
						Item.Value = table.Rows[i][1].ToString();
						classList[i] = Item;
					}
				}
			}
			return classList;
		}

		public static ItemValue[] GetClassListByParentId(string className, string propertyName,
													 string value)
		{
			ItemValue[] classList = null;
			DataTable table = GetClassListParentId(className, propertyName,value);
			if (table != null)
			{
				ItemValue Item = null;
				if (table.Rows.Count > 0)
				{
					classList = new ItemValue[table.Rows.Count];

					for (int counter = 0; counter < table.Rows.Count; counter++)
					{
						Item = new ItemValue();
						Item.ID = ConvertDAL.ToInt32(table.Rows[counter][0]);
						Item.Value = table.Rows[counter][1].ToString();
						classList[counter] = Item;
					}
				}
			}
			return classList;
		}

		/// <summary>
		/// Returns lists that are used as the datasource for the drop down lists.
		/// </summary>
		/// <param name="className"></param>
		/// <returns></returns>
		public static string[,] GetClassListStr( string className )
		{
			// Unlike GetClassList, no rows give a 0-by-0 array rather than null.
			string[,] classList=new string[0,0];
			DataTable table = GetClassList_DT(className);
			if ( table != null )
			{
				string[,] tempList=new string[table.Rows.Count, 2];
				if ( table.Rows.Count > 0 )
				{
					classList=new string[table.Rows.Count, 2];
					for ( int i=0; i < table.Rows.Count; i++ )
					{
						// The columns are swapped compared with ItemValue: [i,0] holds the text
						// and [i,1] the ID, both as strings.
						tempList[i,0]=table.Rows[i][1].ToString();
						tempList[i,1]=table.Rows[i][0].ToString();
					}
					classList=tempList;
				}
			}
			return classList;
		}
		public static string[,] GetClassListStrByParentId( string className, string propertyName, string value )
		{
			string[,] classList = new string[0, 0];
			DataTable table = GetClassListParentId(className,propertyName,value);
			if (table != null)
			{
				string[,] tempList = new string[table.Rows.Count, 2];
				if (table.Rows.Count > 0)
				{
					classList = new string[table.Rows.Count, 2];
					for (int counter = 0; counter < table.Rows.Count; counter++)
					{
						tempList[counter, 0] = table.Rows[counter][1].ToString();
						tempList[counter, 1] = table.Rows[counter][0].ToString();
					}
					classList = tempList;
				}
			}
			return classList;
		}

        /// <summary>
        /// Retrieves a class property's Description Attribute.
        /// </summary>
        /// <param name="objClass"></param>
        /// <param name="property"></param>
        /// <returns></returns>
		public static string GetDescription( Type objClass, string property )
		{
			// For an unknown name GetMember returns an empty array and the method returns ""; the
			// lookup is case-sensitive and finds only public members, and the member must be a
			// property, or GetProperty returns null.
			if(objClass.GetMember(property) == null || objClass.GetMember(property).Length == 0)
				return "";
			string objClassName = objClass.GetMember(property)[0].Name;
			PropertyInfo propertyInfo = objClass.GetProperty(objClassName);

			DescriptionAttribute[] displayAttribute = (DescriptionAttribute[])propertyInfo.GetCustomAttributes(typeof(DescriptionAttribute), false);
			if(displayAttribute != null && displayAttribute.Length > 0)
				return displayAttribute[0].Description;
			return "";
		}
		public static string GetDescription( string className, string property )
		{
			// If no class in the BO assembly matches, GetTypeByClass returns null and the next
			// call fails, so className must name a BO class.
			Type typeClass = GetTypeByClass("BO",className);
			return GetDescription(typeClass,property);
		}

        /// <param name="value"></param>
        /// <returns></returns>
		public static string GetEnumDescription(Enum value)
		{
			// Reads DisplayNameAttribute, while EnumHelper reads DescriptionAttribute, so the two
			// helpers can return different text for the same member; value must again be a single
			// named member.
			FieldInfo fi = value.GetType().GetField(value.ToString());

			DisplayNameAttribute[] attributes = (DisplayNameAttribute[])fi.
				GetCustomAttributes(typeof(DisplayNameAttribute),false);

			if (attributes != null && attributes.Length > 0)
			{
				return attributes[0].DisplayName;
			}
			else
			{
				return value.ToString();
			}
		}


		#endregion

		#region Other Methods

        /// <param name="persianDate"></param>
        /// <param name="days"></param>
        /// <returns></returns>
        public static bool IsBetweenDays(string persianDate, int days)
        {
            // The text goes through ConvertShamsiToMiladi, so a date-only value is read year first
            // and a timed value day first.
            return IsBetweenDays(AppUtils.ConvertShamsiToMiladi(persianDate), days);
        }

        /// <summary>
        /// Check if the gregorian date is older by days specified, than today.
        /// </summary>
        /// <param name="gregorianDate"></param>
        /// <param name="days"></param>
        /// <returns></returns>
        public static bool IsBetweenDays(DateTime gregorianDate, int days)
        {
            // TimeSpan.Days truncates, so the result is true only once a whole day has passed
            // beyond date plus days: for 1 Jan 00:00 and days 2, the time 3 Jan 23:00 gives 0 and
            // false, and 4 Jan 00:00 gives 1 and true.
            if ((DateTime.Now - gregorianDate.AddDays(days)).Days > 0)
                return true;
            return false;
        }

        /// <summary>
        /// Saves the all columns info.
        /// </summary>
        /// <param name="fileName">Name of the file.</param>
        public static bool SaveAllColumnsInfo(string fileName)
        {
            // The name is sent as text with CommandType.Text; success needs at least one affected
            // row, and the -1 that ExecuteNoneQuery returns on an OleDbException reads as false.
            string textCommand = "SaveAllColumnsInfo";

            var list = new System.Data.OleDb.OleDbParameter[1];
            list[0] = new System.Data.OleDb.OleDbParameter("@FileName", fileName);
            return SqlHelper.ExecuteNoneQuery(textCommand, list) > 0;
        }

		/// <param name="msgtext"></param>
		public static void WriteLog(string msgtext)
		{
			StreamWriter sw = null;
			try
			{
                // AppendText creates the file if it is missing, and each call adds one timestamped
                // line.
                sw = File.AppendText("c:\\BellelixLog.txt");
				sw.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " -> " + msgtext);
			}
			finally
			{
				sw.Close();
			}
		}
		#endregion

		#region Private methods
		private static DataTable GetClassList_DT( string className )
		{
			// OLE DB binds parameters by position rather than by name, so the single parameter
			// fills the command's first placeholder.
			string textCommand = "GetClassList";

			var list = new System.Data.OleDb.OleDbParameter[1];
			list[0] = new System.Data.OleDb.OleDbParameter("@ClassName", className);
			return SqlHelper.ExecuteReader(textCommand, list);
		}

		private static DataTable GetClassListParentId(string className, string propertyName,
													 string propertyValue)
		{
			string textCommand = "GetClassListByParentId";

			// The parameter order must match the placeholder order, because OLE DB ignores the
			// names.
			var list = new System.Data.OleDb.OleDbParameter[3];

			list[0] = new System.Data.OleDb.OleDbParameter("@ClassName", className);
			list[1] = new System.Data.OleDb.OleDbParameter("@PropertyName", propertyName);
			list[2] = new System.Data.OleDb.OleDbParameter("@PropertyValue", propertyValue);
			return SqlHelper.ExecuteReader(textCommand, list);
		}

		public static Type GetTypeByClass(string assemblyName, string className)
		{
			var asm = Assembly.Load(assemblyName);
			
			// Types are scanned in assembly order, and the first class whose full name ends in "."
			// plus className, ignoring case, wins; "automessage" matches BO.AutoMessage, but so
			// would a class of the same name in another namespace.
			foreach (var type in asm.GetTypes())
				if (type.IsClass)
					if (type.FullName.EndsWith("." + className, StringComparison.CurrentCultureIgnoreCase))
					{
						// An instance is created before the type is returned, so the class needs a
						// public parameterless constructor or Activator throws, and its
						// constructor runs; the returned type equals the loop's type.
						var Class = Activator.CreateInstance(type);
					    return Class.GetType();
					}
			return null;
		}
		#endregion
	}
}
