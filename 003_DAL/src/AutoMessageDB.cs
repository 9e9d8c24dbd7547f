/*
 * Reads and writes rows of the AutoMessage table and maps each one to an AutoMessage through
 * FillDataRecord. Reads go either through DALBase helpers that build SQL from className or through
 * SqlHelper with inline SQL, and writes use positional OLE DB parameters. Insert, Update and
 * UpdateTemplateID report SqlHelper.ExecuteScalar's status code rather than a row count.
 */
using System.Data;
using System.Data.OleDb;
using BO;

namespace DAL
{
	/// <summary>
	/// Summary description for AutoMessageDB.
	/// </summary>
	public class AutoMessageDB
	{
        private static string className = "AutoMessage";

        #region DataBase Methods
        public static bool Delete(int id)
        {
            var commandType = CommandType.Text;
            // Returns true even when no row matched, since 0 is at least 0; only the -1 that
            // ExecuteNoneQuery returns on an OleDbException gives false.
            var textCommand = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            var list = new[] { new OleDbParameter("@PrimaryID", id) };
            return (SqlHelper.ExecuteNoneQuery(commandType, textCommand, list) >= 0);
        }

        public static AutoMessage GetItemByTemplateID(int templateID)
        {
            AutoMessage autoMessage = null;
            // Without an ORDER BY, Top 1 returns whichever matching row comes first; the result is
            // null when none match.
            var table = DAL.SqlHelper.ExecuteReader("Select Top 1 * from AutoMessage where TemplateID=" + templateID);
            if (table != null && table.Rows.Count > 0)
            {
                autoMessage = FillDataRecord(table.Rows[0]);
            }
            return autoMessage;
        }

        public static AutoMessageList GetAllList()
        {
            AutoMessageList list = null;

            // DALBase uses the parameter's value as the table name, and no rows gives null rather
            // than an empty list.
            DataTable table = DALBase.ExecuteReader_SelectAll(new OleDbParameter("@ClassName", className));

            if (table != null && table.Rows.Count > 0)
            {
                list = new AutoMessageList();

                for (int i = 0; i < table.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(table.Rows[i]));
                }
            }

            return list;
        }

        public static AutoMessage GetPreviousItem(AutoMessage autoMessage)
        {
            AutoMessage result = null;
            // Picks the same event's message with the nearest delay not above this one, excluding
            // itself: for delays 10, 30 and 60, the item at 30 gets 10 here and 60 from
            // GetNextItem, and an equal delay qualifies on both sides.
            DataTable table = DAL.SqlHelper.ExecuteReader("Select Top 1 * from AutoMessage where EventType=" + ((byte)autoMessage.EventType).ToString()+ " AND DelayInMinutes<=" +  autoMessage.DelayInMinutes + " AND AutoMessageID <>" + autoMessage.AutoMessageID + " Order By DelayInMinutes Desc");
            if (table != null && table.Rows.Count > 0)
            {
                result = FillDataRecord(table.Rows[0]);
            }
            return result;
        }
        public static AutoMessage GetNextItem(AutoMessage autoMessage)
        {
            AutoMessage result = null;
            DataTable table = DAL.SqlHelper.ExecuteReader("Select Top 1 * from AutoMessage where EventType=" + ((byte)autoMessage.EventType).ToString() +" AND DelayInMinutes>=" + autoMessage.DelayInMinutes + " AND AutoMessageID <>" + autoMessage.AutoMessageID + " Order By DelayInMinutes ");
            if (table != null && table.Rows.Count > 0)
            {
                result = FillDataRecord(table.Rows[0]);
            }
            return result;
        }
        /// <summary>
        /// Gets the items data.
        /// </summary>
        /// <param name="id">The id.</param>
        /// <returns></returns>
        public static AutoMessage GetItem(int id)
        {
            AutoMessage autoMessage = null;
            DataTable table = DALBase.GetItem(className, id);

            if (table != null && table.Rows.Count > 0)
            {
                autoMessage = FillDataRecord(table.Rows[0]);
            }

            return autoMessage;
        }

