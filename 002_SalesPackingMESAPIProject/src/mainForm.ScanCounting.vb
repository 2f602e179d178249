Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "스캔 수량 처리"
    ''' <summary>
    ''' Counts one scan on the first row whose item code is one of codes and whose count (row 5) is
    ''' still below its quantity (row 2), and shows the new count; a row that is now full turns green.
    ''' Returns that row, or -1 after showing why the scan is refused.
    ''' </summary>
    Private Function countScanRow(codes() As String) As Integer
        Dim fullRow As Boolean = False

        For i As Integer = 0 To prodArray.GetLength(1) - 1
            If Array.IndexOf(codes, prodArray(itemCode.code, i)) < 0 Then Continue For
            If Val(prodArray(itemCode.chkCount, i)) >= Val(prodArray(itemCode.count, i)) Then
                fullRow = True
                Continue For
            End If

            prodArray(itemCode.chkCount, i) = CStr(Val(prodArray(itemCode.chkCount, i)) + 1)
            txbArrayList(i, 2).Text = prodArray(itemCode.chkCount, i)
            If Val(prodArray(itemCode.chkCount, i)) = Val(prodArray(itemCode.count, i)) Then
                txbArrayList(i, 0).BackColor = Color.Green
                txbArrayList(i, 1).BackColor = Color.Green
                txbArrayList(i, 2).BackColor = Color.Green
            End If
            Return i
        Next

        If fullRow Then
            errorOut("수량초과")
            errorGen("이미 수량을 모두 채운 품목입니다.")
        Else
            errorOut("등록오류")
            errorGen("포장 목록에 없는 제품입니다. 제품을 확인하여 주십시오.")
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Appends the scanned serial to the row's "/"-joined serials and, with the printer on, to the
    ''' labels to print.
    ''' </summary>
    Private Sub addScanSerial(row As Integer)
        If prodArray(itemCode.serialNum, row) = Nothing Then
            prodArray(itemCode.serialNum, row) = playCode
        Else
            prodArray(itemCode.serialNum, row) = prodArray(itemCode.serialNum, row) & "/" & playCode
        End If

        If ckbPrinter.Checked Then
            If printSerial(0) <> Nothing Then ReDim Preserve printSerial(printSerial.Length)
            printSerial(printSerial.Length - 1) = playCode
        End If
    End Sub

    ''' <summary>
    ''' Product serial on a slip or packing list. True when the serial was counted on a row.
    ''' </summary>
    Private Function stateScanCompare() As Boolean
        Dim row As Integer = countScanRow(scanCode)
        If row < 0 Then Return False

        addScanSerial(row)
        ' Saving reads the product flag and the product code of each row (packingCountset).
        prodArray(itemCode.type, row) = "0"
        prodArray(itemCode.prodCode, row) = setInfo(setInfoList.prodCode)
        tgtFullCount += 1
        Return True
    End Function

    ''' <summary>
    ''' Component barcode on a slip or packing list. name holds the "/"-joined item codes of the
    ''' barcode (comCodeSearch). Components carry no serial and print no label.
    ''' </summary>
    Private Function stateComCompare(name As String) As Boolean
        Dim row As Integer = countScanRow(Split(name, "/"))
        If row < 0 Then Return False

        prodArray(itemCode.type, row) = "1"
        prodArray(itemCode.prodCode, row) = setInfo(setInfoList.prodCode)
        tgtFullCount += 1
        Return True
    End Function

    ''' <summary>
    ''' Product serial of a box in the new QR flow, where nowFullCount is the progress. The first scan
    ''' of a box (WorkSwitch set) starts its count afresh from the completed components.
    ''' </summary>
    Private Function MasProdCompareFunc() As Boolean
        Dim row As Integer = countScanRow(scanCode)
        If row < 0 Then Return False

        addScanSerial(row)
        If WorkSwitch Then
            nowFullCount = nowFullCountBack
            WorkSwitch = False
        End If
        nowFullCount += 1
        Return True
    End Function
#End Region

