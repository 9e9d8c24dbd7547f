    /*
     * Maps the Template table to Template objects with static methods that share the table name in
     * className and send every value through SqlHelper as an OleDbParameter. Rows can be found by
     * TemplateID, by the ServerID column, or all at once, and every read path converts rows
     * through FillDataRecord. AcceptStatus is written as a byte and read back as a byte, so the
     * stored form and the enum must stay in step. The TemplateServerID property is stored in the
     * column named ServerID, in Insert, Update and FillDataRecord alike.
     */
    using System;
    using System.Linq;
    using System.Data;
    using System.Data.OleDb;
    using BO;

namespace DAL
{
    public class TemplateDB
    {
        /// <summary>
        /// Used as the table name and, with "ID" appended, as the key column TemplateID for Delete
        /// and for DALBase.GetItem.
        /// </summary>
        private static string className = "Template";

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
            // A zero count, when no row has that ID, still returns true; only a negative result
            // gives false.
            return result >= 0;
        }

        /// <summary>
        /// همه 
        /// </summary>
        public static TemplateList GetAllList()
        {
            // Null, not an empty TemplateList, is returned when there are no rows, so callers must
            // test for null.
            TemplateList TemplateList = null;

            DataTable dt = SqlHelper.ExecuteReader("Select * From " + className);

            if (dt != null && dt.Rows.Count > 0)
            {
                                TemplateList = new TemplateList();
                                for (int i = 0; i < dt.Rows.Count; i++)
                                    TemplateList.Add(FillDataRecord(dt.Rows[i]));
            }
            return TemplateList;
        }

        /// <summary>
        /// بر اساس شماره 
        /// </summary>
        /// <param name="id">شماره</param>
        public static Template GetItem(int id)
        {
            Template Template = null;
            // Only the first row of what DALBase.GetItem returns is turned into a Template; with
            // no rows the method returns null.
            DataTable dt = DALBase.GetItem(className, id);
            if (dt != null && dt.Rows.Count > 0)
            {
                Template = FillDataRecord(dt.Rows[0]);
            }
            return Template;
        }

        /// <summary>
        /// گرفتن قالب پیام از روی شماره سرور
        /// </summary>
        public static Template GetItemByServerID(int ServerID)
        {
            Template Template = null;
            // Top 1 with no ORDER BY reads a single row, so when several templates share a
            // ServerID, which one is returned is left to the database; null means none matched.
            DataTable dt = SqlHelper.ExecuteReader("Select Top 1 * from Template where ServerID=@ServerID",
                                        new OleDbParameter("@ServerID", ServerID));
            if (dt != null && dt.Rows.Count > 0)
            {
                Template = FillDataRecord(dt.Rows[0]);
            }
            return Template;
        }

        /// <summary>
        /// درج
        /// </summary>
        /// <param name="Template">پارامتر ورودی نمونه</param>
        public static int Insert(Template Template)
        {
            string query = "Insert Into Template (AcceptStatus, MessageBody, TemplateName, IsGlobal, ServerID) VALUES (@AcceptStatus, @MessageBody, @TemplateName, @IsGlobal, @ServerID)";
            // The VALUES list and the parameter order match one for one, as the provider binds by
            // position; AcceptStatus is stored as its byte value.
            int result = SqlHelper.ExecuteNoneQuery(query,
                                 new OleDbParameter("@AcceptStatus", (Byte)Template.AcceptStatus),
                                 new OleDbParameter("@MessageBody", Template.MessageBody),
                                 new OleDbParameter("@TemplateName", Template.TemplateName),
                                 new OleDbParameter("@IsGlobal", Template.IsGlobal),
                                 new OleDbParameter("@ServerID", Template.TemplateServerID)
                                 );
            if (result>0)
            {
                // The highest TemplateID is read back and returned in place of the affected-row
                // count. For example, a one-row insert gives result 1, and with a top ID of 17 the
                // method returns 17. A count of 0 or less is returned as is.
                DataTable dt = SqlHelper.ExecuteReader("Select TemplateID From Template Order By TemplateID Desc");
                result = Convert.ToInt32(dt.Rows[0][0]);
            }
            return result;
        }

        /// <summary>
        /// ویرایش
        /// </summary>
        /// <param name="Template">پارامتر ورودی نمونه</param>
        public static int Update(Template Template)
        {
            string query = "Update Template SET AcceptStatus=@AcceptStatus, MessageBody=@MessageBody, TemplateName=@TemplateName, IsGlobal=@IsGlobal, ServerID=@ServerID Where TemplateID = @TemplateID";

            // The first five parameters fill the SET placeholders in order. The query's WHERE clause
            // also has a @TemplateID placeholder, filled by the sixth.
            OleDbParameter[] parameter = new OleDbParameter[6];
            // The byte cast here must match the Convert.ToByte used in FillDataRecord, or the
            // stored values and the enum would drift apart.
            parameter[0] = new OleDbParameter("@AcceptStatus", (Byte)Template.AcceptStatus);
            parameter[1] = new OleDbParameter("@MessageBody", Template.MessageBody);
            parameter[2] = new OleDbParameter("@TemplateName", Template.TemplateName);
            parameter[3] = new OleDbParameter("@IsGlobal", Template.IsGlobal);
            parameter[4] = new OleDbParameter("@ServerID", Template.TemplateServerID);
            parameter[5] = new OleDbParameter("@TemplateID", Template.TemplateID);

            // The int from SqlHelper.ExecuteScalar for this UPDATE is returned without change.
            int result = SqlHelper.ExecuteScalar(query,
                                 parameter
                                 );
            return result;
        }

        /// <summary>
        /// تعریف روتین نحوه پر کردن نمونه
        /// </summary>
        /// <param name="dataRow">سطر خوانده شده از پایگاه داده</param>
        private static Template FillDataRecord(DataRow dataRow)
        {
            // The row's ServerID column goes into TemplateServerID, matching how Insert and Update
            // write it. Convert.ToBoolean throws if IsGlobal is DBNull.
            Template Template = new Template();
            // The byte is cast back to the AcceptStatus enum with no range check.
            Template.TemplateID = Convert.ToInt32(dataRow["TemplateID"]);
            Template.AcceptStatus = (AcceptStatus)Convert.ToByte(dataRow["AcceptStatus"]);
            Template.MessageBody = dataRow["MessageBody"].ToString();
            Template.TemplateName = dataRow["TemplateName"].ToString();
            Template.IsGlobal = Convert.ToBoolean(dataRow["IsGlobal"]);
            Template.TemplateServerID = ConvertDAL.ToInt32(dataRow["ServerID"]);
                        return Template;
}
}
}