        public static int Insert(AutoMessage AutoMessage)
        {
            string textCommand = "Insert Into AutoMessage (DelayInMinutes, EventType, TemplateID, OnlyNewCustomers) VALUES (@DelayInMinutes, @EventType, @TemplateID, @OnlyNewCustomers)";
            int result;

            // Parameters bind by position, so this order must follow the column list; Template
            // must not be null.
            var array = new[]
                        {
							new OleDbParameter("@DelayInMinutes", AutoMessage.DelayInMinutes),
							new OleDbParameter("@EventType", AutoMessage.EventType),
							new OleDbParameter("@TemplateID", AutoMessage.Template.TemplateServerID),
							new OleDbParameter("@OnlyNewCustomers", AutoMessage.OnlyNewCustomers),
                        };

            // ExecuteScalar returns 1 on success and -1 or -2 on failure, so the new key is read
            // back as the largest AutoMessageID, which requires the new row to hold the highest
            // ID.
            result = SqlHelper.ExecuteScalar(textCommand, array);

            if (result > 0)
            {
                var table = SqlHelper.ExecuteReader("Select AutoMessageID From AutoMessage Order By AutoMessageID Desc");
                result = Convert.ToInt32(table.Rows[0][0]);
            }
            return result;
        }



        public static int Update(AutoMessage AutoMessage)
        {
            int result = 1;
            string textCommand = "Update AutoMessage SET DelayInMinutes=@DelayInMinutes, EventType=@EventType, TemplateID=@TemplateID, OnlyNewCustomers=@OnlyNewCustomers Where AutoMessageID = @AutoMessageID";

            // AutoMessageID comes last because it fills the WHERE placeholder after the four SET
            // values.
            var array = new[] 
			{
							
							new OleDbParameter("@DelayInMinutes", AutoMessage.DelayInMinutes),
							new OleDbParameter("@EventType", AutoMessage.EventType),
							new OleDbParameter("@TemplateID", AutoMessage.Template.TemplateServerID),
							new OleDbParameter("@OnlyNewCustomers", AutoMessage.OnlyNewCustomers),
							new OleDbParameter("@AutoMessageID", AutoMessage.AutoMessageID),
            };

            // Returns 1 whether or not a row matched, and -1 or -2 on failure.
            result = SqlHelper.ExecuteScalar(textCommand, array);

            return result;
        }

        public static int UpdateTemplateID(int OldID , int NewID)
        {
            int result = 1;
            // Repoints every message that uses OldID; the new ID comes first to match SET before
            // WHERE.
            string textCommand = "Update AutoMessage SET TemplateID=@NewTemplateID Where TemplateID=@OldTemplateID";

            var array = new[] 
			{
							new OleDbParameter("@NewTemplateID", NewID),
							new OleDbParameter("@OldTemplateID", OldID),
            };

            result = SqlHelper.ExecuteScalar(textCommand, array);

            return result;
        }
        #endregion

        #region Privte Methods
        private static AutoMessage FillDataRecord(DataRow dataRow)
        {
            AutoMessage autoMessage = new AutoMessage();
            // Only the key uses ConvertDAL and falls back to 0; the other columns use
            // System.Convert, which throws on DBNull or non-numeric values.
            autoMessage.AutoMessageID = ConvertDAL.ToInt32(dataRow["AutoMessageID"]);
            autoMessage.DelayInMinutes = System.Convert.ToInt32(dataRow["DelayInMinutes"]);
			autoMessage.OnlyNewCustomers = System.Convert.ToBoolean(dataRow["OnlyNewCustomers"]);
			autoMessage.EventType = (EventType)(System.Convert.ToByte(dataRow["EventType"]));
            // The Template holds only its TemplateServerID, and no template row is loaded.
            autoMessage.Template = new Template { TemplateServerID = System.Convert.ToInt32(dataRow["TemplateID"]) };
            return autoMessage;
        }
        #endregion


    }
}
