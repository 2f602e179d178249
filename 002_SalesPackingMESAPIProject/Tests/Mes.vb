Imports Npgsql

' The MES database behind the MES API stand-in, reached directly to set up slips and read reports.
Public Module Mes
    Private ReadOnly connection As String = "Host=127.0.0.1;Username=mesuser@mes-db;Password=YOUR_PASSWORD;Database=mes-db"
    Public Const User As String = "packer"
    Public Const Password As String = "packer1234"

    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Return Db.Run(New NpgsqlConnection(connection), sql, values)
    End Function

    Public Sub Clear()
        Scalar("TRUNCATE item_outflows, order_details, order_sheets, items, companies RESTART IDENTITY CASCADE")
    End Sub

    ''' <summary>A MES slip created on 2024-05-01 with one outflow per (item code, item name, count); returns the outflow ids.</summary>
    Public Function AddMesSlip(code As String, ParamArray items()() As Object) As List(Of Integer)
        Dim company As Object = Scalar("INSERT INTO companies (code, name) VALUES ('P001', '서울 대리점') RETURNING id")
        Dim sheet As Object = Scalar("INSERT INTO order_sheets (code, partner_id, customer_id, receiver_name, receiver_phone_number, receiver_zip_code, receiver_address) " &
                                     "VALUES (@p0, @p1, 7, '이순신', '010-2222-3333', '04524', '서울 중구') RETURNING id", code, company)
        Dim ids As New List(Of Integer)
        For Each item In items
            Dim itemId As Object = Scalar("INSERT INTO items (code, name) VALUES (@p0, @p1) RETURNING id", item(0), item(1))
            Dim detail As Object = Scalar("INSERT INTO order_details (order_sheet_id, item_id) VALUES (@p0, @p1) RETURNING id", sheet, itemId)
            ids.Add(CInt(Scalar("INSERT INTO item_outflows (order_detail_id, created_at, expected_out_count) VALUES (@p0, '2024-05-01 09:30:00', @p1) RETURNING id", detail, item(2))))
        Next
        Return ids
    End Function

    ''' <summary>Logs in through the MES 로그인 button and its dialog.</summary>
    Public Sub LogIn(Optional userId As String = User, Optional userPassword As String = Password)
        WhenShown(Of loginForm)(Sub(form)
                                    form.txbUserid.Text = userId
                                    form.txbUserpw.Text = userPassword
                                    form.OK.PerformClick()
                                End Sub)
        Click(MainWindow.btnLoginTest)
    End Sub
End Module
