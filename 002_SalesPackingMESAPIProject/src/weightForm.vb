' Runs a weight check dialog: it waits for the scale to read empty, then measures the item and
' accepts it when the reading lies between weightSum minus and plus the tolerances copied from
' mainForm. Three sources are handled, picked from mainForm's radio buttons on each tick: kilogram
' lines from cmdSerialPort in auto mode, weight lines from QWSerialPort, and replies polled
' through scaleModule.MeasureScale. ZeroTimer runs first and, once the scale is empty, hands over
' to playTimer and the blinking statusTimer. In the QW and polled modes a failed check sets
' zeroSet False and hands control back to ZeroTimer, while a pass in any mode, or a fail in auto
' mode, writes to mainForm and closes the dialog through DialogResult. The serial handlers, fed by
' readWaitingData, fill weightResult, qwWeightResult and zeroSet, which both timers read.
Imports System.IO.Ports
Imports System.Text

Public Class weightForm
    ''' <summary>
    ''' Target weight in grams, copied from mainForm at load; it is the centre of the acceptance
    ''' window.
    ''' </summary>
    Dim weightSum As Integer
    Dim switchMotion As Boolean = False
    ''' <summary>
    ''' Tolerances from mainForm's text boxes; Val turns blank or non-numeric text into 0, which
    ''' gives that side of the window zero width.
    ''' </summary>
    Dim weightErrorPlus As Integer
    Dim weightErrorMinus As Integer

    Dim weightMode As Boolean                             '무게측정모드  자동:true, 수동:false
    Dim weightStart As Boolean                            '시리얼 통신 스타트
    Private Delegate Sub serialDelegate()
    Dim updateDelegate As serialDelegate
    Dim weightResult As Integer                          '자동 저울 결과값 
    ''' <summary>
    ''' Grams from the last QWSerialPort burst, the largest weight found in it, or 0 when no line
    ''' parsed.
    ''' </summary>
    Dim qwWeightResult As Double = 0.0
    ''' <summary>
    ''' True when the last reading from either port was 0. After a failed check it is set False, so
    ''' that ZeroTimer waits for the item to change.
    ''' </summary>
    Public zeroSet As Boolean = True


    'QW 저울 제로세팅 판단 개선 코드==================
    ' 무게 정보를 저장할 버퍼
    Private weightBuffer As New List(Of Double)

    ' 버퍼 크기
    Private Const BUFFER_SIZE As Integer = 3

    ' 무게 변동 허용 범위 (그램)
    Private Const STABILITY_THRESHOLD As Double = 5
    '=============================================

    Private weight(2) As Object
    Private qwReadings(1) As String
    ''' <summary>
    ''' Settings are copied from mainForm only here. The timers still read rdbWeightAuto and
    ''' rdbWeightQW live, but cmdSerialPort_DataReceived uses the weightMode and weightStart copies.
    ''' </summary>
    Private Sub weightForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ZeroTimer.Enabled = True
        lbNowWeight.Text = Nothing
        lbWeightEX.Text = Nothing
        weightSum = mainForm.weightSum
        lbNowWeight.Refresh()
        lbWeightEX.Refresh()

        weightErrorPlus = Val(mainForm.txbWeightPlus.Text)
        weightErrorMinus = Val(mainForm.txbWeightMinus.Text)
        lbError.Text = "(오차: " + "+" + weightErrorPlus.ToString + ", " + "-" + weightErrorMinus.ToString + ")"

        ' Clearing weightResult makes auto mode wait for a fresh nonzero reading. Setting zeroSet
        ' True lets ZeroTimer start measuring in auto mode on its first tick.
        weightResult = 0
        zeroSet = True
        weightMode = mainForm.rdbWeightAuto.Checked
        weightStart = mainForm.weightStart
    End Sub

    ''' <summary>
    ''' Takes one measurement step per tick and stops both timers once a result is final. Each
    ''' branch calls delay before it sets DialogResult, so the green or red label stays visible for
    ''' two seconds.
    ''' </summary>
    Private Sub playTimer_Tick(sender As Object, e As EventArgs) Handles playTimer.Tick
        readWaitingData()
        If mainForm.rdbWeightAuto.Checked = True Then
            ' In auto mode the first positive weightResult is taken as final. A fail closes the
            ' dialog with DialogResult.No instead of measuring again.
            If weightResult > 0 Then
                statusTimer.Enabled = False
                playTimer.Enabled = False
                lbNowWeight.Text = weightResult
                If weight_compare() = True Then
                    lbWeight.BackColor = Color.Green
                    lbWeight.Text = "무게 일치"
                    delay(2000)
                    mainForm.weightResult = lbNowWeight.Text
                    mainForm.weightOkNg = True
                    Me.DialogResult = DialogResult.OK
                Else
                    lbWeight.BackColor = Color.Red
                    lbWeight.Text = "무게 불일치"
                    delay(2000)
                    mainForm.weightOkNg = False
                    Me.DialogResult = DialogResult.No
                End If
            End If

        Else
            If mainForm.rdbWeightQW.Checked = True Then
                ' Readings of 5 g or less count as an empty scale and are not buffered.
                If qwWeightResult > 5 Then
                    lbNowWeight.Text = Math.Round(qwWeightResult, 0).ToString()
                    lbWeight.BackColor = Color.Yellow
                    lbWeight.Text = "측정중 (" + Math.Round(qwWeightResult, 0).ToString() + "g)"

                    ' 무게 버퍼 사용 및 안정성 확인 로직
                    AddToWeightBuffer(qwWeightResult)

                    ' Needs three buffered readings that lie within 5 g of each other. For
                    ' example, 498, 501 and 502 span 4 g and pass, then average to about 500.3 and
                    ' display as 500.
                    If weightBuffer.Count >= BUFFER_SIZE AndAlso IsWeightStable() Then
                        ' 안정된 무게 계산 및 비교
                        statusTimer.Enabled = False
                        playTimer.Enabled = False
                        Dim stableWeight As Double = GetStableWeight()
                        lbNowWeight.Text = Math.Round(stableWeight, 0).ToString()

                        If weight_compare_improved(stableWeight) Then
                            lbWeight.BackColor = Color.Green
                            lbWeight.Text = "무게 일치"
                            delay(2000)
                            mainForm.weightResult = lbNowWeight.Text
                            mainForm.txbCheckWeight.Text = lbNowWeight.Text
                            mainForm.weightOkNg = True
                            Me.DialogResult = DialogResult.OK
                        Else
                            zeroSet = False  ' 검사 실패 시 재측정 전 zeroSet 상태 초기화
                            lbWeight.BackColor = Color.Red
                            lbWeight.Text = "무게 불일치"
                            ' ZeroTimer now waits until the reading moves by at least 5 g before
                            ' playTimer measures again.
                            ZeroTimer.Enabled = True
                        End If
                    End If
                End If
            Else
                ' weight.Length is 3, so three characters are taken from the reply, starting at
                ' its second character.
                Dim scaleValue As String = Mid(scaleModule.MeasureScale(200), 2, weight.Length)
                ' A timed-out or failed read ("TIMEOUT", "FAIL") has no number: Val gives 0, and
                ' the next tick reads again.
                If Val(scaleValue) > 5 Then
                    statusTimer.Enabled = False
                    lbWeight.BackColor = Color.Yellow
                    lbWeight.Text = "측정중"
                    playTimer.Enabled = False
                    ' playTimer stays off during AutoMeasureScale. It is switched on again only
                    ' when the two readings disagree.
                    If AutoMeasureScale() = True Then
                        lbNowWeight.Text = Val(weight(1))
                        If weight_compare() = True Then
                            lbWeight.BackColor = Color.Green
                            lbWeight.Text = "무게 일치"
                            delay(2000)
                            mainForm.weightResult = lbNowWeight.Text
                            mainForm.txbCheckWeight.Text = lbNowWeight.Text
                            mainForm.weightOkNg = True
                            Me.DialogResult = DialogResult.OK
                        Else
                            zeroSet = False  ' 검사 실패 시 재측정 전 zeroSet 상태 초기화
                            lbWeight.BackColor = Color.Red
                            lbWeight.Text = "무게 불일치"
                            ZeroTimer.Enabled = True
                        End If
                    Else
                        lbWeight.Text = "무게 측정 불안정"
                        lbWeight.BackColor = Color.Red
                        ' Measuring goes on at the next tick.
                        playTimer.Enabled = True
                    End If
                End If
            End If
        End If

    End Sub

    '-----------------------------------------------------------------
    ' QW 저울 제로세팅 개선 코드
    '-----------------------------------------------------------------
    Private Sub AddToWeightBuffer(weight As Double)
        ' Keeps only the latest BUFFER_SIZE readings; the oldest is dropped first.
        weightBuffer.Add(weight)
        If weightBuffer.Count > BUFFER_SIZE Then
            weightBuffer.RemoveAt(0)
        End If
    End Sub

    Private Function IsWeightStable() As Boolean
        If weightBuffer.Count < BUFFER_SIZE Then Return False

        Dim maxWeight As Double = weightBuffer.Max()
        Dim minWeight As Double = weightBuffer.Min()

        ' Max minus Min is the spread of the buffered readings; a spread equal to the threshold
        ' still counts as stable.
        Return (maxWeight - minWeight) <= STABILITY_THRESHOLD
    End Function

    Private Function GetStableWeight() As Double
        If weightBuffer.Count = 0 Then Return 0
        ' The mean of the buffered readings, not the latest one, is compared with the target.
        Return weightBuffer.Average()
    End Function

    ''' <summary>
    ''' The bounds are inclusive. With weightSum 500, plus 10 and minus 5, readings from 495 to 510
    ''' pass.
    ''' </summary>
    Private Function weight_compare_improved(currentWeight As Double) As Boolean
        Dim baseWeight As Double = weightSum
        Dim weightPlus As Double = baseWeight + weightErrorPlus
        Dim weightMinus As Double = baseWeight - weightErrorMinus

        Return (currentWeight >= weightMinus And currentWeight <= weightPlus)
    End Function
    '-----------------------------------------------------------------

    Private Sub statusTimer_Tick(sender As Object, e As EventArgs) Handles statusTimer.Tick
        ' Alternates two colours on each tick to make the status label blink while measuring.
        If switchMotion = True Then
            lbWeight.BackColor = Color.MediumSlateBlue
            switchMotion = False
        Else
            lbWeight.BackColor = Color.Gold
            switchMotion = True
        End If
    End Sub

    ''' <summary>
    ''' Gate before measuring: playTimer and statusTimer start only once the active source shows an
    ''' empty scale, or shows a changed weight after a failed check.
    ''' </summary>
    Private Sub ZeroTimer_Tick(sender As Object, e As EventArgs) Handles ZeroTimer.Tick
        readWaitingData()
        Try
            If mainForm.rdbWeightAuto.Checked = True Then
                ' In auto mode zeroSet comes from cmdSerialPort_DataReceived, so this branch waits
                ' for a 0 reading.
                If zeroSet = True Then
                    statusTimer.Enabled = True
                    playTimer.Enabled = True
                    ZeroTimer.Enabled = False
                    lbWeightEX.Text = weightSum
                    lbWeight.Text = "저울에 올려주세요"
                End If
            Else
                If mainForm.rdbWeightQW.Checked = True Then
                    lbNowWeight.Text = Math.Round(qwWeightResult, 0).ToString()
                    If zeroSet = False Then
                        ' The Static value lives on between ticks and is updated on every tick of
                        ' this branch. For example, a last reading of 480 and a current one of 500
                        ' differ by 20, which is at least 5, so measuring restarts and the stale
                        ' buffer is cleared.
                        Static lastWeight As Double = 0
                        If Math.Abs(qwWeightResult - lastWeight) >= 5 Then
                            ' 측정값이 크게 변한 경우 (물건을 내려놓았다고 판단)
                            statusTimer.Enabled = True
                            playTimer.Enabled = True
                            ZeroTimer.Enabled = False
                            lbWeightEX.Text = weightSum
                            lbWeight.Text = "재측정 중..."
                            lbWeight.BackColor = Color.Yellow
                            weightBuffer.Clear()  ' 무게 버퍼 초기화
                        Else
                            lbWeight.Text = "무게를 조정해주세요"
                            lbWeight.BackColor = Color.Orange
                            ZeroTimer.Enabled = True
                        End If
                        lastWeight = qwWeightResult
                    ElseIf qwWeightResult <= 0 Then
                        statusTimer.Enabled = True
                        playTimer.Enabled = True
                        ZeroTimer.Enabled = False
                        lbWeightEX.Text = weightSum
                        lbWeight.Text = "저울에 올려주세요"
                        lbWeight.BackColor = Color.White
                    Else
                        ZeroTimer.Enabled = False
                        lbWeight.Text = "저울을 비워주세요."
                        lbWeight.BackColor = Color.Red
                        ZeroTimer.Enabled = True
                    End If
                Else
                    Dim scaleValue As String = Mid(scaleModule.MeasureScale(200), 2, weight.Length)
                    ' VB converts the reply text to a number for this comparison. A reply that
                    ' isn't numeric raises an error, and the Catch stops ZeroTimer and reports it
                    ' through mainForm.errorGen.
                    If scaleValue = 0 Then
                        statusTimer.Enabled = True
                        playTimer.Enabled = True
                        ZeroTimer.Enabled = False
                        lbWeightEX.Text = weightSum
                        lbWeight.Text = "저울에 올려주세요"
                    Else
                        ZeroTimer.Enabled = False
                        lbWeight.Text = " 저울을 비워주세요"
                        lbWeight.BackColor = Color.Red
                        ZeroTimer.Enabled = True
                    End If
                End If
            End If
        Catch ex As Exception
            ZeroTimer.Enabled = False
            mainForm.errorGen(Err.Description + "Zero_Timer_Tick_Scale_Error")
        End Try
    End Sub

    ''' <summary>
    ''' The label text is converted to a number for each comparison. With weightSum 500, minus 5 and
    ''' plus 10, the text "503" passes.
    ''' </summary>
    Private Function weight_compare() As Boolean                             '무게 비교 함수
        If lbNowWeight.Text >= (weightSum - weightErrorMinus) And lbNowWeight.Text <= (weightSum + weightErrorPlus) Then  '무게 비교하여 일치하면 OK
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Waits without blocking the message loop, so labels repaint during the wait.
    ''' </summary>
    Sub delay(ByVal milliSecond As Double)
        ' Purpose: Sleeps for specified # of milliseconds.
        ' Inputs:  milliSecond = Number of milliseconds to sleep
        ' Outputs: None
        Dim toTime As Date
        ' The argument is in milliseconds, so it is divided by 1000 before it is added as seconds.
        toTime = Now.AddSeconds(milliSecond / 1000)
        Do Until Now > toTime
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Builds a reply in the same text shape that ParseWeightData reads, using the current
    ''' qwWeightResult times 1000 in grams.
    ''' </summary>
    Private Function qwMeasureScale(timeout As Integer) As String
        Return "US,GS,   " & (qwWeightResult * 1000).ToString("F0") & " g"
    End Function
    ''' <summary>
    ''' Takes two readings and returns True when they differ by less than 10 g. Any error is shown
    ''' in a message box and gives False.
    ''' </summary>
    Private Function AutoMeasureScale() As Boolean
        Try
            If mainForm.rdbWeightQW.Checked = True Then
                Dim weight1 As Double, weight2 As Double
                For i As Integer = 0 To 1
                    Me.qwReadings(i) = qwMeasureScale(200)
                Next
                weight1 = ParseWeightData(Me.qwReadings(0))
                weight2 = ParseWeightData(Me.qwReadings(1))
                ' Both readings are built from qwWeightResult, so they differ only if that field
                ' changes between the two calls.
                If Math.Abs(weight1 - weight2) < 10 Then
                    Return True ' 오차가 10g 미만이면 True 반환
                Else
                    Return False
                End If
            Else
                ' Up to RetryCnt rounds of two readings; a scale that never reports stable gives False.
                Dim tryCnt As Integer = 0
                Do While True
                    tryCnt += 1
                    If tryCnt > scaleModule.RetryCnt Then Return False
                    For i As Integer = 0 To 1
                        Me.weight(i) = scaleModule.MeasureScale(200)
                        ' A reply starting with "U" ends the current round, and a new round
                        ' starts. For a reply starting with "S", everything after the first "S" is
                        ' kept for comparison.
                        If Mid(Me.weight(i), 1, 1) = "U" Then
                            Exit For
                        ElseIf Mid(Me.weight(i), 1, 1) = "S" Then
                            Me.weight(i) = Mid(Me.weight(i), InStr(1, weight(i), "S") + 1, Me.weight(i).Length)
                            ' When i is 1, the stripped reply is compared with itself, so an "S"
                            ' reply on the second reading ends the loop. On the first reading the
                            ' loop ends only if the reply matches weight(1) from an earlier round.
                            If Me.weight(i) = Me.weight(1) Then
                                Exit Do
                            End If
                        End If
                    Next
                Loop
                ' The two replies are converted to numbers and must differ by less than 10 in
                ' either direction.
                If (Me.weight(0) - Me.weight(1)) < 10 And (Me.weight(0) - Me.weight(1)) > -10 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox("자동 무게 측정 에러 : " + Err.Description)
            Return False
        End Try
    End Function

    Private Sub weightForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ZeroTimer.Enabled = False
        statusTimer.Enabled = False
        playTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns grams, or 0 when nothing matches or the conversion fails. For example, "US,GS,
    ''' 1.234 kg" gives 1.234 × 1000 = 1234, and "250 g" gives 250.
    ''' </summary>
    Private Function ParseWeightData(data As String) As Double
        Try
            ' The sign is accepted only on decimal numbers. The unit must be lowercase g or kg
            ' with optional spaces before it, because the match is case-sensitive.
            Dim weightMatch As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(data, "([-+]?\d+\.\d+|\d+)\s*(kg|g)")

            If weightMatch.Success Then
                Dim weightValue As Double = Convert.ToDouble(weightMatch.Groups(1).Value)
                Dim weightUnit As String = weightMatch.Groups(2).Value.ToLower()

                If weightUnit = "kg" Then
                    weightValue *= 1000 ' kg를 g으로 변환
                End If

                Return weightValue
            End If
        Catch ex As Exception
            Debug.Print("파싱 오류: " & ex.Message)
        End Try

        Return 0
    End Function

    ''' <summary>
    ''' Mono never raises SerialPort.DataReceived, so the timers hand the data waiting on a port to its handler.
    ''' </summary>
    Private Sub readWaitingData()
        ' Both timers call this first, so each tick works on the latest qwWeightResult,
        ' weightResult and zeroSet.
        If QWSerialPort.IsOpen AndAlso QWSerialPort.BytesToRead > 0 Then QWSerialPort_DataReceived(QWSerialPort, Nothing)
        If cmdSerialPort.IsOpen AndAlso cmdSerialPort.BytesToRead > 0 Then cmdSerialPort_DataReceived(cmdSerialPort, Nothing)
    End Sub

    Private Sub QWSerialPort_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles QWSerialPort.DataReceived
        Try
            ' The pause lets the rest of a burst arrive before ReadExisting. When readWaitingData
            ' calls this handler, the pause runs on the timer's thread.
            System.Threading.Thread.Sleep(300)

            Dim indata As String = QWSerialPort.ReadExisting()
            Dim lines() As String = indata.Split(New String() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)

            Dim maxWeight As Double = 0.0

            ' The largest weight in the burst wins. Lines that don't parse count as 0, so a burst
            ' with no readable weight leaves qwWeightResult at 0.
            For Each line As String In lines
                Dim checkWeight As Double = ParseWeightData(line)
                If checkWeight > maxWeight Then
                    maxWeight = checkWeight
                End If
            Next

            qwWeightResult = maxWeight

            ' zeroSet follows the burst: a burst with no weight marks the scale empty, and any
            ' positive weight marks it loaded.
            If qwWeightResult = 0 Then
                zeroSet = True
            Else
                zeroSet = False
            End If

        Catch ex As Exception
            Debug.Print("수신 오류: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads only in auto mode. If weightStart is False, the port buffers are emptied and nothing
    ''' is read.
    ''' </summary>
    Private Sub cmdSerialPort_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles cmdSerialPort.DataReceived
        Try
            If weightMode = True Then                                      '자동측정모드
                If weightStart = True Then                                 '시리얼통신 연결
                    Dim tempout As Single = 0.0
                    Dim readbuffer() As Byte
                    Dim buffertemp As String = ""                           '입력 Buffer 내용 임시저장용
                    Dim i As Integer = cmdSerialPort.BytesToRead           '현재 읽을수 있는 데이터 확인
                    ' When no bytes are waiting, i is 0, the array is empty and the loops below do
                    ' nothing.
                    ReDim readbuffer(0 To i - 1)                           'Buffer 읽어오기
                    cmdSerialPort.Read(readbuffer, 0, i)            '(byte[], offset,count)
                    For j As Integer = 0 To readbuffer.Length - 1                   '(offset+count - 1) 현재 입력된 Data Size 계산
                        buffertemp = buffertemp & CStr(Chr(readbuffer(j)))
                    Next
                    Dim tempstart As Integer                                'CTRL-E EOT위치
                    ' Loops once per carriage return, so text after the last CR is not parsed. For
                    ' example, "0.250" CR "0.251" CR gives three Split parts, UBound 2 and
                    ' tempstart 1, so two values are read.
                    tempstart = UBound(Split(buffertemp, vbCr)) - 1 '한줄의 데이타를 VB6.0에서 반환 UBound 최대값 Zero based 값이므로 1을 빼야 한다.
                    For j As Integer = 0 To tempstart
                        Dim Tempvalue As Single
                        Tempvalue = CSng(Mid(buffertemp, 1, InStr(buffertemp, vbCr) - 1))
                        If Tempvalue > tempout Then tempout = Tempvalue
                        If j <> tempstart Then
                            buffertemp = Mid(buffertemp, InStr(buffertemp, vbCr) + 1, buffertemp.Length)
                        End If
                    Next
                    ' The largest value, in kilograms, becomes whole grams; 0.251 gives 251.
                    weightResult = (tempout * 1000)
                    If weightResult = 0 Then
                        zeroSet = True
                    Else
                        zeroSet = False
                    End If
                    ' Data left over after parsing is dropped, so the next event starts with a new
                    ' burst.
                    cmdSerialPort.DiscardInBuffer()
                    cmdSerialPort.DiscardOutBuffer()
                Else
                    cmdSerialPort.DiscardInBuffer()
                    cmdSerialPort.DiscardOutBuffer()
                End If
            End If
        Catch ex As Exception
            MsgBox("데이터를 읽어올 수 없습니다. 통신을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
