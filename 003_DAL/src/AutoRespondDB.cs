/*
 * Reads and writes the AutoRespond table, converting between its rows and BO.AutoRespond objects
 * through static members. Queries come back from SqlHelper as DataTable objects, and GetItem,
 * GetItemByServerID and GetAllList pass each row through FillDataRecord, the one place where
 * column names map to properties. Insert and Update send the same six column values as
 * OleDbParameter objects, and Insert then reads back the new key.
 */
using System;
using System.Data;
using System.Data.OleDb;
using BO;
namespace DAL
{
    public class AutoRespondDB
    {
        private static string className = "AutoRespond";
        public static bool Delete(int id)
        {
            // With className "AutoRespond" the text becomes "DELETE FROM  AutoRespond  WHERE
            // AutoRespondID=@PrimaryID", so the key column must be named as the table name plus
            // "ID".
            String sqlDataSource = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            int res = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@PrimaryID", id));
            // Any non-negative count from ExecuteNoneQuery counts as success, so a result of 0
            // also returns true.
            return (res >= 0) ? true : false;
        }
        public static AutoRespond GetItemByServerID(int ServerID)
        {
            AutoRespond item = null;
            // The integer is concatenated into the SQL text. Top 1 keeps only the first matching
            // row when several rules share one server ID, and null is returned when none match.
            DataTable ds = SqlHelper.ExecuteReader("Select Top 1 * from AutoRespond where AutoRespondServerID=" + ServerID);
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static AutoRespondList GetAllList()
        {
            AutoRespondList list = null;
            DataTable ds = SqlHelper.ExecuteReader("Select * From " + className);
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new AutoRespondList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }
        public static AutoRespond GetItem(int id)
        {
            AutoRespond item = null;
            DataTable ds = DAL.DALBase.GetItem(className, id);
            if ((ds != null) && (ds.Rows.Count > 0))
            {

                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static int Insert(AutoRespond AutoRespond)
        {
            String sqlDataSource = "Insert Into AutoRespond ([SendParameter], [RespondBody], [AcceptStatus], [AutoRespondServerID], [NumberBody], [NumberServerID]) VALUES (@SendParameter, @RespondBody, @AcceptStatus, @AutoRespondServerID, @NumberBody, @NumberServerID)";
            int primaryID = 0;
            // OLE DB binds parameters by position, not by name, so these objects must stay in the
            // same order as the placeholders in the VALUES list. The property Parameter feeds the
            // SendParameter column, and Number feeds NumberBody.
            primaryID = SqlHelper.ExecuteNoneQuery(sqlDataSource, new OleDbParameter("@SendParameter", AutoRespond.Parameter),
            new OleDbParameter("@RespondBody", AutoRespond.RespondBody),
            new OleDbParameter("@AcceptStatus", (byte)AutoRespond.AcceptStatus),
            new OleDbParameter("@AutoRespondServerID", AutoRespond.AutoRespondServerID),
            new OleDbParameter("@NumberBody", AutoRespond.Number),
            new OleDbParameter("@NumberServerID", AutoRespond.NumberServerID)
            );
            // After a positive result, the key is found by reading the largest AutoRespondID in
            // the table. For example, if the new row received 42 as the highest ID, Insert returns
            // 42. Otherwise the raw result of ExecuteNoneQuery is returned.
            if (primaryID > 0)
            {
                DataTable table = SqlHelper.ExecuteReader("Select AutoRespondID From AutoRespond Order By AutoRespondID Desc");
                primaryID = Convert.ToInt32(table.Rows[0][0]);
            }
            return primaryID;
        }
        public static int Update(AutoRespond AutoRespond)
        {
            String sqlDataSource = "Update AutoRespond SET SendParameter=@SendParameter, RespondBody=@RespondBody, AcceptStatus=@AcceptStatus, AutoRespondServerID=@AutoRespondServerID, NumberBody=@NumberBody, NumberServerID=@NumberServerID Where AutoRespondID = @AutoRespondID";
            // The AutoRespondID parameter comes last because the WHERE clause holds the last
            // placeholder. The value returned is whatever ExecuteNoneQuery reports, not a key.
            int primaryID = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@SendParameter", AutoRespond.Parameter),new OleDbParameter("@RespondBody", AutoRespond.RespondBody),new OleDbParameter("@AcceptStatus", (byte)AutoRespond.AcceptStatus),
                     new OleDbParameter("@AutoRespondServerID", AutoRespond.AutoRespondServerID),
            new OleDbParameter("@NumberBody", AutoRespond.Number),
            new OleDbParameter("@NumberServerID", AutoRespond.NumberServerID),
                     new OleDbParameter("@AutoRespondID", AutoRespond.AutoRespondID));
            return primaryID;
        }
        private static AutoRespond FillDataRecord(DataRow dataRow)
        {
            AutoRespond item = new AutoRespond();
            item.AutoRespondID = ConvertDAL.ToInt32(dataRow["AutoRespondID"]);
            item.Parameter = dataRow["SendParameter"].ToString();
            item.RespondBody =dataRow["RespondBody"].ToString();
            item.Number = dataRow["NumberBody"].ToString();
            item.NumberServerID = ConvertDAL.ToInt32(dataRow["NumberServerID"]);
            // AcceptStatus is stored as a byte and cast back to the enum here, which mirrors the
            // (byte) cast used when writing.
            item.AcceptStatus = (BO.AcceptStatus)Convert.ToByte(dataRow["AcceptStatus"]);
            item.AutoRespondServerID = ConvertDAL.ToInt32(dataRow["AutoRespondServerID"]);
            return item;
        }
    }
}
