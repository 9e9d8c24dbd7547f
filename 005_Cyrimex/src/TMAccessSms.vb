' Runs SQL against an Access file, smsSetting.mdb, through the Jet OLE DB provider. Each call
' builds its own connection and command, so calls share no state beyond the two connection
' strings, which hold the same text. The query helpers return a filled DataTable. The non-query
' and scalar helpers open the connection themselves and close it in a Finally block. The text-only
' overloads forward to the CommandType overloads using CommandType.Text.
Imports System.Data.OleDb
Public Class TMAccessSms

    ''' <summary>
    ''' The path comes from the executable's folder, so the .mdb file must sit beside the program;
    ''' FillDataTable and ExecuteCommand use StrCon, and the parameterized helpers use
    ''' ConnectionString.
    ''' </summary>
    Private StrCon As String = "provider=microsoft.jet.oledb.4.0;data source= " & My.Application.Info.DirectoryPath & "\smsSetting.mdb"
    Private ConnectionString As String = "provider=microsoft.jet.oledb.4.0;data source= " & My.Application.Info.DirectoryPath & "\smsSetting.mdb"


    Public Function FillDataTable(ByVal SqlCom As String) As DataTable

        Dim cm As New OleDbCommand

        cm.Connection = New OleDbConnection(StrCon)
        cm.CommandText = SqlCom

        Dim da As New OleDbDataAdapter(cm)
        ' Assigning to the function name sets the return value, and Fill opens and closes the
        ' still-closed connection on its own.
        FillDataTable = New DataTable

        da.Fill(FillDataTable)

    End Function

    Public Function ExecuteCommand(ByVal SqlCom As String) As Integer
        Dim cm As New OleDbCommand

        cm.Connection = New OleDbConnection(StrCon)
        cm.CommandText = SqlCom
        ' Open runs before Try, so a failed Open throws without reaching Finally; once the
        ' connection is open, Close runs even if the statement throws.
        cm.Connection.Open()
        Try
            cm.ExecuteNonQuery()
        Finally
            cm.Connection.Close()
        End Try


    End Function

    Public Function ExecuteNoneQuery(ByVal commandType As System.Data.CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As System.Data.OleDb.OleDbParameter) As Integer
        Dim val As Integer = 0

        Dim objConnection As New OleDbConnection()
        Dim objCommand As New OleDbCommand()
        objCommand.Connection = objConnection
        objCommand.CommandType = commandType
        objCommand.CommandText = commandText

        ' A freshly created connection is closed, so this branch runs on every call and sets the
        ' connection string just before opening.
        If objConnection.State <> ConnectionState.Open Then
            objConnection.ConnectionString = ConnectionString
            objConnection.Open()
        End If

        Try
            ' OleDb binds parameters by position, so the array order must match the ? placeholders
            ' in the SQL text.
            If commandParameters IsNot Nothing Then
                objCommand.Parameters.AddRange(commandParameters)
            End If

            ' The value returned is the row count that ExecuteNonQuery reports; if the command
            ' throws, the exception propagates after Finally has closed the connection.
            val = objCommand.ExecuteNonQuery()
        Finally
            objCommand.Cancel()
            objCommand.Dispose()

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If
        End Try

        Return (val)
    End Function

    Public Function ExecuteNoneQuery(ByVal commandText As String, ByVal ParamArray commandParameters() As System.Data.OleDb.OleDbParameter) As Integer
        ' For example, ExecuteNoneQuery("UPDATE t SET a=? WHERE id=?", p1, p2) binds p1 to the
        ' first ? and p2 to the second.
        Return ExecuteNoneQuery(CommandType.Text, commandText, commandParameters)
    End Function


    Public Function ExecuteReader(ByVal commandType As System.Data.CommandType, ByVal commandText As String, _
ByVal ParamArray commandParameters() As System.Data.OleDb.OleDbParameter) As System.Data.DataTable
        Dim objConnection As New OleDbConnection(ConnectionString)
        Dim objCommand As New OleDbCommand()
        objCommand.Connection = objConnection
        objCommand.CommandType = commandType
        objCommand.CommandText = commandText
        If commandParameters IsNot Nothing Then
            objCommand.Parameters.AddRange(commandParameters)
        End If
        Dim da As New OleDbDataAdapter(objCommand)
        Dim dt As New DataTable
        ' Fill opens the closed connection and closes it again after reading, so no explicit Open
        ' or Close is needed here.
        da.Fill(dt)
        Return dt
    End Function

    Public Function ExecuteReader(ByVal commandText As String, _
ByVal ParamArray commandParameters() As System.Data.OleDb.OleDbParameter) As System.Data.DataTable
        Return ExecuteReader(CommandType.Text, commandText, commandParameters)
    End Function

    Public Function ExecuteScalar(ByVal commandType As System.Data.CommandType, _
ByVal commandText As String, ByVal ParamArray commandParameters() As System.Data.OleDb.OleDbParameter) As Object

        ' A DBNull result leaves this starting Nothing in place instead of returning DBNull.
        Dim val As Object = Nothing

        Dim objConnection As New OleDbConnection()
        Dim objCommand As New OleDbCommand()
        Dim objReturnValue As Object

        objCommand.Connection = objConnection
        objCommand.CommandType = commandType
        objCommand.CommandText = commandText

        If objConnection.State <> ConnectionState.Open Then
            objConnection.ConnectionString = ConnectionString
            objConnection.Open()
        End If

        Try
            If commandParameters IsNot Nothing Then
                objCommand.Parameters.AddRange(commandParameters)
            End If

            ' ExecuteScalar yields the first column of the first row, or Nothing when the query
            ' returns no rows.
            objReturnValue = objCommand.ExecuteScalar()
            If objReturnValue IsNot DBNull.Value Then
                val = objReturnValue
            End If
        Finally
            objCommand.Cancel()
            objCommand.Dispose()

            If objConnection.State <> ConnectionState.Closed Then
                objConnection.Close()
            End If
        End Try

        Return val
    End Function

    Public Function ExecuteScalar(ByVal commandText As String, ByVal ParamArray commandParameters() As System.Data.OleDb.OleDbParameter) As Integer
        ' Convert.ToInt32 turns Nothing into 0, so an empty or null result comes back as 0, and a
        ' COUNT(*) of 5 comes back as 5.
        Return Convert.ToInt32(ExecuteScalar(CommandType.Text, commandText, commandParameters))
    End Function


End Class
