using System;
using System.Data;
using System.Data.OleDb;

namespace DAL
{
    /// <summary>
    /// Summary description for SqlHelper.
    /// </summary>
    public sealed class SqlHelper
    {
        public static string ConnectionString
        {
            get { return AppConfiguration.ConnectionString; }
        }

        /// <summary>
        /// Executes the none query.
        /// </summary>
        /// <param name="commandText">The command text.</param>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static int ExecuteNoneQuery(string commandText, params OleDbParameter[] commandParameters)
        {
            return ExecuteNoneQuery(CommandType.Text, commandText, commandParameters);
        }

        /// <summary>
        /// Executes the none query.
        /// </summary>
        /// <param name="commandType">Type of the command.</param>
        /// <param name="commandText">The command text.</param>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
		public static int ExecuteNoneQuery(CommandType commandType, string commandText, params OleDbParameter[] commandParameters)
		{
			int retval = 0;
			var conn = new OleDbConnection();
			var cmd = new OleDbCommand();

			OleDbCommand cmdTemp = null;

			cmd.Connection = conn;
			cmd.CommandType = commandType;
			cmd.CommandText = commandText;

			try
			{
                if (conn.State != ConnectionState.Open)
                {
                    // Every call opens a new connection, so no transaction spans two calls.
                    conn.ConnectionString = SqlHelper.ConnectionString;
                    conn.Open();
                }

			    if (commandParameters != null)
					cmd.Parameters.AddRange(commandParameters);

				// Returns the number of affected rows. Only OleDbException is caught and turned
				// into -1; other exceptions still propagate after the finally block.
				retval = cmd.ExecuteNonQuery();
			}
			catch (OleDbException ex)
			{
                AppUtils.WriteLog(ex.Message);
                retval = -1;
			}
			finally
			{
				cmd.Cancel();
				cmd.Dispose();
				cmd = cmdTemp;

				if (conn.State != ConnectionState.Closed)
					conn.Close();
			}
			return retval;
		}

		/// <summary>
		/// Executes the reader.
		/// </summary>
		/// <param name="commandText">The command text.</param>
		/// <param name="commandParameters">The command parameters.</param>
		/// <returns></returns>
		public static DataTable ExecuteReader(string commandText, params OleDbParameter[] commandParameters)
		{
			return ExecuteReader(CommandType.Text, commandText, commandParameters);
		}

        /// <summary>
        /// Executes the reader.
        /// </summary>
        /// <param name="commandType">The type.</param>
        /// <param name="commandText">The command text.</param>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static DataTable ExecuteReader(CommandType commandType, string commandText, params OleDbParameter[] commandParameters)
        {
            // Errors are not caught here, unlike ExecuteNoneQuery; an OleDbException reaches the
            // caller, so a null result never means failure.
            using (var connection = new OleDbConnection(SqlHelper.ConnectionString)) // SqlHelper code
            {
                var command = new OleDbCommand();
            	OleDbDataAdapter adapter;
            	DataTable dataTable;

                command.Connection = connection;
                command.CommandType = commandType;
                command.CommandText = commandText;

                if (commandParameters != null)
                    command.Parameters.AddRange(commandParameters);

                adapter = new OleDbDataAdapter(command);
                dataTable = new DataTable();
                // Fill opens and closes the connection itself.
                adapter.Fill(dataTable);

                return dataTable;
            }
        }

        /// <summary>
        /// Executes the scalar.
        /// </summary>
        /// <param name="commandText">The command text.</param>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static int ExecuteScalar(string commandText, params OleDbParameter[] commandParameters)
        {
            // Returns 1 on success, -1 for an OLE DB error and -2 for any other error; the value
            // the query returns is discarded.
            return Convert.ToInt32(ExecuteScalar(CommandType.Text, commandText, commandParameters));

        }

        /// <summary>
        /// Executes the scalar.
        /// </summary>
        /// <param name="commandType">Type of the command.</param>
        /// <param name="commandText">The command text.</param>
        /// <param name="commandParameters">The command parameters.</param>
        /// <returns></returns>
        public static object ExecuteScalar(CommandType commandType, string commandText, params OleDbParameter[] commandParameters)
        {
            var retval = 0;
            OleDbConnection conn = new OleDbConnection();
            var cmd = new OleDbCommand();

            OleDbCommand cmdTemp = null;

            cmd.Connection = conn;
            cmd.CommandType = commandType;
            cmd.CommandText = commandText;

            try
            {
                if (conn.State != ConnectionState.Open)
                {
                    conn.ConnectionString = SqlHelper.ConnectionString;
                    conn.Open();
                }

                if (commandParameters != null)
                    cmd.Parameters.AddRange(commandParameters);

                cmd.ExecuteScalar();
            	// Success is reported as 1 whatever the scalar was, so an UPDATE that affects no
            	// rows still gives 1.
            	retval = 1;
            }
            catch (OleDbException ex)
            {
                AppUtils.WriteLog(ex.Message);
                return -1;
            }
            catch (Exception ex)
            {
            	AppUtils.WriteLog(ex.Message);
            	return -2;
            }
            finally
            {
                cmd.Cancel();
                cmd.Dispose();
                cmd = cmdTemp;

                if (conn.State != ConnectionState.Closed)
                    conn.Close();
            }
            return retval;
        }
    }
}
