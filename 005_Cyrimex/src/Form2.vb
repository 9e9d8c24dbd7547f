' A one-off data update on an Access database. For each bill numbered 857 or above, TaxVal is set
' to BSumAll minus BTax. A forward-only reader walks the bills. For every row, a separate adapter
' loads that bill alone, changes TaxVal, and writes the row back through generated commands. The
' finally block closes the reader before the connection.
Imports System.Data.OleDb

Public Class Form2

    Dim strConString As String = "provider=microsoft.jet.oledb.4.0;data source= C:\Bills.mdb"

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim oConnection As New OleDbConnection(strConString), oCommand As OleDbCommand, oDataReader As OleDbDataReader, dt As DataSet, daPeople As OleDbDataAdapter
        Dim dr As DataRow, cb As OleDbCommandBuilder

        Try
            oConnection.Open()

            oCommand = New OleDbCommand("Select * from Bills Where BNo >= 857 Order by BNo", oConnection)
            oDataReader = oCommand.ExecuteReader

            Do While oDataReader.Read()
                daPeople = New OleDbDataAdapter("Select * from Bills Where BNo = " & Val(oDataReader("BNo").ToString) & " Order by BNo", strConString)
                dt = New DataSet
                daPeople.Fill(dt, "Bills")
                dr = dt.Tables("Bills").Rows(0)
                ' Val parses leading numeric text, so BSumAll 1180 and BTax 180 give TaxVal 1000.
                dr("TaxVal") = Val(oDataReader("BSumAll").ToString) - Val(oDataReader("BTax").ToString)
                ' The builder creates the UPDATE command from the adapter's SELECT, so it must be
                ' attached before Update is called.
                cb = New OleDbCommandBuilder(daPeople)
                daPeople.Update(dt, "Bills")
                dt.Dispose() : daPeople.Dispose() : cb.Dispose()
                daPeople.Dispose()
            Loop
        Finally
            If oDataReader IsNot Nothing Then oDataReader.Close()
            If oCommand IsNot Nothing Then oCommand.Dispose()
            oConnection.Close()
        End Try
    End Sub
End Class
