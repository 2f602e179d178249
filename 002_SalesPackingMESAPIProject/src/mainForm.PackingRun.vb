' Sorts each scanned code into a category and carries the packing screen through it. packingRun
' gets the category from codeParsing and runs a chain of checks against MySQL tables for that
' category, then fills the product grid or records progress. The helpers share form-level state:
' playCode holds the scanned text, DBCmd holds either SQL text or a numeric result, prodArray
' holds item rows indexed by itemCode field and row x, and txbArrayList holds three boxes per row.
' Each step relies on the steps before it in the chain. Most helpers write a message through
' errorOut and errorGen and then return True to mean "stop", while packingRun returns True only on
' success; an Exit Function in any of these Boolean functions yields False.
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 제품 상태 파싱 변수
    ''' </summary>
    ''' <remarks></remarks>

#Region "제품 상태 파싱"

    ''' <summary>
    ''' A Nothing value becomes an empty string before escaping, so every query below can wrap
    ''' playCode in quotes through this helper. Only the quoted value is escaped; table names come
    ''' straight from mySQLAddress.
    ''' </summary>
    Private Function sqlEscape(value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Private Function stateCodeExist() As Boolean
        ' DBCmd holds the count here, not SQL text. Val turns a non-numeric reply such as "False"
        ' into 0, so a failed query also counts as "no rows".
        DBCmd = Val(mySQLModule.DBQueryScalar("SELECT COUNT(Order_Code) FROM " + mySQLAddress.applyOrderDB +
                        " WHERE Order_Code = '" + sqlEscape(playCode) + "'"))

        ' Returns True only when the count is zero; for any other count, Exit Function leaves the
        ' default False.
        If DBCmd = 0 Then
            Return True
        Else
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' MES 제품 상태 비교
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function mesCodeCompare() As Boolean

        ' Runs before an MES order is imported. Any existing row for this order code means the
        ' order was already worked, so the function returns True (stop); False lets the import
        ' continue.
        DBCmd = "SELECT COUNT(Order_Code) FROM " + mySQLAddress.applyOrderDB +
                " WHERE Order_Code = '" + sqlEscape(playCode) + "'"

        Dim dbCheck As String
        dbCheck = mySQLModule.DBQueryScalar(DBCmd)

        ' DBQueryScalar replies with the text "False" when the query fails. That reply is checked
        ' first so it is reported as a load error instead of reaching the numeric comparison.
        If dbCheck = "False" Then
            errorOut("데이터오류")
            errorGen("데이터를 불러올 수 없습니다.")
            Return True
        Else
            ' dbCheck is a string, so the comparison relies on VB converting it to a number. For
            ' example, "3" stops with the already-worked message and "0" passes.
            If dbCheck > 0 Then
                errorOut("데이터오류")
                errorGen("이미 작업한 데이터 입니다.")
                Return True
            End If
        End If


        Return False

    End Function

    ''' <summary>
    ''' 재공품 상태 비교
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function stateCodeCompare() As Boolean
        ' The order must exist, and none of its rows may carry a Packing_Code yet.
        DBCmd = "SELECT COUNT(Order_Code) FROM " + mySQLAddress.applyOrderDB +
                " WHERE Order_Code = '" + sqlEscape(playCode) + "'"

        ' Val turns a failed reply into 0, so a query failure is reported the same way as an
        ' unknown order.
        Dim stateCt As Integer = Val(mySQLModule.DBQueryScalar(DBCmd))

        If stateCt = 0 Then
            errorOut("등록오류")
            errorGen("해당 전표 코드에 대한 데이터가 존재하지 않습니다.")
            Return True
        Else
            DBCmd = "SELECT COUNT(Order_Code) FROM " + mySQLAddress.applyOrderDB +
                    " WHERE Order_Code = '" + sqlEscape(playCode) + "' AND Packing_Code IS null"

            Dim unpackedCt As Integer = Val(mySQLModule.DBQueryScalar(DBCmd))

            If unpackedCt = 0 Then
                errorOut("등록오류")
                errorGen("이미 포장 완료 처리된 제품입니다.")
                Return True
            Else
                ' Example: 5 rows with 5 unpacked returns False and the load continues. With 2
                ' unpacked, some rows are already packed and the function stops; with 0 unpacked,
                ' every row is packed and it also stops.
                If unpackedCt = stateCt Then
                    Return False
                Else
                    errorOut("등록오류")
                    errorGen("이미 포장된 제품이 존재합니다. 번호를 확인하여 주십시오.")
                    Return True
                End If
            End If
        End If
    End Function

    Private Function useAPIRun() As Boolean
        ' Inverts mesRunning. When mesRunning returns True, Exit Function yields False and
        ' packingRun continues. When it returns False, this function returns True and packingRun
        ' stops.
        If mesRunning() Then
            Exit Function
        End If
        Return True
    End Function


    Private Sub prodProcess()

        Dim x As Integer

        ' Used in automatic mode 1 after a packing list loads: every row whose type field is 1 is
        ' marked as fully checked at once.
        For x = 0 To prodArray.GetLength(1) - 1
            If prodArray(itemCode.type, x) = 1 Then
                prodArray(itemCode.chkCount, x) = prodArray(itemCode.count, x)
                ' tgtFullCount is never reset here, so it adds onto whatever total it already
                ' held. For example, a type-1 row with count 4 shows 4 and adds 4.
                tgtFullCount += prodArray(itemCode.count, x)
                txbArrayList(x, 2).Text = prodArray(itemCode.chkCount, x)
                txbArrayList(x, 0).BackColor = Color.Green
                txbArrayList(x, 1).BackColor = Color.Green
                txbArrayList(x, 2).BackColor = Color.Green
            End If
        Next

    End Sub

    ''' <summary>
    ''' 대량 제조 처리
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MassProdProcess()

        Dim x As Integer

        For x = 0 To prodArray.GetLength(1) - 1
            ' Each row's count goes into tgtFullCount, whatever its face and eye markers are.
            tgtFullCount += prodArray(itemCode.count, x)
            ' A row with both face and eye set to "-1" becomes type 1, with both fields set to 0
            ' and chkCount set to its count, and its count also goes into nowFullCountBack.
            ' Example: counts 3 and 2 with only the first row marked add 5 to tgtFullCount and 3
            ' to nowFullCountBack.
            If prodArray(itemCode.face, x) = "-1" And prodArray(itemCode.eye, x) = "-1" Then
                prodArray(itemCode.chkCount, x) = prodArray(itemCode.count, x)
                prodArray(itemCode.type, x) = 1
                prodArray(itemCode.face, x) = 0
                prodArray(itemCode.eye, x) = 0
                ' The visible check column starts at 0 even though chkCount is already full.
                txbArrayList(x, 2).Text = 0
                If rdbAuto2.Checked = True Then
                    txbArrayList(x, 0).Enabled = True
                    txbArrayList(x, 1).Enabled = True
                    txbArrayList(x, 2).Enabled = True
                Else
                    txbArrayList(x, 0).Enabled = False
                    txbArrayList(x, 1).Enabled = False
                    txbArrayList(x, 2).Enabled = False
                End If
                nowFullCountBack += prodArray(itemCode.count, x)
            Else
                ' Unmarked rows become type 0. They show their full count in green only in
                ' automatic mode 2.
                If rdbAuto2.Checked = True Then
                    txbArrayList(x, 2).Text = prodArray(itemCode.count, x)
                    txbArrayList(x, 0).BackColor = Color.Green
                    txbArrayList(x, 1).BackColor = Color.Green
                    txbArrayList(x, 2).BackColor = Color.Green
                End If
                prodArray(itemCode.type, x) = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' 재공품 상태 검색
    ''' </summary>
    ''' <remarks></remarks>
    Private Function packingRun() As Boolean

        ' codeParsing returns a category string for playCode. Each case returns True only after
        ' its whole chain passes, and any failed step has already shown its own message.
        Select Case codeParsing()

            Case "PACKING"
                If cboPacking.SelectedIndex = -1 Then
                    errorOut("선택없음")
                    errorGen("패킹을 선택하지 않았습니다.")
                    Exit Function
                End If
                If packingSetting() Then
                    Exit Function
                End If
                ' ListSetting also uses True to signal failure. Its error is reported here, after
                ' the order or packing data has loaded.
                If ListSetting() Then
                    errorOut("등록오류")
                    errorGen("품목 리스트를 생성하는 과정에서 오류가 발생하였습니다.")
                    Return False
                End If
                If rdbMode2.Checked = True Then
                    If rdbAuto1.Checked = True Then
                        prodProcess()
                    End If
                End If

                successGen("읽기완료")

                Return True

            Case "ERPORDER"

                ' The order must exist with every row unpacked before nonAPIRun loads it.
                If stateCodeCompare() Then
                    Exit Function
                End If
                If nonAPIRun() Then
                    Exit Function
                End If
                If ListSetting() Then
                    errorOut("등록오류")
                    errorGen("품목 리스트를 생성하는 과정에서 오류가 발생하였습니다.")
                    Return False
                End If

                successGen("읽기완료")

                Return True

            Case "MESORDER"

                ' With the API option on, the order must not exist locally yet, and it is fetched
                ' through the MES DB API or directly. With the option off, this follows the same
                ' path as ERPORDER.
                If ckbAPIuse.Checked = True Then
                    If mesCodeCompare() Then
                        Exit Function
                    End If
                    If rdbMesDbAPI.Checked Then
                        If useAPIRun() Then
                            Exit Function
                        End If
                    Else
                        If useAPIDirect() Then
                            Exit Function
                        End If
                    End If
                Else
                    If stateCodeCompare() Then
                        Exit Function
                    End If
                    If nonAPIRun() Then
                        Exit Function
                    End If
                End If

                If ListSetting() Then
                    errorOut("등록오류")
                    errorGen("품목 리스트를 생성하는 과정에서 오류가 발생하였습니다.")
                    Return False
                End If
                If rdbMode2.Checked = True Then
                    If rdbNew.Checked = True Then
                        MassProdProcess()
                    End If
                End If

                successGen("읽기완료")

                Return True

            Case "PRODSCAN"

                ' In mode 2 with automatic mode 2, the scan is treated as a packing serial and the
                ' whole packing is verified and weighed in one pass, so the totals are reset
                ' first.
                If rdbMode2.Checked = True Then
                    If rdbAuto2.Checked = True Then
                        tgtFullCount = 0
                        weightSum = 0
                        weightResult = 0
                        txbCfaceSN.Text = playCode
                        If OneDBSearch() Then
                            Exit Function
                        Else
                            ' chkCount is zeroed so that comCountSet can rebuild the checked
                            ' quantities from the packing record before countCompare compares
                            ' them.
                            For intCnt As Integer = 0 To prodArray.GetLength(1) - 1
                                prodArray(itemCode.chkCount, intCnt) = 0
                            Next
                            If usePacking() Then
                                Exit Function
                            End If
                            If weightCompare() Then
                                Exit Function
                            End If
                            If packingSerial() Then
                                Exit Function
                            End If
                            If comCountSet() Then
                                Exit Function
                            End If
                            If countCompare() Then
                                Exit Function
                            End If
                            ' weightData returns -1 on error. A target of 0 means no weighing, so
                            ' 0 is recorded as the result; any other target requires weightRun to
                            ' return True.
                            weightSum = weightData()
                            If weightSum = -1 Then
                                Exit Function
                            Else
                                If weightSum = 0 Then
                                    weightResult = weightSum
                                Else
                                    If weightRun() = False Then
                                        Exit Function
                                    End If
                                End If
                            End If
                            ' weightReg follows the opposite convention: True means the weight was
                            ' stored.
                            If weightReg() Then
                                Return True
                            End If
                            Exit Function
                        End If
                    End If
                End If


                ' If serialPackCompare returns False, the case ends without a Return and
                ' packingRun yields False.
                If serialPackCompare() Then
                    If serialDupCheck() Then
                        Exit Function
                    End If
                    If prodCodeSearch() Then
                        Exit Function
                    End If
                    ' searchData uses True for "found", the reverse of the stop convention, so a
                    ' False result ends the scan.
                    If searchData() Then
                        If shotComparison() Then
                            Exit Function
                        End If
                    Else
                        Exit Function
                    End If
                    If stateScanCompare() Then
                        successGen("처리완료")
                        Return True
                    Else
                        Exit Function
                    End If
                End If


            Case "COMSCAN"

                Dim resultCodeName As String
                ' comCodeSearch returns either a code name or the text "False" on failure. The
                ' name is passed on to stateComCompare.
                resultCodeName = comCodeSearch()
                If resultCodeName = "False" Then
                    Exit Function
                Else
                    If comCodeCompare() Then
                        Exit Function
                    End If
                End If

                ' stateComCompare returns True on success, so True here means the component scan
                ' was recorded.
                If stateComCompare(resultCodeName) Then
                    successGen("처리완료")
                    Return True
                Else

                    Exit Function

                End If

            ' The remaining cases turn codeParsing's error categories into messages. Any
            ' unrecognised category falls to Case Else.
            Case "STATEERROR"

                errorOut("등록오류")
                errorGen("포장 내역이 존재하지 않습니다. 포장 내역을 불러와 주십시오.")
                Exit Function

            Case "LENGTHERROR"

                errorOut("등록오류")
                errorGen("알 수 없는 바코드 번호입니다. 바코드 번호를 확인하여 주십시오.")
                Exit Function

            Case "NONORDER"

                errorOut("등록오류")
                errorGen("알 수 없는 전표코드 입니다. 전표 번호를 확인하여 주십시오.")
                Exit Function

            Case "MODEERROR"

                errorOut("모드오류")
                errorGen("패킹 모드에서는 전표 번호를 사용할 수 없습니다.")
                Exit Function

            Case "-1"

                errorOut("등록오류")
                errorGen("코드를 파싱하는 도중 오류가 발생하였습니다.")
                Exit Function

            Case Else

                errorOut("등록오류")
                errorGen("잘못된 접근입니다. 관리자에게 문의하여 주십시오.")
                Exit Function

        End Select
    End Function

    Private Function OneDBSearch() As Boolean
        ' Reads the cart record for the scanned serial and fills the four header boxes in the
        ' SELECT's column order. Returns False after a successful read and True when DBQueryReader
        ' fails.
        DBCmd = "SELECT Ct_Model,Ct_Abroad,Ct_Agency,Ct_Max_ShotCnt FROM " + mySQLAddress.applyCartDB + " WHERE Product_SN = '" + sqlEscape(playCode) + "'"
        If mySQLModule.DBQueryReader(DBCmd) Then
            txbCmodel.Text = mySQLModule.sqlDataQuery(0)
            txbCnt.Text = mySQLModule.sqlDataQuery(1)
            txbCagent.Text = mySQLModule.sqlDataQuery(2)
            txbCfaceShot.Text = mySQLModule.sqlDataQuery(3)
            Exit Function
        Else
            Return True
        End If

    End Function

    Private Function weightCompare() As Boolean

        DBCmd = "SELECT Weight FROM " + mySQLAddress.applySalesDB +
                " WHERE PackingCode = '" + sqlEscape(playCode) + "'"

        Dim dbCheck As String
        dbCheck = mySQLModule.DBQueryScalar(DBCmd)

        ' Weighing is allowed only when the stored Weight is exactly the text "0". Any other
        ' reply, such as "12.5", counts as already weighed.
        If dbCheck = "False" Then
            errorOut("무게오류")
            errorGen("무게 데이터 검색을 진행할 수 없습니다.")
            Return True
        Else
            If Not dbCheck = "0" Then
                errorOut("무게오류")
                errorGen("무게 측정을 진행한 데이터입니다.")
                Return True
            End If
        End If

        Return False

    End Function

    Private Function countCompare() As Boolean

        Dim cnt As Integer

        ' Stops at the first row whose checked quantity differs from its target. An empty array
        ' passes.
        For cnt = 0 To prodArray.GetLength(1) - 1
            If prodArray(itemCode.count, cnt) <> prodArray(itemCode.chkCount, cnt) Then
                errorOut("수량오류")
                errorGen("수량이 맞지 않는 품목이 존재합니다. 제품을 확인하여 주십시오.")
                Return True
            End If
        Next

        Return False

    End Function
    Private Function weightReg() As Boolean
        ' weightResult is written as text into the row for this packing code.
        DBCmd = "UPDATE " + mySQLAddress.applySalesDB +
                " SET Weight = '" & weightResult &
                "' WHERE PackingCode = '" + sqlEscape(playCode) + "'"
        ' On success, the grid shows each row's checked quantity in green; on failure, every row
        ' turns red.
        If mySQLModule.DBCommand(DBCmd) Then
            For iCnt As Integer = 0 To prodArray.GetLength(1) - 1
                txbArrayList(iCnt, 2).Text = prodArray(itemCode.chkCount, iCnt)
                txbArrayList(iCnt, 0).BackColor = Color.Green
                txbArrayList(iCnt, 1).BackColor = Color.Green
                txbArrayList(iCnt, 2).BackColor = Color.Green
            Next
            Return True
        Else
            For iCnt As Integer = 0 To prodArray.GetLength(1) - 1
                txbArrayList(iCnt, 0).BackColor = Color.Red
                txbArrayList(iCnt, 1).BackColor = Color.Red
                txbArrayList(iCnt, 2).BackColor = Color.Red
            Next
            errorOut("등록오류")
            errorGen("무게 데이터를 등록할 수 없습니다.")
            Return False
        End If
    End Function
    Private Function weightData() As Integer

        DBCmd = "SELECT TargetWeight FROM " + mySQLAddress.applySalesDB +
                " WHERE PackingCode = '" + sqlEscape(playCode) + "'"

        Dim dbCheck As String
        dbCheck = mySQLModule.DBQueryScalar(DBCmd)

        ' Val turns a non-numeric reply into 0, and the Integer return rounds a fractional target
        ' to a whole number. -1 is kept for query failure.
        If dbCheck = "False" Then
            errorOut("무게오류")
            errorGen("무게를 알 수 없습니다.")
            Return -1
        Else
            Return Val(dbCheck)
        End If

    End Function
    Private Function usePacking() As Boolean

        ' The packing code must match at least one row in the sales table.
        DBCmd = "SELECT COUNT(NUMBER) FROM " + mySQLAddress.applySalesDB +
                " WHERE PackingCode = '" + sqlEscape(playCode) + "'"

        Dim dbCheck As String
        dbCheck = mySQLModule.DBQueryScalar(DBCmd)

        If dbCheck = "False" Then
            errorOut("데이터오류")
            errorGen("패킹 번호를 알 수 없습니다.")
            Return True
        Else
            If Val(dbCheck) = 0 Then
                errorOut("데이터오류")
                errorGen("존재하지 않는 패킹 번호입니다.")
                Return True
            End If
        End If

        Return False

    End Function

    Private Function serialDupCheck() As Boolean

        Dim cntDup As Integer

        For cntDup = 0 To prodArray.GetLength(1) - 1
            ' InStr matches anywhere inside a row's serial text, so the scan is rejected if it
            ' appears as any part of a serial already recorded for that row.
            If InStr(prodArray(itemCode.serialNum, cntDup), playCode) > 0 Then
                errorOut("데이터오류")
                errorGen("이미 포장한 데이터입니다.")
                Return True
            End If
        Next

        Return False

    End Function

#End Region

End Class
