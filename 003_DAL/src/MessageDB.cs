/*
 * Stores BO.Message records in the Message table, where both directions of traffic share one table
 * and the MessageType column tells them apart. GetRecievedList and GetSentList each read at most
 * 200 rows of one type, while GetAllList and GetItem read without that filter, and every row goes
 * through FillDataRecord. Enums and days of the week are written as bytes and cast back on read,
 * and dates and times are read back as strings. Insert reads back the newest MessageID as the new
 * key.
 */
using System;
using System.Data;
using System.Data.OleDb;
using BO;
namespace DAL
{
    public class MessageDB
    {
        private static string className = "Message";
        public static bool Delete(int id)
        {
            // This becomes "DELETE FROM  Message  WHERE  MessageID=@PrimaryID", and a non-negative
            // result, zero included, is returned as true.
            String sqlDataSource = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            int res = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@PrimaryID", id));
            return (res >= 0) ? true : false;
        }
        public static MessageList GetAllList()
        {
            MessageList list = null;
            DataTable ds = SqlHelper.ExecuteReader("Select * From " + className);
            // Unlike the two capped lists, this reads every message with no ordering and no row
            // limit. An empty table gives null.
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new MessageList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }

        /// <summary>
        /// Lists the 200 newest received messages, newest first (by SendDate, then SendTime).
        /// </summary>
        public static MessageList GetRecievedList()
        {
            MessageList list = null;
            // Both the filter value and the cap of 200 live only in this SQL text, so changing
            // either means editing this string.
            DataTable ds = SqlHelper.ExecuteReader("Select top 200 * From " + className + " where MessageType = 1 Order By SendDate Desc, SendTime Desc");
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new MessageList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }

