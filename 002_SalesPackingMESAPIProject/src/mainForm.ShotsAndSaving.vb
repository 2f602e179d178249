' Scans and saves one packing. shotCompare works out the expected face and eye shot counts from
' which serials in setInfo are present. It then collects the item codes of matching ScanArray rows
' into scanCode through runShotFunc, which requires every match to share one product code.
' scanInfoReg picks a new packing code or reuses playCode, runs the weighing, invoice and
' registration steps the mode radio buttons call for, and then hands off to countSaveRun.
' countSaveRun saves the count, packing data, local file and logs in a fixed order, and a helper
' that returns True is treated as a failure that stops the chain.
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

#Region "Scan Function"
    Private Function shotCompare() As Boolean   '스캔할 제품 결정 후 바코드 데이터와 대조하여 스캔 코드 결정
        Dim i, runcount As Integer : Dim scanSwitch As Boolean = False
        ' Resets the shot targets and scanCode so nothing from the previous scan carries over; the
        ' final empty check on scanCode(0) relies on this reset.
        setFace = 0 : setEye = 0
        ReDim scanCode(0)
        ' The first branch that matches wins. Example: with all three serials present, face comes
        ' from midshot and eye from botshot; with only topSerial present, face takes topshot and
        ' eye stays 0.
        If setInfo(setInfoList.topSerial) <> "NULL" And setInfo(setInfoList.midSerial) <> "NULL" And setInfo(setInfoList.botSerial) <> "NULL" Then ' 면 = 눈 (정면 / 평면)
            setFace = setInfo(setInfoList.midshot)
            setEye = setInfo(setInfoList.botshot)
        ElseIf setInfo(setInfoList.topSerial) <> "NULL" Then    '면 > 눈
            setFace = setInfo(setInfoList.topshot)
            setEye = 0
        ElseIf setInfo(setInfoList.midSerial) <> "NULL" Then    '눈 > 면
            setFace = 0
            setEye = setInfo(setInfoList.midshot)
        ElseIf setInfo(setInfoList.botSerial) <> "NULL" Then    '눈 or 면 상관없이 무관
            setFace = setInfo(setInfoList.botshot)
            setEye = 0
        Else        'Shot Face, Shot Eye, QC 모두 무시 ( 검색 코드에서 조건 제외 )
            setFace = 0
            setEye = 0
        End If

        ' runcount starts at 0 by default, so the first matching row starts scanCode afresh and
        ' each later match appends one item code.
        For i = 0 To ScanArray.GetLength(0) - 1
            If ScanArray(i, 2) = setFace And ScanArray(i, 3) = setEye Then                    'Strict Scan (Shot Face, Shot Eye 모두 포함)
                runcount = runShotFunc(i, runcount)
            End If
            ' Checked on every pass so that a product code mismatch stops the loop at once.
            If runcount = -1 Then
                errorOut("등록오류")
                errorGen("샷 수 확인 중 오류가 발생하였습니다.")
                Return False
            End If
        Next i

        ' No row matched both shot counts, so nothing was collected.
        If scanCode(0) = Nothing Then
            errorOut("등록오류")
            errorGen("해당 샷 수와 맞는 제품 데이터가 존재하지 않습니다.")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Maps modelNum and typeNum to an expected face (o) and eye (s) shot pair. Combinations not
    ''' listed return -1, the same signal runShotFunc uses for a mismatch. Only row num is tested;
    ''' on no match, runcount comes back unchanged.
    ''' </summary>
    Private Function nonShotFunc(ByVal num As Short, ByVal runcount As Integer) As Integer '비어있는 Shot Face /Shot Eye 변환
        Dim o, s As String
        Select Case modelNum        '0: 면>>눈, 1: 면 무관>>눈, 2: 눈>>면, 3: 눈 무관>>면 4: 면>>눈>>면, 5: 눈 #1>>눈 #2, 6: 눈 전용 A형, 7: 눈 전용 B형
            Case "1"
                Select Case typeNum
                    Case "0" : o = 6000 : s = 60000
                    Case "1" : o = 6000 : s = 0
                    Case "2" : o = 0 : s = 60000
                    Case "3" : o = 30000 : s = 0
                    Case Else : Return -1
                End Select
            Case "2"
                Select Case typeNum
                    Case "0" : o = 3000 : s = 30000
                    Case "1" : o = 3000 : s = 0
                    Case "2" : o = 0 : s = 30000
                    Case "3" : o = 20000 : s = 0
                    Case Else : Return -1
                End Select
            Case "3"
                Select Case typeNum
                    Case "0" : o = 0 : s = 0
                    Case "1" : o = 0 : s = 0
                    Case Else : Return -1
                End Select
            Case "4"
                Select Case typeNum
                    Case "0" : o = 20000 : s = 200000
                    Case "1" : o = 20000 : s = 0
                    Case "2" : o = 0 : s = 200000
                    Case "3" : o = 30000 : s = 0
                    Case Else : Return -1
                End Select
            Case "5"
                Select Case typeNum
                    Case "0" : o = 0 : s = 0
                    Case Else : Return -1
                End Select
            Case "6"
                Select Case typeNum
                    Case "0" : o = 0 : s = 0
                    Case "3" : o = 0 : s = 0
                    Case Else : Return -1
                End Select
            Case "7"
                Select Case typeNum
                    Case "0" : o = 0 : s = 0
                    Case Else : Return -1
                End Select
            Case Else
                Return -1
        End Select

        ' ScanArray is indexed (field, row): the shots of row num are fields 2 and 3, as in runShotFunc.
        If ScanArray(scanList.faceshot, num) = o And ScanArray(scanList.eyeshot, num) = s Then
            runcount = runShotFunc(num, runcount)
        End If
        Return runcount
    End Function

    ''' <summary>
    ''' Stores row num's item code at index runcount and returns runcount + 1. The first call fixes
    ''' setInfo prodCode from this row, and later rows with a different prodCode return -1. Example:
    ''' three matching rows with one prodCode give a scanCode of length 3 and a result of 3.
    ''' </summary>
    Private Function runShotFunc(ByVal num As Short, ByVal runcount As Integer) As Integer
        If runcount = 0 Then
            ReDim scanCode(runcount)
            setInfo(setInfoList.prodCode) = ScanArray(scanList.prodcode, num)
        Else
            If setInfo(setInfoList.prodCode) <> ScanArray(scanList.prodcode, num) Then
                errorOut("정보오류")
                errorGen("등록되어 있는 ProdCode가 서로 맞지 않습니다.")
                Return -1
            Else
                ' Preserve keeps the codes already collected while growing the array by one slot.
                ReDim Preserve scanCode(runcount)
            End If
        End If
        scanCode(runcount) = ScanArray(scanList.itemcode, num)
        Return runcount + 1
    End Function

    ''' <summary>
    ''' Returns True only when printing succeeds, or in mode 2 with auto 1 when weightSelect returns
    ''' True.
    ''' </summary>
    Private Function scanInfoReg() As Boolean
        invoiceCode = ""
        txbResult.Text = "등록중..."
        txbResult.BackColor = Color.Yellow
        Dim packingCode As String
        ' A new packing code is chosen in mode 1, or in mode 2 with auto 1; otherwise playCode is
        ' reused and these checks are skipped.
        If rdbMode1.Checked Or (rdbMode2.Checked And rdbAuto1.Checked) Then
            packingCode = packingCode_Choice()
            ' packingCode_Choice signals failure with the text "False".
            If packingCode = "False" Then Return False
            If dbPackNumCompare(packingCode) Then Return False
            If rdbMode1.Checked Then
                txbPacking.Text = packingCode
                If Not weightRun() Then Return False
                If Not invDataGet() Then Return False
            Else
                ' When weightSelect returns True, the registration ends as a success without
                ' saving the count or printing.
                If weightSelect() Then Return True
            End If
            If dbRegType(packingCode) Then Return False
        Else
            packingCode = playCode
        End If

        '카운트 증가 서브루틴 실행
        If countSaveRun(packingCode) Then
            If printPlay(packingCode) = True Then Return True
        End If
        Return False
    End Function
    Private Function invDataGet() As Boolean
        ' When checked, the invoice dialog is modal and its successSwitch decides the result; when
        ' unchecked, this step always passes.
        If ckbInv.Checked Then
            invForm.ShowDialog()
            If invForm.successSwitch = True Then Return True Else Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Steps up to saveDBReg call failDataReset on failure; failures in the local file or log steps
    ''' return False without it.
    ''' </summary>
    Private Function countSaveRun(ByVal packingCode As String) As Boolean
        If saveNowCount() Then
            failDataReset(packingCode)
            Return False
        End If

        ' Mode 2 with auto 2 skips the packing table writes, and ckbNEWDB chooses between the two
        ' sets of save and serial helpers.
        If Not (rdbMode2.Checked = True And rdbAuto2.Checked = True) Then
            If ckbNEWDB.Checked Then
                If packingDBSave(packingCode) Then
                    failDataReset(packingCode)
                    Return False
                End If
                If packingDBSerial(packingCode) Then
                    failDataReset(packingCode)
                    Return False
                End If
            Else
                If packingDBSaveOld(packingCode) Then
                    failDataReset(packingCode)
                    Return False
                End If
                If packingDBSerialOld(packingCode) Then
                    failDataReset(packingCode)
                    Return False
                End If
            End If
        End If
        If saveDBReg() Then
            failDataReset(packingCode)
            Return False
        End If

        If saveLocalFile() Then Return False
        countView()
        If saveLogOrder(packingCode) Then Return False
        If saveLogData(packingCode) Then Return False
        ' In mode 2 the auto count goes down by one per pack, is saved to the config, and is shown
        ' as the next packing value. Example: autoCount 10 becomes 9.
        If rdbMode2.Checked Then
            autoCount -= 1
            saveConfig(saveList.lastCount)
            txbPacking.Text = autoCount
        End If
        Return True
    End Function
#End Region
End Class
