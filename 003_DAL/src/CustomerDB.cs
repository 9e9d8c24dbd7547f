/*
 * Reads and writes the Customer table as BO.Customer objects, covering eight text columns plus the
 * CustomerID key. GetItem and FillDataRecord provide the lookup that ContactInfoDB uses to attach
 * a customer to each contact. Insert runs the INSERT and then reads back the newest key, while
 * Update runs its statement through ExecuteScalar and reports a fixed result.
 */
using System;
using System.Data;
using System.Data.OleDb;
using BO;
namespace DAL
{
    public class CustomerDB
    {
        private static string className = "Customer";
        public static bool Delete(int id)
        {
            // This expands to "DELETE FROM  Customer  WHERE  CustomerID=@PrimaryID", which relies
            // on the key column being named as the table name plus "ID".
            String sqlDataSource = "DELETE FROM  " + className + "  WHERE  " + className + "ID=@PrimaryID";
            int res = SqlHelper.ExecuteNoneQuery(CommandType.Text, sqlDataSource, new OleDbParameter("@PrimaryID", id));
            return (res >= 0) ? true : false;
        }
        public static CustomerList GetAllList()
        {
            CustomerList list = null;
            DataTable ds = SqlHelper.ExecuteReader("Select * From " + className);
            // A null or empty table gives null, not an empty CustomerList.
            if ((ds != null) && (ds.Rows.Count > 0))
            {
                list = new CustomerList();
                for (int i = 0; i < ds.Rows.Count; i++)
                {
                    list.Add(FillDataRecord(ds.Rows[i]));
                }
            }
            return list;
        }
        public static Customer GetItem(int id)
        {
            Customer item = null;
            // Returns null when no row matches. ContactInfoDB's row mapping passes that null on as
            // a missing customer.
            DataTable ds = DAL.DALBase.GetItem(className, id);
            if ((ds != null) && (ds.Rows.Count > 0))
            {

                item = FillDataRecord(ds.Rows[0]);
            }
            return item;
        }
        public static int Insert(Customer Customer)
        {
            String sqlDataSource = "Insert Into Customer (Address, City, EconomicNumber, FirstName, LastName, NationalCode, PostalCode, State) VALUES (@Address, @City, @EconomicNumber, @FirstName, @LastName, @NationalCode, @PostalCode, @State)";
            int primaryID = 0;
            // The eight parameters are listed in the same order as the columns, because OLE DB
            // binds them by position.
            primaryID = SqlHelper.ExecuteNoneQuery(sqlDataSource, new OleDbParameter("@Address", Customer.Address),new OleDbParameter("@City", Customer.City),new OleDbParameter("@EconomicNumber", Customer.EconomicNumber),new OleDbParameter("@FirstName", Customer.FirstName),new OleDbParameter("@LastName", Customer.LastName),new OleDbParameter("@NationalCode", Customer.NationalCode),new OleDbParameter("@PostalCode", Customer.PostalCode),new OleDbParameter("@State", Customer.State));
            // When the insert reports a positive result, the largest CustomerID in the table is
            // returned as the new row's key. Otherwise the raw result is returned.
            if (primaryID > 0)
            {
                DataTable table = SqlHelper.ExecuteReader("Select CustomerID From Customer Order By CustomerID Desc");
                primaryID = Convert.ToInt32(table.Rows[0][0]);
            }
            return primaryID;
        }
        public static int Update(Customer Customer)
        {
            String sqlDataSource = "Update Customer SET Address=@Address, City=@City, EconomicNumber=@EconomicNumber, FirstName=@FirstName, LastName=@LastName, NationalCode=@NationalCode, PostalCode=@PostalCode, State=@State Where CustomerID = @CustomerID";
            // Update returns 1 in every case, and the result of the ExecuteScalar call is not
            // examined.
            int primaryID = 1;
            // CustomerID is added last because it fills the WHERE placeholder, which comes after
            // the eight SET placeholders.
            SqlHelper.ExecuteScalar(sqlDataSource, new OleDbParameter("@Address", Customer.Address),new OleDbParameter("@City", Customer.City),new OleDbParameter("@EconomicNumber", Customer.EconomicNumber),new OleDbParameter("@FirstName", Customer.FirstName),new OleDbParameter("@LastName", Customer.LastName),new OleDbParameter("@NationalCode", Customer.NationalCode),new OleDbParameter("@PostalCode", Customer.PostalCode),new OleDbParameter("@State", Customer.State),
                     new OleDbParameter("@CustomerID", Customer.CustomerID));
            return primaryID;
        }
        private static Customer FillDataRecord(DataRow dataRow)
        {
            Customer item = new Customer();
            item.CustomerID = ConvertDAL.ToInt32(dataRow["CustomerID"]);
            // Text columns are read with ToString, so a database null becomes an empty string
            // rather than null.
            item.Address =dataRow["Address"].ToString();
            item.City =dataRow["City"].ToString();
            item.EconomicNumber =dataRow["EconomicNumber"].ToString();
            item.FirstName =dataRow["FirstName"].ToString();
            item.LastName =dataRow["LastName"].ToString();
            item.NationalCode =dataRow["NationalCode"].ToString();
            item.PostalCode =dataRow["PostalCode"].ToString();
            item.State =dataRow["State"].ToString();
            return item;
        }
    }
}
