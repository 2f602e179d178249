' Reads rows from a PostgreSQL database over one module-level connection and command, and flattens
' them into the public pgDataQuery array row after row, with nulls and empty strings stored as 0.
' pgDBQueryReader opens the connection, runs the query, copies every value, closes the connection
' and returns the number of values it copied. The open and close helpers return True on failure
' and False on success. The reader shows a message and returns 0 when either helper returns True.
Imports Npgsql
Module postgreSQLModule

    ''' <summary>
    ''' The host comes from the PostgreSqlHost app setting; the rest of the connection string is
    ''' fixed.
    ''' </summary>
    Private pgSqlCon As New NpgsqlConnection("Host=" & System.Configuration.ConfigurationManager.AppSettings("PostgreSqlHost") & ";Username=mesuser@mes-db;Password=YOUR_PASSWORD;Database=mes-db")
    Dim sqlCmd As New NpgsqlCommand
    Dim sqlData As NpgsqlDataReader

    Public pgDataQuery() As Object

    Private Function pgDBOpen() As Boolean
        Try
            If pgSqlCon.State <> ConnectionState.Open Then pgSqlCon.Open()
            ' False here means the connection is open; pgDBQueryReader treats True as the error
            ' case.
            Return False
        Catch ex As Exception
            MsgBox("PostgreSQL Command Error:" & vbNewLine & Err.Description)
            Return True
        End Try
    End Function

    Private Function pgDBClose() As Boolean
        Try
            If pgSqlCon.State = ConnectionState.Open Then pgSqlCon.Close()
            Return False
        Catch ex As Exception
            MsgBox("PostgreSQL Command Error:" & vbNewLine & Err.Description)
            Return True
        End Try
    End Function

    Public Function pgDBQueryReader(cmdStr As String) As Integer

        Try
            Dim datacount As ULong
            Dim firstRow As Boolean = True
            Dim elementsCnt As Integer
            Dim fieldsCnt As Integer
            Dim datatype As String
            Dim getDBdata As Object

            If pgDBOpen() Then
                MsgBox("DB 연결을 진행할 수 없습니다.", MsgBoxStyle.Critical)
                Return 0
            End If

            sqlCmd.CommandText = cmdStr
            sqlCmd.Connection = pgSqlCon
            sqlData = sqlCmd.ExecuteReader(CommandBehavior.Default)

            fieldsCnt = sqlData.FieldCount

            While sqlData.Read()
                If (firstRow) Then
                    ReDim pgDataQuery(fieldsCnt - 1)
                    firstRow = False
                Else
                    ' The array grows the same way as in the MySQL reader: two rows of 4 columns
                    ' end with UBound 7 and a return of 8.
                    ReDim Preserve pgDataQuery(UBound(pgDataQuery) + fieldsCnt)
                End If

                For elementsCnt = 0 To fieldsCnt - 1
                    datatype = sqlData.GetDataTypeName(elementsCnt)
                    If datatype = "DATE" Then
                        getDBdata = sqlData.GetDateTime(elementsCnt)
                    Else
                        getDBdata = sqlData.GetValue(elementsCnt)
                    End If

                    If DBNull.Value.Equals(getDBdata) Or getDBdata.Equals(String.Empty) = True Then
                        pgDataQuery(datacount) = "0"
                    Else
                        pgDataQuery(datacount) = getDBdata
                    End If
                    datacount += 1
                Next
            End While

            If pgDBClose() Then
                MsgBox("DB 연결 종료를 진행할 수 없습니다.", MsgBoxStyle.Critical)
                Return 0
            End If

            ' This is a count of values, not rows.
            Return CInt(datacount)

        Catch ex As Exception
            MsgBox(Err.Description)
            If pgSqlCon.State = ConnectionState.Open Then pgSqlCon.Close()
            Return 0
        End Try

    End Function


End Module
