/*
 * Maps the Setting table to BO.Setting objects with the same static pattern as the other table
 * classes. DALBase fetches a row by key, SqlHelper runs the list and delete queries, and
 * FillDataRecord copies only the SettingID column.
 */
using System;
using System.Data;
using System.Data.OleDb;
using BO;
namespace DAL
{
    public class SettingDB
    {
        /// <summary>
        /// This also forms the key column name, so Delete targets the SettingID column.
        /// </summary>
        private static string className = "Setting";

        public static bool Delete(int id)
        {
            String sqlDataSource = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            int res = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@PrimaryID", id));
            // Non-negative results, including zero, are reported as success.
            return (res >= 0) ? true : false;
        }
        public static SettingList GetAllList()
        {
            SettingList list = null;
            DataTable ds = SqlHelper.ExecuteReader("Select * From " + className);
            // Null is returned, not an empty SettingList, when the table has no rows.
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new SettingList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }
        public static Setting GetItem(int id)
        {
            Setting item = null;
            // Returns null when DALBase yields no row for the ID.
            DataTable ds = DAL.DALBase.GetItem(className, id);
            if ((ds != null) && (ds.Rows.Count > 0))
            {

                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static int Insert(Setting Setting)
        {
            return 0;
        }
        public static int Update(Setting Setting)
        {
            int result;
            try
            {
            }
            finally
            {
                result = 0;
            }
            return result;
        }
        private static Setting FillDataRecord(DataRow dataRow)
        {
            Setting item = new Setting();
            item.SettingID = ConvertDAL.ToInt32(dataRow["SettingID"]);
            return item;
        }
    }
}
