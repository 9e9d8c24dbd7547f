' Runs SQL against a Jet OLE DB database whose file path comes from AddF, creating a fresh
' connection in every call so no connection is shared between calls. Queries come back as
' DataTables and non-query commands as affected-row counts. ExecuteScalar returns the @@Identity
' produced by the command rather than the command's own scalar. Overloads without a CommandType
' pass CommandType.Text, and parameters are OleDb parameters added in the order given.
' CheckTableExist reads the schema to test whether a table name appears.
Imports System.Data.OleDb
Public Class TMAccess
    ''' <summary>
    ''' StrCon and ConnectionString are built the same way from AddF. FillDataTable and
    ''' ExecuteCommand use StrCon, and every other method uses ConnectionString.
    ''' </summary>
    Dim StrCon As String = "provider=microsoft.jet.oledb.4.0;data source= " + AddF

    Private ConnectionString As String = "provider=microsoft.jet.oledb.4.0;data source= " + AddF
#Region "اجرای دستورات خروجی جدول"
    Function FillDataTable(ByVal SqlCom As String) As DataTable
        Dim Cmd As New OleDbCommand
        Cmd.Connection = New OleDbConnection(StrCon)
        Cmd.CommandText = SqlCom
        Dim da As New OleDbDataAdapter(Cmd)
        Dim dt As New DataTable
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open is needed here.
        da.Fill(dt)
        Return dt
    End Function

    Function ExecuteCommand(ByVal SqlCom As String) As Integer
        Dim ExeCmd As New OleDbCommand
        ExeCmd.Connection = New OleDbConnection(StrCon)
        ExeCmd.CommandText = SqlCom
        ExeCmd.Connection.Open()
        ExeCmd.ExecuteNonQuery()
        ExeCmd.Connection.Close()
    End Function

    Public Function ExecuteNoneQuery(ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As OleDbParameter) As Integer
        Dim i As Integer = 0
        'Create OleDbConnection and OleDbCommand
        Dim cn As New OleDbConnection()
        Dim com As New OleDbCommand()
        com.Connection = cn

        'Add CommandType, CommandText
        com.CommandType = commandType
        com.CommandText = commandText

        'Open connection
        If cn.State <> ConnectionState.Open Then
            ' The connection was just created, so the state test always passes and the connection
            ' is opened here with ConnectionString.
            cn.ConnectionString = ConnectionString
            cn.Open()
        End If

        ' OleDb binds parameters by position, not by name, so commandParameters must follow the
        ' order of the ? markers in commandText.
        If Not (commandParameters Is Nothing) Then
            com.Parameters.AddRange(commandParameters)
        End If

        ' i holds the number of rows affected and is returned after the command is disposed and
        ' the connection closed.
        i = com.ExecuteNonQuery()
        com.Cancel()
        com.Dispose()

        If cn.State <> ConnectionState.Closed Then
            cn.Close()
        End If

        'Return value
        Return i
    End Function

    Public Function ExecuteNoneQuery(ByVal commandText As String, ByVal ParamArray commandParameters() As OleDbParameter) As Integer
        Return ExecuteNoneQuery(CommandType.Text, commandText, commandParameters)
    End Function

#End Region

#Region "وضعیت خروجی اسکالر"
    Public Function ExecuteReader(ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As OleDbParameter) As DataTable
        'Create OleDbConnection and OleDbCommand
        Dim cn As New OleDbConnection(ConnectionString)
        Dim com As New OleDbCommand()
        com.Connection = cn

        'Add CommandType, CommandText
        com.CommandType = commandType
        com.CommandText = commandText
        If Not (commandParameters Is Nothing) Then com.Parameters.AddRange(commandParameters)
        Dim da As New OleDbDataAdapter(com)
        Dim dt As New DataTable
        ' Despite the method name, a filled DataTable is returned rather than a reader; the
        ' adapter opens and closes the connection around the fill.
        da.Fill(dt)
        Return dt
    End Function

    Public Function ExecuteReader(ByVal commandText As String, ByVal ParamArray commandParameters() As OleDbParameter) As DataTable
        Return ExecuteReader(CommandType.Text, commandText, commandParameters)
    End Function

    Public Function ExecuteScalar(ByVal commandType As CommandType, ByVal commandText As String, ByVal ParamArray commandParameters() As OleDbParameter) As Object
        Dim retval As Object = vbNull

        'Create OleDbConnection and OleDbCommand
        Dim cn As New OleDbConnection()
        Dim com As New OleDbCommand()
        com.Connection = cn

        'Add CommandType, CommandText
        com.CommandType = commandType
        com.CommandText = commandText

        Dim Temp As Object

        'Open connection
        If cn.State <> ConnectionState.Open Then
            cn.ConnectionString = ConnectionString
            cn.Open()
        End If

        If Not (commandParameters Is Nothing) Then
            com.Parameters.AddRange(commandParameters)
        End If

        ' The command is run once for its effect, then reused on the same open connection to read
        ' @@Identity. That value is the last identity generated on this connection, so the result
        ' is meaningful after an INSERT into a table with an AutoNumber column.
        com.ExecuteScalar()
        com.CommandText = "Select @@Identity;"
        Temp = com.ExecuteScalar()

        ' When the identity query yields DBNull, the initial vbNull value is returned instead.
        If Temp IsNot DBNull.Value Then
            retval = Temp
        End If

        com.Cancel()
        com.Dispose()

        If cn.State <> ConnectionState.Closed Then
            cn.Close()
        End If

        Return retval
    End Function

    Public Function ExecuteScalar(ByVal commandText As String, ByVal ParamArray commandParameters() As OleDbParameter) As Integer
        ' Convert.ToInt32 turns the value returned by the other overload into an Integer for
        ' callers that expect a numeric ID.
        Return Convert.ToInt32(ExecuteScalar(CommandType.Text, commandText, commandParameters))
    End Function
#End Region

#Region "بررسی وجود جدول درون بانک"
    Function CheckTableExist(ByVal TableName As String) As Boolean
        Dim cn As New OleDbConnection(ConnectionString)
        cn.Open()
        Dim schemaTable As Object
        ' The COLUMNS schema has one row per column of each table, so the table counts as existing
        ' when at least one of its columns is listed.
        schemaTable = cn.GetSchema("COLUMNS")
        cn.Close()
        'ایجاد یک عبارت شرطی 
        Dim Temp = schemaTable.Select("TABLE_NAME='" & TableName & "'")
        If Temp.Length > 0 Then
            'جدول وجود دارد 
            Return True
        Else
            Return False
        End If
    End Function
#End Region

End Class
