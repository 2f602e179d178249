' Registers a packing: it checks the box weight, writes packing and order rows to the database,
' sends shipment data to the MES API, and adds the day's per-item counts to a monthly CSV file.
' The methods pass little through parameters and rely on shared form state instead: prodArray
' holds the packed items, orderCode and invoiceCode the current order, weightSum and weightResult
' the weights, and DBCmd the SQL text sent through DBQueryScalar, DBQueryReader and DBCommand.
' Return values follow two conventions: weightRun, orderSave, dbPackNumReg and dbRegist return
' True on success, while saveLocalFile, weightSelect, dbRegType, both mesDataReg overloads and
' dbPackNumCompare return True when the step failed or must stop.
Imports System.IO
Imports System.Text

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal by doubling backslashes and single quotes, so
    ''' O'Neil becomes O''Neil and a\b becomes a\\b. Nothing becomes an empty string, so callers can
    ''' pass unset array cells.
    ''' </summary>
    Private Function sqlText(value As String) As String
        If value Is Nothing Then Return String.Empty
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "데이터 처리(결과)"

    ''' <summary>
    ''' Returns True on failure and False on success. The file holds one CSV per year and month, and
    ''' each row is the date followed by every cumulative count that saveLocalCount produces.
    ''' </summary>
    Private Function saveLocalFile() As Boolean
        Try
            Dim nowYear As String = Year(Now)
            Dim nowMonth As String = Format(Now, "MM")
            Dim nowDay As String = Format(Now, "dd")

            Dim saveDate As String = nowYear & "-" & nowMonth & "-" & nowDay
            ' The title row is only written when the file is new or empty, so an existing file
            ' keeps the header it was created with.
            Dim saveTitle As String = createStartForm(saveCountName)

            Dim fileDir As String = System.AppDomain.CurrentDomain.BaseDirectory & "\PackingCount"
            dirUse(fileDir)

            Dim filePath As String = fileDir & "\" & nowYear & "_" & nowMonth & ".csv"
            Dim saveData As String

            ' saveLocalCount adds the current box's counts into the running totals before it
            ' returns them, so it must run exactly once per saved box.
            saveData = saveLocalCount()
            If saveData = "N" Then
                errorOut("저장오류")
                errorGen("로컬 세이브 데이터를 처리하는 도중 오류가 발생하였습니다.")
                Return True
            End If
            saveData = saveDate & "," & saveData

            Dim saveResult As String

            If File.Exists(filePath) Then
                saveResult = File.ReadAllText(filePath, Encoding.UTF8)
                If saveResult = vbCrLf Or saveResult = Nothing Or saveResult = "" Then
                    saveResult = saveTitle & vbCrLf & saveData & vbCrLf
                Else
                    ' When today's date already appears in the file, Split gives at least two
                    ' parts. The text is then cut just before the first occurrence, and that row
                    ' and everything after it are replaced by the new row. For example,
                    ' "T\r\nA\r\nD,1,2\r\n", where D is today, becomes "T\r\nA\r\n" followed by
                    ' the new D row. Each day therefore keeps one row.
                    If UBound(Split(saveResult, saveDate)) > 0 Then
                        saveResult = Mid(saveResult, 1, InStr(saveResult, saveDate) - 1)
                        saveResult = saveResult & saveData & vbCrLf
                    Else
                        saveResult = saveResult & saveData & vbCrLf
                    End If
                End If
            Else
                saveResult = saveTitle & vbCrLf & saveData & vbCrLf
            End If

            ' The whole file is rewritten instead of appended to, because the branch above may
            ' have dropped today's earlier row.
            File.WriteAllText(filePath, saveResult, Encoding.UTF8)

            Return False

        Catch ex As Exception
            errorOut("저장오류")
            errorGen("Local Count save fail!" & Err.Description)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Adds the current box counts (prodInCount, comInCount) into the cumulative totals and joins
    ''' the totals into one comma-separated string, product counts first and then the other counts.
    ''' "N" is the failure marker that saveLocalFile checks.
    ''' </summary>
    Private Function saveLocalCount() As String
        Try
            Dim result As String = Nothing

            For c = 0 To prodDB_max_index
                prodComCount(c) += prodInCount(c)
                result = saveLocalData(result, prodComCount(c))
            Next

            For c = 0 To comDB_max_index
                comComCount(c) += comInCount(c)
                result = saveLocalData(result, comComCount(c))
            Next

            Return result

        Catch ex As Exception
            Return "N"
        End Try
    End Function

    ''' <summary>
    ''' Joins values with commas and omits the leading comma for the first one: (Nothing, "3") gives
    ''' "3", then ("3", "5") gives "3,5". In VB an empty string also compares equal to Nothing, so
    ''' "" is treated as the start as well.
    ''' </summary>
    Private Function saveLocalData(str As String, data As String) As String
        If str = Nothing Then
            Return data
        Else
            Return str & "," & data
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the per-box counters from prodArray and returns True as soon as packingCountset
    ''' reports a problem for any item. Otherwise it adds one to the box counter and returns False.
    ''' </summary>
    Private Function saveNowCount() As Boolean
        ' Counters are cleared first so that counts from an earlier box never carry into this one.
        clearNowCount()

        For c = 0 To prodArray.GetLength(1) - 1
            If packingCountset(prodArray(itemCode.type, c), prodArray(itemCode.prodCode, c), prodArray(itemCode.count, c), prodArray(itemCode.serialNum, c)) Then Return True
        Next

        prodInCount(prodDB.packingCount) += 1
        Return False
    End Function

    ''' <summary>
    ''' Resets the per-box counters and serials. The cumulative totals in prodComCount and
    ''' comComCount are left unchanged.
    ''' </summary>
    Private Sub clearNowCount()
        For p = 0 To prodDB_max_index
            prodInCount(p) = 0
            prodInSerial(p) = Nothing
        Next

        For c = 0 To comDB_max_index
            comInCount(c) = 0
        Next
    End Sub

#End Region


#Region "로컬 처리 모듬"

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        invForm.ShowDialog()
    End Sub

    Private Sub dirUse(filePath As String)
        ' Dir with the Directory attribute returns an empty string when the folder is missing, and
        ' only then is it created.
        If Dir(filePath, FileAttribute.Directory) = "" Then
            MkDir(filePath)
        End If
    End Sub

#End Region


#Region "무게 데이터 처리"

    ''' <summary>
    ''' Returns True when the box may proceed. When weighing is switched off, weightResult is set to
    ''' 0 and the check passes. The error paths return False after reporting through errorOut and
    ''' errorGen.
    ''' </summary>
    Private Function weightRun() As Boolean
        Try
            If ckbWeight.Checked Then
                ' Unless rdbAuto2 is selected, the expected weight is recalculated from the item
                ' table. weightSelect has already reported any failure, so this method only stops.
                If rdbAuto2.Checked = False Then
                    If weightSelect() Then Return False
                End If

                ' A weightSum of -1 means no expected weight is available. weightSelect resets it
                ' to 0 before adding, so this branch is only reached when that recalculation was
                ' skipped.
                If weightSum = -1 Then
                    errorOut("무게오류")
                    errorGen("무게 데이터가 존재하지 않습니다.")
                    Return False
                End If

                If rdbWeightAuto.Checked = True Then
                    ' The result is reset and the start flag set before the dialog opens. In auto
                    ' mode the outcome is the DialogResult. In manual mode it is the weightOkNg
                    ' value that the dialog sets, reset here too so an earlier box's result never passes.
                    weightOkNg = False
                    weightStart = True

                    If weightForm.ShowDialog = DialogResult.OK Then
                        Return True
                    Else
                        errorOut("무게불일치")
                        Return False
                    End If
                Else
                    ' The flag is reset before the dialog opens so that only this dialog's verdict
                    ' is read afterwards.
                    weightOkNg = False
                    weightForm.ShowDialog()

                    If weightOkNg Then
                        Return True
                    Else
                        errorOut("무게오류")
                        errorGen("무게 데이터가 일치하지 않습니다. 제품을 확인하여 주십시오.")
                        Return False
                    End If
                End If

            Else
                weightResult = 0
                Return True
            End If

        Catch ex As Exception
            errorOut("무게오류")
            errorGen("무게 측정을 실행하는 도중 오류가 발생하였습니다" & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sums unit weight times count over prodArray into weightSum and returns True on failure. For
    ''' a unit weight of "120" and a count of "3", 360 is added.
    ''' </summary>
    Private Function weightSelect() As Boolean
        Dim dbName As String = Nothing

        Try
            Dim tempWeight As String
            Dim tempInt As Short

            weightSum = 0
            For c = 0 To prodArray.GetLength(1) - 1
                ' An item type of 0 reads its weight from the P-list table and any other type from
                ' the C-list table.
                If prodArray(itemCode.type, c) = 0 Then
                    dbName = mySQLAddress.applyPlistDB
                Else
                    dbName = mySQLAddress.applyClistDB
                End If

                DBCmd = "SELECT Weight FROM " & dbName & " WHERE ItemCode = '" & sqlText(prodArray(itemCode.code, c)) & "'"
                tempWeight = DBQueryScalar(DBCmd)

                ' DBQueryScalar's "False" string is treated as a failed lookup, so one item
                ' without a readable weight stops the whole sum.
                If tempWeight = "False" Then
                    errorOut("무게오류")
                    errorGen("제품 데이터 중 무게 데이터를 알 수 없는 데이터가 존재합니다. 관리자에게 문의하여 주십시오.")
                    Return True
                End If
                ' Val parses the leading number and gives 0 for non-numeric text. CShort rounds to
                ' a whole number and throws once the product passes 32767, and the Catch then
                ' turns that into a failure.
                tempInt = CShort(Val(tempWeight) * Val(prodArray(itemCode.count, c)))
                weightSum += tempInt
            Next

            Return False

        Catch ex As Exception
            errorOut("무게오류")
            errorGen("무게 데이터를 산출하는 도중 오류가 발생하였습니다." & vbCrLf & ex.Message)
            Return True
        End Try
    End Function

#End Region


#Region "데이터 처리(패킹)"

    ''' <summary>
    ''' Returns True on failure. With ckbNewSave checked, dbRegist writes the packing and history
    ''' tables. Otherwise the sales row is inserted first and the order rows are written next.
    ''' </summary>
    Private Function dbRegType(choiceNum As String) As Boolean
        If ckbNewSave.Checked Then
            If dbRegist(choiceNum) = True Then
                Return False
            Else
                Return True
            End If
        Else
            ' When dbPackNumReg fails, nothing was inserted, so no cleanup is needed on that path.
            If dbPackNumReg(choiceNum) Then
                If orderSave(choiceNum) Then
                    Return False
                Else
                    ' orderSave failed after the sales row existed, so both the order rows and the
                    ' sales row for this packing code are undone.
                    failDataReset(choiceNum)
                    Return True
                End If
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' The order rows are reverted before the sales row is deleted.
    ''' </summary>
    Private Sub failDataReset(packData As String)
        orderFailBack(packData)
        packFailBack(packData)
    End Sub

    ''' <summary>
    ''' Order rows are cleared rather than deleted, because in the update paths they existed before
    ''' this packing. The MES path of orderSave inserts its rows, so there they are deleted.
    ''' </summary>
    Private Sub orderFailBack(packnum As String)
        DBCmd = "SELECT COUNT(Packing_Code) FROM " & mySQLAddress.applyOrderDB & " WHERE Packing_Code = '" & sqlText(packnum) & "'"
        Dim reValue As String = DBQueryScalar(DBCmd)

        ' When the count query fails, the rollback is skipped silently and no message is shown.
        If reValue = "False" Then
            Return
        Else
            If reValue > 0 Then
                DBCmd = "UPDATE " & mySQLAddress.applyOrderDB & " SET Invoice_Number = NULL, Packing_Code = NULL, Serial_Number = NULL, release_state = NULL WHERE Packing_Code = '" & sqlText(packnum) & "'"
                ' This condition matches the branch of orderSave that inserted new order rows. The
                ' DELETE binds the packing code as @p0 through DBCommand's second argument, while
                ' the UPDATE carries the value inline.
                If modeSwitch = False And loginForm.loginUse And ckbAPIuse.Checked = True Then DBCmd = "DELETE FROM " & mySQLAddress.applyOrderDB & " WHERE Packing_Code = @p0"
                If DBCommand(DBCmd, packnum) = False Then
                    MsgBox("삭제하지 못했습니다.", vbCritical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes the sales row that dbPackNumReg inserted for this packing code, but only when the
    ''' count shows one exists.
    ''' </summary>
    Private Sub packFailBack(packNum As String)
        DBCmd = "SELECT COUNT(NUMBER) from " & mySQLAddress.applySalesDB & " WHERE PackingCode = '" & sqlText(packNum) & "'"
        Dim reValue As String = DBQueryScalar(DBCmd)

        If reValue = "False" Then
            Return
        Else
            If reValue > 0 Then
                DBCmd = "DELETE FROM " & mySQLAddress.applySalesDB & " WHERE PackingCode = '" & sqlText(packNum) & "'"
                If DBCommand(DBCmd) = False Then
                    MsgBox("삭제하지 못했습니다.", vbCritical)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True on success. When modeSwitch is True, no order rows are written and the method
    ''' still succeeds. Otherwise there are three branches: with login and API use on, it inserts
    ''' new order rows from apiData and then calls MES; with set codes, it upserts rows that copy
    ''' the order header; in any other case, it updates the existing rows item by item.
    ''' </summary>
    Private Function orderSave(choiceNum As String) As Boolean
        Try
            Dim shipmentDate As String = Format(Now, "yyyy") & "-" & Format(Now, "MM") & "-" & Format(Now, "dd")
            Dim saveInvoice As String

            ' NULL is kept unquoted so it can be placed directly into the SQL, while a real
            ' invoice is wrapped in quotes.
            If invoiceCode = String.Empty Then
                saveInvoice = "NULL"
            Else
                saveInvoice = "'" & sqlText(invoiceCode) & "'"
            End If

            If modeSwitch = False Then
                If loginForm.loginUse And ckbAPIuse.Checked = True Then
                    ' Keeps only the text before the first space, so "X Y" becomes "X". When there
                    ' is no space, InStr returns 0, Mid receives a length of -1 and throws, and
                    ' the Catch returns False.
                    apiData(apiDataList.regData) = Mid(apiData(apiDataList.regData), 1, InStr(apiData(apiDataList.regData), " ") - 1)

                    For c = 0 To prodArray.GetLength(1) - 1
                        DBCmd = "INSERT INTO " & mySQLAddress.applyOrderDB & "(DATETIME,Order_Code,DATE,Account_Code,Account_Name,Orderer_Code,Orderer_Name,Receiver_Name,Phone_Number,ZipCode,Address,Shipment_Date,Item_Code,Item_Name,Item_Count,Apply_Face,Apply_Eye,Invoice_Number,Packing_Code,Serial_Number,release_state) VALUE(Now(),'" & sqlText(orderCode) & "','" & sqlText(apiData(apiDataList.regData)) & "','" &
                                                                                                            sqlText(apiData(apiDataList.accountCode)) & "','" & sqlText(apiData(apiDataList.accountName)) & "','" & sqlText(apiData(apiDataList.ordererCode)) & "','" & sqlText(apiData(apiDataList.ordererName)) & "','" & sqlText(apiData(apiDataList.ordererName)) & "','" & sqlText(apiData(apiDataList.phone)) & "','" & sqlText(apiData(apiDataList.zip)) & "','" & sqlText(apiData(apiDataList.address)) & "','" & shipmentDate & "','" & sqlText(prodArray(itemCode.code, c)) & "','" & sqlText(prodArray(itemCode.name, c)) & "','" & sqlText(prodArray(itemCode.count, c)) & "','" & sqlText(prodArray(itemCode.face, c)) & "','" & sqlText(prodArray(itemCode.eye, c)) & "'," & saveInvoice & ",'" & sqlText(choiceNum) & "','" & sqlText(prodArray(itemCode.serialNum, c)) & "','release')"

                        If DBCommand(DBCmd) = False Then
                            errorOut("등록오류")
                            errorGen("전표 데이터 등록 도중 오류가 발생하였습니다.")
                            Return False
                        End If
                    Next

                    ' A MES failure fails the whole save, and dbRegType then deletes the rows
                    ' inserted above.
                    If mesDataReg() Then
                        Return False
                    End If
                Else
                    If setCodeUse Then
                        ' setCodeInsert fills defaultData with pre-quoted header values from an
                        ' existing row of this order. The INSERT below places them unquoted for
                        ' that reason.
                        If setCodeInsert() Then
                            For c = 0 To prodArray.GetLength(1) - 1
                                DBCmd = "SELECT COUNT(Order_Code) FROM " & mySQLAddress.applyOrderDB & " WHERE Order_Code = '" & sqlText(orderCode) & "' AND Item_Code = '" & sqlText(prodArray(itemCode.code, c)) & "'"
                                Dim resultCount As String = DBQueryScalar(DBCmd)

                                If resultCount = "False" Then
                                    errorOut("데이터오류")
                                    errorGen("세트 코드에 대한 데이터를 저장하는 도중 오류가 발생하였습니다.")
                                    Return False
                                End If

                                ' An item with no row yet for this order gets a new row that
                                ' copies the header. An existing row is updated in place.
                                If resultCount = 0 Then
                                    DBCmd = "INSERT INTO " & mySQLAddress.applyOrderDB & "(DATETIME,Order_Code,DATE,Account_Code,Account_Name,Charge_Code,Warehouse,Orderer_Code,Orderer_Name,Country,Receiver_Name,Phone_Number,ZipCode,Address,Refer,Shipment_Date,Item_Code,Item_Name,Item_Count,Apply_Face,Apply_Eye,Invoice_Number,Packing_Code,Serial_Number,release_state) VALUE(Now(),'" & sqlText(orderCode) & "'," & defaultData(defaultList.regDate) & "," &
                                                                                                                defaultData(defaultList.accCode) & "," & defaultData(defaultList.accName) & "," & defaultData(defaultList.chrCode) & "," & defaultData(defaultList.warehouse) & "," & defaultData(defaultList.ordCode) & "," & defaultData(defaultList.ordName) & "," & defaultData(defaultList.country) & "," & defaultData(defaultList.recName) & "," & defaultData(defaultList.phone) & "," &
                                                                                                                defaultData(defaultList.zip) & "," & defaultData(defaultList.address) & "," & defaultData(defaultList.refer) & ",'" & shipmentDate & "','" & sqlText(prodArray(itemCode.code, c)) & "','" & sqlText(prodArray(itemCode.name, c)) & "','" & sqlText(prodArray(itemCode.count, c)) & "','" & sqlText(prodArray(itemCode.face, c)) & "','" & sqlText(prodArray(itemCode.eye, c)) & "'," & saveInvoice & ",'" & sqlText(choiceNum) & "','" & sqlText(prodArray(itemCode.serialNum, c)) &
                                                                                                                "','release')"
                                Else
                                    DBCmd = "UPDATE " & mySQLAddress.applyOrderDB & " SET Shipment_Date = '" & shipmentDate & "', Item_Count = '" & sqlText(prodArray(itemCode.count, c)) & "', Invoice_Number = " & saveInvoice & ", Packing_Code='" & sqlText(choiceNum) & "',Serial_Number='" & sqlText(prodArray(itemCode.serialNum, c)) & "',release_state='release' WHERE Order_Code = '" & sqlText(orderCode) &
                                    "' AND Item_Code = '" & sqlText(prodArray(itemCode.code, c)) & "'"
                                End If

                                If DBCommand(DBCmd) = False Then
                                    errorOut("데이터오류")
                                    errorGen("세트 코드에 대한 데이터를 저장하는 도중 오류가 발생하였습니다.")
                                    Return False
                                End If
                            Next

                            ' After the real items are stored, the order's rows whose item code
                            ' starts with PK are removed. The result of that delete decides the
                            ' outcome.
                            If setCodeDelete() Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        For c = 0 To prodArray.GetLength(1) - 1
                            DBCmd = "UPDATE " & mySQLAddress.applyOrderDB & " SET Shipment_Date = '" & shipmentDate & "', Invoice_Number = " & saveInvoice & ", Packing_Code='" & sqlText(choiceNum) & "',Serial_Number='" & sqlText(prodArray(itemCode.serialNum, c)) & "',release_state='release' WHERE Order_Code = '" & sqlText(orderCode) &
                                    "' AND Item_Code = '" & sqlText(prodArray(itemCode.code, c)) & "'"

                            If DBCommand(DBCmd) = False Then
                                errorOut("등록오류")
                                errorGen("전표 데이터 등록 도중 오류가 발생하였습니다.")
                                Return False
                            End If
                        Next
                    End If
                End If
            End If

            Return True

        Catch ex As Exception
            errorOut("등록오류")
            errorGen("오류가 발생하였습니다. ::" & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the delete succeeded, including when no PK rows matched.
    ''' </summary>
    Private Function setCodeDelete() As Boolean
        DBCmd = "DELETE FROM " & mySQLAddress.applyOrderDB & " WHERE Order_Code = '" & sqlText(orderCode) & "' AND Item_Code LIKE 'PK%'"
        If DBCommand(DBCmd) Then
            Return True
        Else
            errorOut("삭제오류")
            errorGen("세트 코드 삭제 도중 오류가 발생하였습니다.")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads the 13 header columns of the order into defaultData slots 0 to 12, in the order of the
    ''' SELECT. Returns True on success.
    ''' </summary>
    Private Function setCodeInsert() As Boolean
        For c = 0 To 12
            defaultData(c) = String.Empty
        Next

        DBCmd = "SELECT DATE,Account_Code,Account_Name,Charge_Code,Warehouse,Orderer_Code,Orderer_Name,Country,Receiver_Name,Phone_Number,ZipCode,Address,Refer FROM " & mySQLAddress.applyOrderDB & " WHERE Order_Code = '" & sqlText(orderCode) & "' GROUP BY Order_Code"

        If DBQueryReader(DBCmd) Then
            For c = 0 To sqlDataQuery.Length - 1
                ' A value of "0" is stored as SQL NULL, and every other value is escaped and
                ' quoted, ready to be placed into an INSERT.
                If sqlDataQuery(c).ToString = "0" Then
                    defaultData(c) = "NULL"
                Else
                    defaultData(c) = "'" & sqlText(sqlDataQuery(c).ToString) & "'"
                End If
            Next

            Return True
        Else
            errorOut("등록오류")
            errorGen("구매 고객 기본 데이터를 불러오는 도중 오류가 발생하였습니다.")
            Return False
        End If
    End Function

#End Region

#Region "API 관련"

    ''' <summary>
    ''' Sends one PUT per entry and returns True at the first "-1" response, so entries after it are
    ''' not sent. In set-code mode the rows come from apiArray, where columns 2, 6, 7 and 10 stand
    ''' in for the count, the serials, the type flag and the target id. Otherwise they come from
    ''' prodArray.
    ''' </summary>
    Private Function mesDataReg() As Boolean
        Dim saveData As String  'API Serial 데이터 관련 추출
        Dim resultOut As String 'API 응답 데이터

        If setCodeUse Then
            For c = 0 To apiArray.GetLength(1) - 1
                ' Only entries flagged 0 carry a serialNumber, and invoiceNumber is added only
                ' when an invoice exists. A count of 2 with serials "A/B" and no invoice gives
                ' {"expectedOutCount":2,"serialNumber":"A/B"}.
                If apiArray(7, c) = 0 Then
                    If invoiceCode = String.Empty Then
                        saveData = "{""expectedOutCount"":" & apiArray(2, c) & ",""serialNumber"":""" & apiArray(6, c) & """}"
                    Else
                        saveData = "{""expectedOutCount"":" & apiArray(2, c) & ",""serialNumber"":""" & apiArray(6, c) & """,""invoiceNumber"":""" & invoiceCode & """}"
                    End If
                Else
                    If invoiceCode = String.Empty Then
                        saveData = "{""expectedOutCount"":" & apiArray(2, c) & "}"
                    Else
                        saveData = "{""expectedOutCount"":" & apiArray(2, c) & ",""invoiceNumber"":""" & invoiceCode & """}"
                    End If
                End If

                resultOut = apiRequest_PUT(saveData, apiArray(10, c))
                If resultOut = "-1" Then
                    errorOut("MES오류")
                    errorGen("MES에 해당 데이터가 존재하지 않습니다. 확인하여 주십시오.")
                    Return True
                End If
            Next
        Else
            For c = 0 To prodArray.GetLength(1) - 1
                If prodArray(itemCode.type, c) = 0 Then
                    If invoiceCode = String.Empty Then
                        saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, c) & ",""serialNumber"":""" & prodArray(itemCode.serialNum, c) & """}"
                    Else
                        saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, c) & ",""serialNumber"":""" & prodArray(itemCode.serialNum, c) & """,""invoiceNumber"":""" & invoiceCode & """}"
                    End If
                Else
                    If invoiceCode = String.Empty Then
                        saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, c) & "}"
                    Else
                        saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, c) & ",""invoiceNumber"":""" & invoiceCode & """}"
                    End If
                End If

                resultOut = apiRequest_PUT(saveData, prodArray(itemCode.id, c))
                If resultOut = "-1" Then
                    errorOut("MES오류")
                    errorGen("MES에 해당 데이터가 존재하지 않습니다. 확인하여 주십시오.")
                    Return True
                End If
            Next
        End If

        Return False
    End Function

    ''' <summary>
    ''' For a type-0 item, this moves apiArray(2, apiNum) serials off the front of the "/"-separated
    ''' serStr into apiArray(6, apiNum) and returns the serials that are left. With "A/B/C" and a
    ''' count of 2, A and B are moved and "C" is returned. With a count of 3, all three are moved
    ''' and "" is returned. Other item types return serStr unchanged.
    ''' </summary>
    Private Function apiItemReg(serStr As String, chkNum As Short, apiNum As Short) As String
        Try
            Dim apiSum As Short

            If prodArray(itemCode.type, chkNum) = 0 Then
                apiSum = UBound(Split(serStr, "/"))
                ' Setting flag 0 here is what makes mesDataReg include serialNumber for this
                ' entry.
                apiArray(7, apiNum) = 0
                For c As Double = 0 To apiArray(2, apiNum) - 1
                    ' apiSum is the number of "/" separators in the serials passed in and is fixed
                    ' before the loop. When c reaches it, only one serial is left and it is
                    ' appended whole, so none is returned. If more serials are asked for than
                    ' exist, Mid raises and "FAIL" is returned.
                    If c = apiSum Then
                        If apiArray(6, apiNum) = String.Empty Then
                            apiArray(6, apiNum) = serStr
                        Else
                            apiArray(6, apiNum) = apiArray(6, apiNum) & "/" & serStr
                        End If
                        serStr = String.Empty
                    Else
                        ' Cuts off the text before the next "/" and keeps the rest, so "A/B/C"
                        ' yields "A" and leaves "B/C".
                        Dim preFix As String = Mid(serStr, 1, InStr(serStr, "/") - 1)
                        serStr = Mid(serStr, InStr(serStr, "/") + 1, serStr.Length)
                        If apiArray(6, apiNum) = String.Empty Then
                            apiArray(6, apiNum) = preFix
                        Else
                            apiArray(6, apiNum) = apiArray(6, apiNum) & "/" & preFix
                        End If
                    End If
                Next
            End If

            If serStr = String.Empty Then
                Return String.Empty
            Else
                Return serStr
            End If

        Catch ex As Exception
            errorOut("세트오류")
            errorGen("오류 발생!! :: " & ex.Message)
            Return "FAIL"
        End Try
    End Function

    ''' <summary>
    ''' Single-item form of mesDataReg for prodArray row num. It builds the same JSON body and
    ''' returns True when the PUT answers "-1".
    ''' </summary>
    Private Function mesDataReg(num As Short) As Boolean
        Dim saveData As String  'API Serial 데이터 관련 추출

        If prodArray(itemCode.type, num) = 0 Then
            If invoiceCode = String.Empty Then
                saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, num) & ",""serialNumber"":""" & prodArray(itemCode.serialNum, num) & """}"
            Else
                saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, num) & ",""serialNumber"":""" & prodArray(itemCode.serialNum, num) & """,""invoiceNumber"":""" & invoiceCode & """}"
            End If
        Else
            If invoiceCode = String.Empty Then
                saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, num) & "}"
            Else
                saveData = "{""expectedOutCount"":" & prodArray(itemCode.count, num) & ",""invoiceNumber"":""" & invoiceCode & """}"
            End If
        End If

        Dim resultOut As String = apiRequest_PUT(saveData, prodArray(itemCode.id, num))

        If resultOut = "-1" Then
            errorOut("MES오류")
            errorGen("MES에 해당 데이터가 존재하지 않습니다. 확인하여 주십시오.")
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "데이터 처리(최종)"

    ''' <summary>
    ''' The count uses Val, so any positive number marks the packing code as taken.
    ''' </summary>
    Private Function dbPackNumCompare(choiceNum As String) As Boolean
        DBCmd = "SELECT COUNT(PackingCode) FROM " & mySQLAddress.applySalesDB & " WHERE PackingCode = '" & sqlText(choiceNum) & "'"
        ' A failed count (the "False" marker) refuses the code as well. Returns True when the
        ' code is already used.
        Dim packCount As String = DBQueryScalar(DBCmd)
        If Val(packCount) > 0 Or packCount = "False" Then
            errorOut("등록오류")
            errorGen("중복된 패킹 코드가 존재합니다.")
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True on success. In rdbMode2 the row stores the expected weightSum as TargetWeight
    ''' together with SaveOrderName. Otherwise it stores the measured weightResult.
    ''' </summary>
    Private Function dbPackNumReg(choiceNum As String) As Boolean
        If rdbMode2.Checked Then
            DBCmd = "INSERT INTO " & mySQLAddress.applySalesDB & "(PackingCode,TargetWeight,ConnectPack) VALUE('" & sqlText(choiceNum) & "','" & weightSum & "','" & sqlText(SaveOrderName) & "')"
        Else
            DBCmd = "INSERT INTO " & mySQLAddress.applySalesDB & "(PackingCode,Weight) VALUE('" & sqlText(choiceNum) & "','" & weightResult & "')"
        End If

        If DBCommand(DBCmd) Then
            Return True
        Else
            errorOut("등록오류")
            errorGen("패킹 데이터를 입력하는 과정에서 오류가 발생하였습니다.")
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns True on success. It first writes one packing header row with the date, the 24-hour
    ''' time, the worker and the weight, and then one history row per prodArray item. The first
    ''' failed insert stops the loop.
    ''' </summary>
    Private Function dbRegist(choiceNum As String) As Boolean
        Try
            Dim regDate As String = Format(Now, "yyyy") & "-" & Format(Now, "MM") & "-" & Format(Now, "dd")
            Dim regTime As String = Format(Now, "HH") & ":" & Format(Now, "mm") & ":" & Format(Now, "ss")

            DBCmd = "INSERT INTO " & mySQLAddress.applyPackDB & "(PackingCode,PackingDate,PackingTime,Worker,Weight) VALUE('" & sqlText(choiceNum) & "','" & regDate & "','" & regTime & "','" & sqlText(useUserID) & "','" & weightResult & "')"
            If DBCommand(DBCmd) = False Then
                errorOut("등록오류")
                errorGen("초반 데이터를 등록하는 과정에서 오류가 발생하였습니다.")
                Return False
            End If

            For c = 0 To prodArray.GetLength(1) - 1
                DBCmd = "INSERT INTO " & mySQLAddress.applyHistoryDB & "(PackingCode,ItemCode,ItemCount,SerialNumber) VALUE('" & sqlText(choiceNum) & "','" & sqlText(prodArray(itemCode.code, c)) & "','" & sqlText(prodArray(itemCode.count, c)) & "','" & sqlText(prodArray(itemCode.serialNum, c)) & "')"
                If DBCommand(DBCmd) = False Then
                    errorOut("등록오류")
                    errorGen("데이터 내역을 등록하는 과정에서 오류가 발생하였습니다.")
                    Return False
                End If
            Next

            ' On success, the registered code is shown in txbPacking with a Moccasin background.
            txbPacking.Text = choiceNum
            txbPacking.BackColor = Color.Moccasin
            Return True

        Catch ex As Exception
            errorOut("등록오류")
            errorGen("데이터를 등록하는 과정에서 오류가 발생하였습니다." & vbCrLf & ex.Message)
            Return False
        End Try
    End Function

#End Region

End Class
