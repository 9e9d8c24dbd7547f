    /*
     * Reads and writes rows of the SystemMessage table through static methods that share the table
     * name held in className. Each method builds its SQL as text, passes values as OleDbParameter
     * objects to SqlHelper, and gets back a count, a scalar or a DataTable. Every read path,
     * whether it fetches all rows or one row by ID, turns each DataRow into a SystemMessage
     * through FillDataRecord. Renaming a column therefore means changing FillDataRecord and the
     * Insert and Update queries together.
     */
    using System;
    using System.Data;
    using System.Data.OleDb;
    using BO;

namespace DAL
{
    public class SystemMessageDB
    {
        /// <summary>
        /// Serves as the table name and, with "ID" appended, as the key column name, so Delete
        /// filters on SystemMessageID. Changing it retargets Delete, GetAllList and GetItem, but
        /// not the literal table names written into Insert and Update.
        /// </summary>
        private static string className = "SystemMessage";

        /// <summary>
        /// حذف نمونه
        /// </summary>
        /// <param name="id">شماره نمونه</param>
        public static bool Delete(int id)
        {
            // Only the identifier parts are built from className; the id value itself is sent as a
            // parameter.
            string sqlquery = "DELETE FROM  " + className  + "  WHERE  " + className + "ID=@PrimaryID";
            OleDbParameter[] parameter = new OleDbParameter[1];
            parameter[0] = new OleDbParameter("@PrimaryID", id);
            int result = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlquery, parameter);
            // Any non-negative count means success, so deleting an ID that matches no row (count
            // 0) still returns true; only a negative result gives false.
            return result >= 0;
        }

        /// <summary>
        /// همه 
        /// </summary>
        public static SystemMessageList GetAllList()
        {
            // Stays null when the query yields no table or no rows, so callers get null rather
            // than an empty list and must check for it.
            SystemMessageList SystemMessageList = null;

            DataTable dt = SqlHelper.ExecuteReader("Select * From " + className);

            if (dt != null && dt.Rows.Count > 0)
            {
                                SystemMessageList = new SystemMessageList();
                                for (int i = 0; i < dt.Rows.Count; i++)
                                    SystemMessageList.Add(FillDataRecord(dt.Rows[i]));
            }
            return SystemMessageList;
        }

        /// <summary>
        /// بر اساس شماره 
        /// </summary>
        /// <param name="id">شماره</param>
        public static SystemMessage GetItem(int id)
        {
            SystemMessage SystemMessage = null;
            // DALBase.GetItem receives the table name and the id; only the first row of its result
            // is used, and null is returned when it finds nothing.
            DataTable dt = DALBase.GetItem(className, id);
            if (dt != null && dt.Rows.Count > 0)
            {
                SystemMessage = FillDataRecord(dt.Rows[0]);
            }
            return SystemMessage;
        }

        /// <summary>
        /// درج
        /// </summary>
        /// <param name="SystemMessage">پارامتر ورودی نمونه</param>
        public static int Insert(SystemMessage SystemMessage)
        {
            string query = "Insert Into SystemMessage (MessageBody, MessageServerID, MessageSubject, Viewed) VALUES (@MessageBody, @MessageServerID, @MessageSubject, @Viewed)";
            // On success the affected-row count is replaced by an ID read back afterwards; the
            // four parameters follow the column order of the VALUES list.
            int result = SqlHelper.ExecuteNoneQuery(query,
                                 new OleDbParameter("@MessageBody", SystemMessage.MessageBody),
                                 new OleDbParameter("@MessageServerID", SystemMessage.MessageServerID),
                                 new OleDbParameter("@MessageSubject", SystemMessage.MessageSubject),
                                 new OleDbParameter("@Viewed", SystemMessage.Viewed)
                                 );
            if (result>0)
            {
                // Sorting IDs in descending order and taking the first cell returns the highest
                // SystemMessageID. For example, inserting one row gives result 1, and if the top
                // ID is then 42, Insert returns 42. A result of 0 or less is returned unchanged.
                DataTable dt = SqlHelper.ExecuteReader("Select SystemMessageID From SystemMessage Order By SystemMessageID Desc");
                result = Convert.ToInt32(dt.Rows[0][0]);
            }
            return result;
        }

        /// <summary>
        /// ویرایش
        /// </summary>
        /// <param name="SystemMessage">پارامتر ورودی نمونه</param>
        public static int Update(SystemMessage SystemMessage)
        {
            string query = "Update SystemMessage SET MessageBody=@MessageBody, MessageServerID=@MessageServerID, MessageSubject=@MessageSubject, Viewed=@Viewed Where SystemMessageID = @SystemMessageID";

            // The OLE DB provider binds parameters by position, so the four SET values come first
            // in query order and the key for the WHERE clause comes last.
            OleDbParameter[] parameter = new OleDbParameter[5];
            parameter[0] = new OleDbParameter("@MessageBody", SystemMessage.MessageBody);
            parameter[1] = new OleDbParameter("@MessageServerID", SystemMessage.MessageServerID);
            parameter[2] = new OleDbParameter("@MessageSubject", SystemMessage.MessageSubject);
            parameter[3] = new OleDbParameter("@Viewed", SystemMessage.Viewed);
            parameter[4] = new OleDbParameter("@SystemMessageID", SystemMessage.SystemMessageID);

            // Whatever int SqlHelper.ExecuteScalar yields for this UPDATE is handed straight to
            // the caller.
            int result = SqlHelper.ExecuteScalar(query,
                                 parameter
                                 );
            return result;
        }

        /// <summary>
        /// تعریف روتین نحوه پر کردن نمونه
        /// </summary>
        /// <param name="dataRow">سطر خوانده شده از پایگاه داده</param>
        private static SystemMessage FillDataRecord(DataRow dataRow)
        {
            SystemMessage SystemMessage = new SystemMessage();
            // Column names here must match the table. Convert.ToBoolean throws on a DBNull in
            // Viewed, while ToString on a DBNull body or subject yields an empty string.
            SystemMessage.SystemMessageID = ConvertDAL.ToInt32(dataRow["SystemMessageID"]);
            SystemMessage.MessageBody = dataRow["MessageBody"].ToString();
            SystemMessage.MessageServerID = ConvertDAL.ToInt32(dataRow["MessageServerID"]);
            SystemMessage.MessageSubject = dataRow["MessageSubject"].ToString();
            SystemMessage.Viewed = Convert.ToBoolean(dataRow["Viewed"]);
                        return SystemMessage;
}
}
}