#Region "무게 측정 공정 수량 확인"
    ''' <summary>
    ''' Weighing stage: sets each product row's count and serials from the serial columns stored on
    ''' the scanned packing code's sales row. True on failure.
    ''' </summary>
    Private Function packingSerial() As Boolean
        Try
            Dim columns As String = String.Join(",", prodPackCommand, 1, prodDB_max_index)
            If DBQueryReader("SELECT " & columns & " FROM " & applySalesDB & " WHERE PackingCode = @p0", playCode) = 0 Then
                errorOut("데이터오류")
                errorGen("패킹 시리얼 데이터를 불러올 수 없습니다.")
                Return True
            End If

            ' Serials still to hand out per product code. Main_Product_SN holds both set products,
            ' told apart by their first (model) digit.
            Dim stored As New Dictionary(Of Integer, Queue(Of String))
            For code As Integer = 1 To prodDB_max_index
                Dim column As Integer = code
                stored(code) = New Queue(Of String)(Split(CStr(sqlDataQuery(code - 1)), "/").Where(
                    Function(serial) serial <> "0" And serial <> "" And (column > 2 Or Mid(serial, 1, 1) = CStr(column))))
            Next

            For i As Integer = 0 To prodArray.GetLength(1) - 1
                If Val(prodArray(itemCode.type, i)) <> 0 Then Continue For

                Dim prodCode As Integer = CInt(Val(prodArray(itemCode.prodCode, i)))
                Dim serials As New List(Of String)
                Do While serials.Count < Val(prodArray(itemCode.count, i)) And stored(prodCode).Count > 0
                    serials.Add(stored(prodCode).Dequeue())
                Loop
                prodArray(itemCode.serialNum, i) = Join(serials.ToArray(), "/")
                ' countCompare compares the texts, so a full row takes the quantity's own text.
                prodArray(itemCode.chkCount, i) = If(serials.Count = Val(prodArray(itemCode.count, i)), prodArray(itemCode.count, i), CStr(serials.Count))
                tgtFullCount += serials.Count
            Next

            Return False
        Catch ex As Exception
            errorOut("데이터오류")
            errorGen("시리얼 데이터 처리 중 오류가 발생하였습니다." & vbCrLf & ex.Message)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Weighing stage: component rows count as complete (prodProcess). True on failure.
    ''' </summary>
    Private Function comCountSet() As Boolean
        Try
            prodProcess()
            Return False
        Catch ex As Exception
            errorOut("등록오류")
            errorGen("구성품 수량을 설정하는 도중 오류가 발생하였습니다." & vbCrLf & ex.Message)
            Return True
        End Try
    End Function
#End Region

#Region "세트 코드 처리"
    ''' <summary>
    ''' Expands every set code row ("PK") of the loaded list into the items of the set, after
    ''' apiBackupData has kept the original rows for the MES report. Rows of the same item are merged.
    ''' True on success, also when the list holds no set code.
    ''' </summary>
    Private Function setCodeParsing() As Boolean
        Dim orgArray(,) As String = prodArray
        Dim hasSetCode As Boolean = False
        For r As Integer = 0 To orgArray.GetLength(1) - 1
            If InStr(orgArray(0, r), setCodeSort) > 0 Then hasSetCode = True
        Next
        If Not hasSetCode Then Return True

        apiBackupData()

        Dim rows As New List(Of String())
        For r As Integer = 0 To orgArray.GetLength(1) - 1
            If InStr(orgArray(0, r), setCodeSort) = 0 Then
                Dim item(10) As String
                For f As Integer = 0 To orgArray.GetLength(0) - 1
                    item(f) = orgArray(f, r)
                Next
                mergeItemRow(rows, item)
                Continue For
            End If

            SetPKCode = orgArray(0, r)
            If PKCodeSearch() Then
                prodArray = orgArray
                Return False
            End If
            For i As Integer = 0 To prodArray.GetLength(1) - 1
                Dim item(10) As String
                item(0) = prodArray(itemCode.code, i)
                item(1) = prodArray(itemCode.name, i)
                ' The quantity of a set item is per set; -1 shots mark a component (as in MassProdProcess).
                item(2) = CStr(Val(prodArray(itemCode.count, i)) * Val(orgArray(2, r)))
                item(3) = If(prodArray(itemCode.face, i) = "-1", "0", prodArray(itemCode.face, i))
                item(4) = If(prodArray(itemCode.eye, i) = "-1", "0", prodArray(itemCode.eye, i))
                item(5) = "0"
                item(7) = If(prodArray(itemCode.face, i) = "-1" And prodArray(itemCode.eye, i) = "-1", "1", "0")
                item(8) = orgArray(0, r)
                item(9) = prodArray(itemCode.prodCode, i)
                If orgArray.GetLength(0) > 10 Then item(10) = orgArray(10, r)
                mergeItemRow(rows, item)
            Next
        Next

        ReDim prodArray(10, rows.Count - 1)
        nowFullCount = 0
        For i As Integer = 0 To rows.Count - 1
            For f As Integer = 0 To 10
                prodArray(f, i) = rows(i)(f)
            Next
            nowFullCount += Val(rows(i)(2))
        Next

        setCodeUse = True
        Return True
    End Function

    ''' <summary>
    ''' Adds an item row, or adds its quantity to the row of the same item code already there.
    ''' </summary>
    Private Sub mergeItemRow(rows As List(Of String()), item() As String)
        Dim same As String() = rows.FirstOrDefault(Function(row) row(0) = item(0))
        If same Is Nothing Then
            rows.Add(item)
        Else
            same(2) = CStr(Val(same(2)) + Val(item(2)))
        End If
    End Sub
#End Region

End Class