        public static MessageList GetSentList()
        {
            MessageList list = null;
            // Sent messages are MessageType 0 and are ordered by MessageID, so the most recently
            // inserted rows come first regardless of their send date and time, unlike the received
            // list.
            DataTable ds = SqlHelper.ExecuteReader("Select top 200 * From " + className + " where MessageType = 0 Order By MessageID  Desc");
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new MessageList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }
        public static Message GetItem(int id)
        {
            Message item = null;
            DataTable ds = DAL.DALBase.GetItem(className, id);
            if ((ds != null) && (ds.Rows.Count > 0))
            {

                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static int Insert(Message Message)
        {
            String sqlDataSource = "Insert Into Message (AcceptStatus, IsSent, MessageBody, MessageFrom, MessagePart, MessageServerID, MessageTo, MessageType, SendDate, SendDayOfWeek, SendTime, SentDate, SentTime, SentDayOfWeek) VALUES (@AcceptStatus, @IsSent, @MessageBody, @MessageFrom, @MessagePart, @MessageServerID, @MessageTo, @MessageType, @SendDate, @SendDayOfWeek, @SendTime, @SentDate, @SentTime, @SentDayOfWeek)";
            int primaryID = 0;
            // The fourteen parameters must stay in the same order as the column list, because OLE
            // DB binds by position. AcceptStatus, MessageType and both day-of-week values are cast
            // to byte to match how FillDataRecord reads them.
            primaryID = SqlHelper.ExecuteNoneQuery(sqlDataSource, new OleDbParameter("@AcceptStatus", (byte)Message.AcceptStatus),new OleDbParameter("@IsSent", Message.IsSent),new OleDbParameter("@MessageBody", Message.MessageBody),new OleDbParameter("@MessageFrom", Message.MessageFrom),new OleDbParameter("@MessagePart", Message.MessagePart),new OleDbParameter("@MessageServerID", Message.MessageServerID),new OleDbParameter("@MessageTo", Message.MessageTo),new OleDbParameter("@MessageType", (byte)Message.MessageType),new OleDbParameter("@SendDate", Message.SendDate),new OleDbParameter("@SendDayOfWeek", (byte)Message.SendDayOfWeek),new OleDbParameter("@SendTime", Message.SendTime),new OleDbParameter("@SentDate", Message.SentDate),new OleDbParameter("@SentTime", Message.SentTime),new OleDbParameter("@SentDayOfWeek", (byte)Message.SentDayOfWeek));
            // On a positive result, the highest MessageID in the table is taken as the new key.
            // For example, if the largest ID after the insert is 1200, Insert returns 1200.
            if (primaryID > 0)
            {
                DataTable table = SqlHelper.ExecuteReader("Select MessageID From Message Order By MessageID Desc");
                primaryID = Convert.ToInt32(table.Rows[0][0]);
            }
            return primaryID;
        }
        public static int Update(Message Message)
        {
            String sqlDataSource = "Update Message SET AcceptStatus=@AcceptStatus, IsSent=@IsSent, MessageBody=@MessageBody, MessageFrom=@MessageFrom, MessagePart=@MessagePart, MessageServerID=@MessageServerID, MessageTo=@MessageTo, MessageType=@MessageType, SendDate=@SendDate, SendDayOfWeek=@SendDayOfWeek, SendTime=@SendTime, SentDate=@SentDate, SentTime=@SentTime, SentDayOfWeek=@SentDayOfWeek Where MessageID = @MessageID";
            // The parameters keep the same order as in Insert, with MessageID appended last for
            // the WHERE placeholder. The return value is the ExecuteNoneQuery result.
            int primaryID = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@AcceptStatus", (byte)Message.AcceptStatus),new OleDbParameter("@IsSent", Message.IsSent),new OleDbParameter("@MessageBody", Message.MessageBody),new OleDbParameter("@MessageFrom", Message.MessageFrom),new OleDbParameter("@MessagePart", Message.MessagePart),new OleDbParameter("@MessageServerID", Message.MessageServerID),new OleDbParameter("@MessageTo", Message.MessageTo),new OleDbParameter("@MessageType", (byte)Message.MessageType),new OleDbParameter("@SendDate", Message.SendDate),new OleDbParameter("@SendDayOfWeek", (byte)Message.SendDayOfWeek),new OleDbParameter("@SendTime", Message.SendTime),new OleDbParameter("@SentDate", Message.SentDate),new OleDbParameter("@SentTime", Message.SentTime),new OleDbParameter("@SentDayOfWeek", (byte)Message.SentDayOfWeek),
                     new OleDbParameter("@MessageID", Message.MessageID));
            return primaryID;
        }
        private static Message FillDataRecord(DataRow dataRow)
        {
            Message item = new Message();
            item.MessageID = ConvertDAL.ToInt32(dataRow["MessageID"]);
            item.AcceptStatus = (BO.AcceptStatus)Convert.ToByte(dataRow["AcceptStatus"]);
            // IsSent goes through Convert.ToBoolean, so a numeric column value of 0 reads as false
            // and any other number reads as true.
            item.IsSent = Convert.ToBoolean(dataRow["IsSent"]);
            item.MessageBody =dataRow["MessageBody"].ToString();
            item.MessageFrom =dataRow["MessageFrom"].ToString();
            // MessagePart must fit in a byte, because Convert.ToByte throws OverflowException for
            // values above 255.
            item.MessagePart = Convert.ToByte(dataRow["MessagePart"]);
            item.MessageServerID = ConvertDAL.ToInt32(dataRow["MessageServerID"]);
            item.MessageTo =dataRow["MessageTo"].ToString();
            item.MessageType = (BO.MessageType)Convert.ToByte(dataRow["MessageType"]);
            // Dates and times are read as text through ToString, so a database null becomes an
            // empty string.
            item.SendDate =dataRow["SendDate"].ToString();
            // The byte is cast to System.DayOfWeek, where 0 is Sunday and 6 is Saturday. For
            // example, a stored 3 reads back as Wednesday.
            item.SendDayOfWeek = (System.DayOfWeek)Convert.ToByte(dataRow["SendDayOfWeek"]);
            item.SendTime =dataRow["SendTime"].ToString();
            item.SentDate =dataRow["SentDate"].ToString();
            item.SentDayOfWeek = (System.DayOfWeek)Convert.ToByte(dataRow["SentDayOfWeek"]);
            item.SentTime =dataRow["SentTime"].ToString();
            return item;
        }
    }
}
