' Stand-in for the MES REST API (the MES server is not to be had here). It serves the three calls the
' packing program makes, from the MES PostgreSQL database (mes_schema.sql beside this file):
'   POST auths/token                 sign-in against the users table; a token for the calls below
'   GET  item-outflows/page          the outflows created between createdAtFrom and createdAtTo
'   PUT  item-outflows/id/{id}       stores the reported count, serials and invoice number on that outflow
' Usage: mono MesApi.exe [listen prefix, default http://127.0.0.1:3030/] [PostgreSQL connection string]
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json.Linq
Imports Npgsql

Module Program
    Private connectionString As String = "Host=127.0.0.1;Username=mesuser@mes-db;Password=YOUR_PASSWORD;Database=mes-db"
    Private ReadOnly tokens As New HashSet(Of String)

    Sub Main(args As String())
        Dim prefix As String = If(args.Length > 0, args(0), "http://127.0.0.1:3030/")
        If args.Length > 1 Then connectionString = args(1)
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("MES API stand-in listening on " & prefix)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim status As Integer = 200
            Dim answer As JObject
            Try
                answer = Handle(context.Request, status)
            Catch ex As Exception
                status = 500
                answer = New JObject(New JProperty("code", "ERROR"), New JProperty("message", ex.Message))
            End Try
            Console.WriteLine(context.Request.HttpMethod & " " & context.Request.Url.PathAndQuery & " -> " & status)
            Dim body As Byte() = Text.Encoding.UTF8.GetBytes(answer.ToString(Newtonsoft.Json.Formatting.None))
            context.Response.StatusCode = status
            context.Response.ContentType = "application/json"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Handle(request As HttpListenerRequest, ByRef status As Integer) As JObject
        Dim path As String = request.Url.AbsolutePath.Trim("/"c)
        If request.HttpMethod = "POST" AndAlso path = "auths/token" Then Return SignIn(ReadBody(request), status)

        If Not tokens.Contains(request.Headers("access-token")) Then
            status = 401
            Return Answer("UNAUTHORIZED")
        End If
        If request.HttpMethod = "GET" AndAlso path = "item-outflows/page" Then
            Return Outflows(ParseDate(request.QueryString("createdAtFrom")), ParseDate(request.QueryString("createdAtTo")))
        End If
        If request.HttpMethod = "PUT" AndAlso path.StartsWith("item-outflows/id/") Then
            If StoreReport(CInt(path.Substring("item-outflows/id/".Length)), ReadBody(request)) Then Return Answer("SUCCESS")
            status = 404
            Return Answer("NOT_FOUND")
        End If
        status = 404
        Return Answer("NOT_FOUND")
    End Function

    Private Function SignIn(body As JObject, ByRef status As Integer) As JObject
        Dim known As Object = Query("SELECT COUNT(*) FROM users WHERE userid = @userid AND password = @password",
                                    New Dictionary(Of String, Object) From {{"userid", CStr(body("userid"))}, {"password", CStr(body("password"))}}).Single()(0)
        If CLng(known) = 0 Then
            status = 401
            Return Answer("FAIL")
        End If
        Dim token As String = Guid.NewGuid().ToString("N")
        tokens.Add(token)
        Dim result As JObject = Answer("SUCCESS")
        result("data") = New JObject(New JProperty("accessToken", token))
        Return result
    End Function

    Private Function Outflows(fromDate As Date, toDate As Date) As JObject
        Dim rows As New JArray()
        For Each row In Query("SELECT io.id, io.state, io.expected_out_count, io.created_at, io.description, co.code, co.name, it.code, it.name, " &
                              "os.code, os.customer_id, os.receiver_name, os.receiver_phone_number, os.receiver_zip_code, os.receiver_address " &
                              "FROM item_outflows io JOIN order_details od ON od.id = io.order_detail_id JOIN order_sheets os ON os.id = od.order_sheet_id " &
                              "JOIN items it ON it.id = od.item_id LEFT JOIN companies co ON co.id = os.partner_id " &
                              "WHERE io.created_at >= @from AND io.created_at < @to AND od.deleted_at IS NULL ORDER BY io.id",
                              New Dictionary(Of String, Object) From {{"from", fromDate}, {"to", toDate}})
            rows.Add(New JObject(
                New JProperty("id", row(0)), New JProperty("state", row(1)), New JProperty("expectedOutCount", row(2)),
                New JProperty("createdAt", CDate(row(3)).ToString("yyyy-MM-dd HH:mm:ss")), New JProperty("description", row(4)),
                New JProperty("Partner", If(row(5) Is Nothing, Nothing, New JObject(New JProperty("code", row(5)), New JProperty("name", row(6))))),
                New JProperty("Item", New JObject(New JProperty("code", row(7)), New JProperty("name", row(8)))),
                New JProperty("OrderDetail", New JObject(New JProperty("OrderSheet", New JObject(
                    New JProperty("code", row(9)), New JProperty("customerId", row(10)), New JProperty("receiverName", row(11)),
                    New JProperty("receiverPhoneNumber", row(12)), New JProperty("receiverZipCode", row(13)), New JProperty("receiverAddress", row(14))))))))
        Next
        Dim result As JObject = Answer("SUCCESS")
        result("data") = New JObject(New JProperty("rows", rows))
        Return result
    End Function

    Private Function StoreReport(id As Integer, body As JObject) As Boolean
        Using connection As New NpgsqlConnection(connectionString)
            connection.Open()
            Using command As New NpgsqlCommand("UPDATE item_outflows SET expected_out_count = COALESCE(@count, expected_out_count), " &
                                               "serial_number = COALESCE(@serials, serial_number), invoice_number = COALESCE(@invoice, invoice_number) WHERE id = @id", connection)
                command.Parameters.AddWithValue("count", If(body("expectedOutCount") Is Nothing, CObj(DBNull.Value), CInt(body("expectedOutCount"))))
                command.Parameters.AddWithValue("serials", If(body("serialNumber") Is Nothing, CObj(DBNull.Value), CStr(body("serialNumber"))))
                command.Parameters.AddWithValue("invoice", If(body("invoiceNumber") Is Nothing, CObj(DBNull.Value), CStr(body("invoiceNumber"))))
                command.Parameters.AddWithValue("id", id)
                Return command.ExecuteNonQuery() > 0
            End Using
        End Using
    End Function

    Private Function Query(sql As String, values As Dictionary(Of String, Object)) As List(Of Object())
        Dim rows As New List(Of Object())
        Using connection As New NpgsqlConnection(connectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For Each value In values
                    command.Parameters.AddWithValue(value.Key, value.Value)
                Next
                Using reader As NpgsqlDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        For i As Integer = 0 To reader.FieldCount - 1
                            row(i) = If(reader.IsDBNull(i), Nothing, reader.GetValue(i))
                        Next
                        rows.Add(row)
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    ' The program sends its dates as this machine's culture writes them.
    Private Function ParseDate(value As String) As Date
        Return Date.Parse(value, CultureInfo.CurrentCulture)
    End Function

    Private Function ReadBody(request As HttpListenerRequest) As JObject
        Using reader As New StreamReader(request.InputStream, request.ContentEncoding)
            Return JObject.Parse(reader.ReadToEnd())
        End Using
    End Function

    Private Function Answer(code As String) As JObject
        Return New JObject(New JProperty("code", code))
    End Function
End Module
