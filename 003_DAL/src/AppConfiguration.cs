/*
 * Supplies the connection string that SqlHelper opens for every database call. When BAddress.Sys
 * exists in the working directory, both properties read its first line into _connectionString,
 * then return the same fixed Jet OLE DB string for SmsSetting.mdb.
 */
using System.IO;

namespace DAL
{
	public static class AppConfiguration
	{
		private static string _connectionString = "";
		public static string ConnectionString
		{
			get
			{
				if (File.Exists("BAddress.Sys"))
				{
				    StreamReader sr = new StreamReader("BAddress.Sys");
				    _connectionString = sr.ReadLine();
				    sr.Close();
				}
			    // The data source is a relative path, so it resolves against the process's current
			    // directory.
			    return "provider=microsoft.jet.oledb.4.0;data source= SmsSetting.mdb";
			}
		}


        public static string ConnectionStringName
        {
            get
            {
                if (File.Exists("BAddress.Sys"))
                {
                    StreamReader sr = new StreamReader("BAddress.Sys");
                    _connectionString = sr.ReadLine();
                    sr.Close();
                }
                return "provider=microsoft.jet.oledb.4.0;data source= SmsSetting.mdb";
            }
        }

	}
}
