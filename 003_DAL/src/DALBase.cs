using System;
using System.Data;
using System.Data.OleDb;
using System.IO;
using System.Reflection;

namespace DAL
{
	public class DALBase
	{
		/// <summary>
		/// Deletes the item.
		/// </summary>
		/// <param name="className">Name of the class.</param>
		/// <param name="id">The id.</param>
		public static bool Delete(string className, int id)
		{
			// This is always DALBase, whatever className was passed in; it is used only in the log
			// line.
			var reflectionObjType = System.Reflection.MethodBase.GetCurrentMethod().DeclaringType;

			StreamWriter sw = null;
			try
			{
				// Every delete first appends to a fixed file on D:. If that fails, the delete
				// never runs.
				sw = File.AppendText("d:\\Delete.log");
				sw.WriteLine(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " --> Input Parameter: " + className + " - Reflection: " + reflectionObjType.Name);
			}
			finally
			{
				sw.Close();
			}

			var commandType = CommandType.Text;

			// OLE DB parameters can't supply a table or column name, and they bind by position,
			// not by name.
			string textCommand = "DELETE FROM " + className + " WHERE " + className + "ID=?";
			var list = new OleDbParameter[1];
			list[0] = new OleDbParameter("@PrimaryID", id);

			// Any result of 0 or more counts as success, including 0 rows deleted; only an
			// OleDbException, mapped to -1, gives false.
			return (SqlHelper.ExecuteNoneQuery(commandType, textCommand, list) >= 0);

		}

        /// <summary>
        /// Executes the reader_ select all.
        /// </summary>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static DataTable ExecuteReader_SelectAll(params OleDbParameter[] commandParameters)
        {
            // The table name from the first parameter's Value is put straight into the SQL text.
            return SqlHelper.ExecuteReader(CommandType.Text, "SELECT * FROM " + commandParameters[0].Value.ToString());
        }


        /// <summary>
        /// Executes the reader_ select by ID.
        /// </summary>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static DataTable ExecuteReader_SelectByID(params OleDbParameter[] commandParameters)
        {
            return SqlHelper.ExecuteReader(CommandType.StoredProcedure, "sp__selectById", commandParameters);
        }

        /// <summary>
        /// Executes the reader_ select where.
        /// </summary>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static DataTable ExecuteReader_SelectWhere(params OleDbParameter[] commandParameters)
        {
            return SqlHelper.ExecuteReader(CommandType.StoredProcedure, "sp__selectWhere", commandParameters);
        }

		/// <summary>
		/// Gets the item.
		/// </summary>
		/// <param name="className">Name of the class.</param>
		/// <param name="id">The id.</param>
		/// <returns></returns>
		public static DataTable GetItem(string className, int id)
		{
			// An id of 0 means unset, so null is returned without querying.
			if (id == 0)
				return null;

			// The id is an int, so only className is put into the SQL text unchecked.
			string textCommand = "SELECT * FROM " + className + " Where " + className + "ID=" + id;
			return SqlHelper.ExecuteReader(textCommand);
		}
	}
}
