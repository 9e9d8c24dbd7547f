/*
 * Persists BO.ContactInfo records in the ContactInfo table, with each record tied to a customer
 * through a CustomerID column. Reads turn rows into objects through FillDataRecord, which also
 * loads the owning Customer through CustomerDB.GetItem, so reading N contact rows issues N further
 * customer lookups. Writes take the customer key from ContactInfo.Customer.
 */
using System;
using System.Data;
using System.Data.OleDb;
using BO;
namespace DAL
{
    public class ContactInfoDB
    {
        private static string className = "ContactInfo";
        public static bool Delete(int id)
        {
            String sqlDataSource = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            int res = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@PrimaryID", id));
            // A non-negative ExecuteNoneQuery result, zero included, is reported as success.
            return (res >= 0) ? true : false;
        }
        public static ContactInfoList GetAllList()
        {
            ContactInfoList list = null;
            DataTable ds = SqlHelper.ExecuteReader("Select * From " + className);
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new ContactInfoList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }
        public static ContactInfo GetItem(int id)
        {
            ContactInfo item = null;
            DataTable ds = DAL.DALBase.GetItem(className, id);
            if ((ds != null) && (ds.Rows.Count > 0))
            {

                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static int Insert(ContactInfo ContactInfo)
        {
            String sqlDataSource = "Insert Into ContactInfo (ContactInfoContent, ContactInfoType,CustomerID) VALUES (@ContactInfoContent, @ContactInfoType,@CustomerID)";
            int primaryID = 0;
            // Customer must be set before this call, because its CustomerID is read here. The
            // parameters follow the column order of the INSERT, because OLE DB matches them by
            // position.
            primaryID = SqlHelper.ExecuteNoneQuery(sqlDataSource, new OleDbParameter("@ContactInfoContent", ContactInfo.ContactInfoContent),new OleDbParameter("@ContactInfoType", (byte)ContactInfo.ContactInfoType),new OleDbParameter("@CustomerID",ContactInfo.Customer.CustomerID));
            // On a positive result, the highest ContactInfoID in the table is returned as the new
            // key.
            if (primaryID > 0)
            {
                DataTable table = SqlHelper.ExecuteReader("Select ContactInfoID From ContactInfo Order By ContactInfoID Desc");
                primaryID = Convert.ToInt32(table.Rows[0][0]);
            }
            return primaryID;
        }
        public static int Update(ContactInfo ContactInfo)
        {
            String sqlDataSource = "Update ContactInfo SET ContactInfoContent=@ContactInfoContent, ContactInfoType=@ContactInfoType, CustomerID=@CustomerID Where ContactInfoID = @ContactInfoID";
            // ContactInfoID goes last to match the WHERE placeholder. The return value is the
            // ExecuteNoneQuery result, not an ID.
            int primaryID = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@ContactInfoContent", ContactInfo.ContactInfoContent),new OleDbParameter("@ContactInfoType", (byte)ContactInfo.ContactInfoType),new OleDbParameter("@CustomerID",ContactInfo.Customer.CustomerID),
                     new OleDbParameter("@ContactInfoID", ContactInfo.ContactInfoID));
            return primaryID;
        }
        private static ContactInfo FillDataRecord(DataRow dataRow)
        {
            ContactInfo item = new ContactInfo();
            item.ContactInfoID = ConvertDAL.ToInt32(dataRow["ContactInfoID"]);
            item.ContactInfoContent =dataRow["ContactInfoContent"].ToString();
            // ContactInfoType is stored as a byte and cast back to the BO enum here, matching the
            // (byte) cast used in Insert and Update.
            item.ContactInfoType = (BO.ContactInfoType)Convert.ToByte(dataRow["ContactInfoType"]);
            // If no customer row has this ID, CustomerDB.GetItem returns null and the contact's
            // Customer is left null.
            item.Customer = CustomerDB.GetItem(ConvertDAL.ToInt32(dataRow["CustomerID"]));
            return item;
        }
    }
}
