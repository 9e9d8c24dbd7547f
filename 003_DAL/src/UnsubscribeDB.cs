    /*
     * Stores and looks up phone numbers in the Unsubscribe table, whose rows hold only
     * UnsubscribeID and CellPhone. Static methods share the table name in className, send values
     * to SqlHelper as OleDbParameter objects, and turn every row they read into an Unsubscribe
     * through FillDataRecord. Besides lookup by ID, GetItemByCellPhone finds an entry by its exact
     * phone string, which is how a caller can tell whether a number is already on the list.
     */
    using System;
    using System.Linq;
    using System.Data;
    using System.Data.OleDb;
    using BO;

namespace DAL
{
    public class UnsubscribeDB
    {
        /// <summary>
        /// Supplies both the table name and, with "ID" appended, the key column UnsubscribeID used
        /// by Delete and DALBase.GetItem.
        /// </summary>
        private static string className = "Unsubscribe";

        /// <summary>
        /// حذف نمونه
        /// </summary>
        /// <param name="id">شماره نمونه</param>
        public static bool Delete(int id)
        {
            string sqlquery = "DELETE FROM  " + className  + "  WHERE  " + className + "ID=@PrimaryID";
            OleDbParameter[] parameter = new OleDbParameter[1];
            parameter[0] = new OleDbParameter("@PrimaryID", id);
            int result = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlquery, parameter);
            // Deleting an ID with no matching row gives a count of 0 and still returns true.
            return result >= 0;
        }

        /// <summary>
        /// همه 
        /// </summary>
        public static UnsubscribeList GetAllList()
        {
            // Remains null when nothing is read, so an empty table yields null instead of an empty
            // UnsubscribeList.
            UnsubscribeList UnsubscribeList = null;

            DataTable dt = SqlHelper.ExecuteReader("Select * From " + className);

            if (dt != null && dt.Rows.Count > 0)
            {
                                UnsubscribeList = new UnsubscribeList();
                                for (int i = 0; i < dt.Rows.Count; i++)
                                    UnsubscribeList.Add(FillDataRecord(dt.Rows[i]));
            }
            return UnsubscribeList;
        }

        /// <summary>
        /// بر اساس شماره موبایل
        /// </summary>
        public static Unsubscribe GetItemByCellPhone(string CellPhone)
        {
            Unsubscribe Unsubscribe = null;

            string query =
                  @"Select * from Unsubscribe Where CellPhone = @CellPhone";
     
            // The phone number is compared as an exact string match, so the same number written in
            // another format will not match.
            DataTable dt = SqlHelper.ExecuteReader(query,
                                        new OleDbParameter("@CellPhone", CellPhone));
            // Only the first matching row is used if a number appears more than once; with no
            // match the method returns null.
            if (dt != null && dt.Rows.Count > 0)      
                 Unsubscribe = FillDataRecord(dt.Rows[0]);                                 

            return Unsubscribe;
        }

        /// <summary>
        /// بر اساس شماره 
        /// </summary>
        /// <param name="id">شماره</param>
        public static Unsubscribe GetItem(int id)
        {
            Unsubscribe Unsubscribe = null;
            // The table name and id go to DALBase.GetItem, and only the first row of its result is
            // turned into an Unsubscribe.
            DataTable dt = DALBase.GetItem(className, id);
            if (dt != null && dt.Rows.Count > 0)
            {
                Unsubscribe = FillDataRecord(dt.Rows[0]);
            }
            return Unsubscribe;
        }

        /// <summary>
        /// درج
        /// </summary>
        /// <param name="Unsubscribe">پارامتر ورودی نمونه</param>
        public static int Insert(Unsubscribe Unsubscribe)
        {
            string query = "Insert Into Unsubscribe (CellPhone) VALUES (@CellPhone)";
            // After a successful insert, the affected-row count is replaced by the newest ID read
            // back below.
            int result = SqlHelper.ExecuteNoneQuery(query,
                                 new OleDbParameter("@CellPhone", Unsubscribe.CellPhone)
                                 );
            if (result>0)
            {
                // The IDs are sorted in descending order and the top one is returned. For example,
                // with result 1 and a highest ID of 8, Insert returns 8; a count of 0 or less is
                // returned unchanged.
                DataTable dt = SqlHelper.ExecuteReader("Select UnsubscribeID From Unsubscribe Order By UnsubscribeID Desc");
                result = Convert.ToInt32(dt.Rows[0][0]);
            }
            return result;
        }

        /// <summary>
        /// ویرایش
        /// </summary>
        /// <param name="Unsubscribe">پارامتر ورودی نمونه</param>
        public static int Update(Unsubscribe Unsubscribe)
        {
            string query = "Update Unsubscribe SET CellPhone=@CellPhone Where UnsubscribeID = @UnsubscribeID";

            // The provider binds parameters by position, so CellPhone for SET comes first and the
            // key for WHERE second, matching the query.
            OleDbParameter[] parameter = new OleDbParameter[2];
            parameter[0] = new OleDbParameter("@CellPhone", Unsubscribe.CellPhone);
            parameter[1] = new OleDbParameter("@UnsubscribeID", Unsubscribe.UnsubscribeID);

            int result = SqlHelper.ExecuteScalar(query,
                                 parameter
                                 );
            return result;
        }

        /// <summary>
        /// تعریف روتین نحوه پر کردن نمونه
        /// </summary>
        /// <param name="dataRow">سطر خوانده شده از پایگاه داده</param>
        private static Unsubscribe FillDataRecord(DataRow dataRow)
        {
            Unsubscribe Unsubscribe = new Unsubscribe();
            // Only two columns are read; a DBNull CellPhone becomes an empty string through
            // ToString.
            Unsubscribe.UnsubscribeID = ConvertDAL.ToInt32(dataRow["UnsubscribeID"]);
            Unsubscribe.CellPhone = dataRow["CellPhone"].ToString();
                        return Unsubscribe;
}
}
}
