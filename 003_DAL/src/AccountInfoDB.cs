/*
 * Maps rows of the AccountInfo table to BO.AccountInfo objects through the shared SqlHelper and
 * DALBase helpers, and every member is static, so callers never hold an instance. Reads and
 * deletes go to the database, and each row that is read becomes an object through FillDataRecord.
 */
using System;
using System.Data;
using System.Data.OleDb;
using BO;
namespace DAL
{
    public class AccountInfoDB
    {
        /// <summary>
        /// This serves both as the table name and as the prefix of the key column, so Delete
        /// targets the AccountInfoID column.
        /// </summary>
        private static string className = "AccountInfo";
        public static bool Delete(int id)
        {
            String sqlDataSource = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            int res = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@PrimaryID", id));
            return (res >= 0) ? true : false;
        }
        public static AccountInfoList GetAllList()
        {
            AccountInfoList list = null;
            DataTable ds = SqlHelper.ExecuteReader("Select * From " + className);
            // A null or empty table yields null rather than an empty list, so callers must check
            // for null.
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new AccountInfoList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }
        public static AccountInfo GetItem(int id)
        {
            AccountInfo item = null;
            DataTable ds = DAL.DALBase.GetItem(className, id);
            if ((ds != null) && (ds.Rows.Count > 0))
            {

                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static int Insert(AccountInfo AccountInfo)
        {
            return 0;
        }
        public static int Update(AccountInfo AccountInfo)
        {
            int result = 1;
            try
            {
            }
            catch (Exception)
            {
                result = 0;
            }
            return result;
        }
        private static AccountInfo FillDataRecord(DataRow dataRow)
        {
            AccountInfo item = new AccountInfo();
            return item;
        }
    }
}
