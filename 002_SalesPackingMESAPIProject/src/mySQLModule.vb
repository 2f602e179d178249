''' <summary>
''' Runs SQL against a MySQL database through one connection and one command object held at module
''' level. Each public call selects the database, sets the command text and any positional values,
''' executes, then closes the connection. DBCommand runs statements that return no rows,
''' DBQueryScalar returns a single value as text, and DBQueryReader flattens every row into the
''' public sqlDataQuery array for callers to index. Errors are shown in a message box and turned
''' into a failure return value instead of being raised.
''' </summary>
Module mySQLModule

    ''' <summary>
    ''' The server comes from the MySqlServer app setting and is read once, when the module's fields
    ''' are first initialized.
    ''' </summary>
    ReadOnly LocalHostIP As String = System.Configuration.ConfigurationManager.AppSettings("MySqlServer")
    Const UserName As String = "root"
    Const UserPassword As String = "YOUR_PASSWORD"
    Dim DataBaseName As String = "OrderTestDB"
    ''' <summary>
    ''' Built once from the fields above; changing DataBaseName later does not change this string or
    ''' the connection created from it.
    ''' </summary>
    Dim Conn As String = "Server=" & LocalHostIP & ";DataBase=" & DataBaseName & ";user=" & UserName & ";password=" & UserPassword & ";"

    ''' <summary>
    ''' Every function in the module uses this connection and the one command below, so each call
    ''' resets CommandText, Connection and parameters before executing.
    ''' </summary>
    Dim sqlCon As New MySql.Data.MySqlClient.MySqlConnection(Conn)
    Dim sqlCmd As New MySql.Data.MySqlClient.MySqlCommand
    Dim sqlData As MySql.Data.MySqlClient.MySqlDataReader
    ''' <summary>
    ''' DBQueryReader fills this in row-major order: column c of row r sits at r times the column
    ''' count plus c. A query that returns no rows leaves the array as the previous call left it.
    ''' </summary>
    Public sqlDataQuery() As Object

    Private Function DBOpen() As Boolean
        Try
            ' Opening only when the connection is not already open lets Database_Use call this on
            ' every request without failing on a live connection.
            If sqlCon.State <> ConnectionState.Open Then sqlCon.Open()
            Return True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" & vbNewLine & Err.Description)
            Return False
        End Try
    End Function

    Private Function DBClose() As Boolean
        Try
            If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
            Return True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" & vbNewLine & Err.Description)
            Return False
        End Try
    End Function

    Private Function Database_Use() As Boolean
        Try
            DBOpen()
            sqlCmd.CommandText = "USE " & DataBaseName & ";"
            sqlCmd.Connection = sqlCon
            sqlCmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" & vbNewLine & Err.Description)
            Return False
        End Try
    End Function

    Public Function DBCommand(cmdStr As String, ParamArray values() As Object) As Boolean
        Try
            Database_Use()
            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = sqlCon
            setParameters(values)
            sqlCmd.ExecuteNonQuery()
            DBClose()
            Return True
        Catch ex As Exception
            MsgBox("MySQL Command Error:" & vbNewLine & Err.Description)
            DBClose()
            Return False
        End Try
    End Function

    Public Function DBQueryScalar(cmdStr As String) As String
        Try
            Database_Use()
            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = sqlCon
            Dim ScalarDT As String = CStr(sqlCmd.ExecuteScalar())
            DBClose()
            Return ScalarDT
        Catch ex As Exception
            MsgBox("MySQL Command Error:" & vbNewLine & Err.Description)
            DBClose()
            ' The text False is the failure signal, so callers cannot tell it apart from a scalar
            ' whose value is that same text.
            Return "False"
        End Try
    End Function

    Public Function DBQueryReader(cmdStr As String, ParamArray values() As Object) As Integer

        Try
            Dim datacount As ULong
            Dim firstRow As Boolean = True
            Dim elementsCnt As Integer
            Dim fieldsCnt As Integer
            Dim datatype As String
            Dim getDBdata As Object

            Database_Use()
            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = sqlCon
            setParameters(values)
            sqlData = sqlCmd.ExecuteReader()

            fieldsCnt = sqlData.FieldCount

            While sqlData.Read()
                If (firstRow) Then
                    ' Sized only when the first row arrives, so the array is not touched if the
                    ' query returns no rows.
                    ReDim sqlDataQuery(fieldsCnt - 1)
                    firstRow = False
                Else
                    ' Each later row adds one row's width. Example: with 3 columns and 2 rows,
                    ' UBound is 2 after the first row and 5 after the second, and the function
                    ' returns 6.
                    ReDim Preserve sqlDataQuery(UBound(sqlDataQuery) + fieldsCnt)
                End If

                For elementsCnt = 0 To fieldsCnt - 1
                    datatype = sqlData.GetDataTypeName(elementsCnt)
                    ' The null check comes first because GetDateTime cannot read a DBNull; a null
                    ' DATE goes through GetValue and is stored as 0 below.
                    If datatype = "DATE" AndAlso Not sqlData.IsDBNull(elementsCnt) Then
                        getDBdata = sqlData.GetDateTime(elementsCnt)
                    Else
                        getDBdata = sqlData.GetValue(elementsCnt)
                    End If

                    ' Null and empty-string values are both stored as the string 0, so a real 0
                    ' cannot be told apart from a missing value.
                    If DBNull.Value.Equals(getDBdata) Or getDBdata.Equals(String.Empty) = True Then
                        sqlDataQuery(datacount) = "0"
                    Else
                        sqlDataQuery(datacount) = getDBdata
                    End If
                    datacount += 1
                Next
            End While
            DBClose()
            ' This is the number of values, not rows; divide by the column count to get rows.
            Return CInt(datacount)
        Catch ex As Exception
            MsgBox(Err.Description)
            If sqlCon.State = ConnectionState.Open Then sqlCon.Close()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Values are passed as the parameters @p0, @p1, ... of the command text.
    ''' </summary>
    Private Sub setParameters(values() As Object)
        ' Cleared first because the one command object is reused from call to call.
        sqlCmd.Parameters.Clear()
        For p As Integer = 0 To values.Length - 1
            ' Element p becomes @p followed by p, so the command text must refer to the values as
            ' @p0, @p1 and so on, in the same order as the arguments.
            sqlCmd.Parameters.AddWithValue("@p" & p, values(p))
        Next
    End Sub
End Module
