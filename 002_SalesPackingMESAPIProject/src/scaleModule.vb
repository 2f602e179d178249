''' <summary>
''' Reads a weight from a scale over weightForm's serial port. MeasureScale sends a request byte,
''' then polls ReceiveByteSerial, which appends whatever bytes have arrived to the shared rxMessage
''' and reports START, COMPLETE, FAIL or, on an exception, False. On START, MeasureScale clears
''' rxMessage, restarts its timer and sends a second byte. On COMPLETE, it parses the framed
''' reading. Up to RetryCnt attempts are made, each limited to timeout milliseconds.
''' </summary>
Module scaleModule

    Public rxMessage As String
    Public parsingData As String
    ' The same milliseconds-since-start figure as kernel32's GetTickCount.
    Public Function GetTickCount() As Int32
        Return Environment.TickCount
    End Function

    Public Const RetryCnt = 3

    Dim WaitGo As String

    Public Function MeasureScale(ByVal timeout As Long) As String

        Dim currentTime As Long
        Dim startTime As Long
        ' This local hides the public parsingData field, so a measurement does not set that field.
        Dim parsingData As String
        Dim MeasData As String = ""
        Dim tempData As String = ""
        Dim tryCnt As Integer = 1

        Do
            weightForm.cmdSerialPort.DiscardInBuffer()
            weightForm.cmdSerialPort.DiscardOutBuffer()
            rxMessage = ""

            startTime = GetTickCount
            weightForm.cmdSerialPort.Write(Chr(&H5))

            ' Polls without pausing. When a retry begins, currentTime still holds the previous
            ' attempt's value, which is below the new startTime, so the loop is entered.
            Do While (currentTime - startTime) <= timeout
                currentTime = GetTickCount

                tempData = ReceiveByteSerial()

                If (tempData = "START") Then
                    startTime = GetTickCount ' Renew reference time for receiving all datas.
                    rxMessage = ""
                    weightForm.cmdSerialPort.Write(Chr(&H11))
                ElseIf (tempData = "COMPLETE") Then

                    ' A frame of any length other than 15 or 16 leaves FAIL as the result and ends
                    ' this attempt through Exit Do.
                    tempData = "FAIL"

                    If Len(rxMessage) = 15 Then 'Fixed digit 

                        WaitGo = Mid(rxMessage, 3, 1)
                        parsingData = Mid(rxMessage, 5, 6)

                        For i = 1 To Len(parsingData)
                            ' Each pass drops one leading space, so a field of two spaces followed
                            ' by 12.5 becomes 12.5; the return value is the third frame character
                            ' followed by that number.
                            If Mid(parsingData, 1, 1) = " " Then parsingData = Mid(parsingData, 2, Len(parsingData) - 1)
                        Next

                        Return WaitGo + parsingData

                    ElseIf Len(rxMessage) = 16 Then 'Multi Digit

                        WaitGo = Mid(rxMessage, 3, 1)
                        parsingData = Mid(rxMessage, 5, 7)

                        For i = 1 To Len(parsingData)
                            If Mid(parsingData, 1, 1) = " " Then parsingData = Mid(parsingData, 2, Len(parsingData) - 1)
                        Next

                        ' The seven-character field is read as tenths: 0012345 gives Val 12345,
                        ' which becomes 1234.5.
                        Return WaitGo + (Val(parsingData) / 10).ToString

                    Else
                        Exit Do
                    End If

                End If

                ' Reset on every pass, so an attempt that runs out of time ends with TIMEOUT.
                tempData = "TIMEOUT"

            Loop

            tryCnt = tryCnt + 1

        Loop While tryCnt <= RetryCnt   ' Try again. 

        ' After the last attempt this is FAIL if that attempt ended on a bad frame length, and
        ' TIMEOUT otherwise.
        Return tempData

    End Function

    Public Function ReceiveByteSerial() As String

        Dim dataCnt As Integer
        Dim counter As Integer
        dataCnt = weightForm.cmdSerialPort.BytesToRead
        Try

            ' When no bytes are waiting, dataCnt is 0 and the array is empty, so nothing is
            ' appended.
            Dim data(dataCnt - 1) As Byte
            weightForm.cmdSerialPort.Read(data, 0, dataCnt)

            For counter = 0 To data.Length - 1
                rxMessage = rxMessage & Chr(data(counter))
            Next

            ' The reply counts as START for as long as rxMessage keeps byte &H6 as its first
            ' character.
            If Mid(rxMessage, 1, 1) = Chr(&H6) Then
                Return "START"

            ElseIf Len(rxMessage) > 14 Then
                ' Without SOH (or, below, ETX) InStr gives 0, which Mid does not take: such bytes
                ' are no frame.
                If InStr(rxMessage, Chr(&H1)) > 0 AndAlso Mid(rxMessage, (InStr(rxMessage, Chr(&H1))), 2) = Chr(&H1) & Chr(&H2) Then
                    ' Drops everything before the byte 1, byte 2 pair; the next step cuts after
                    ' the first byte 4, leaving just the frame whose length MeasureScale checks.
                    rxMessage = Mid(rxMessage, (InStr(rxMessage, Chr(&H1))), Len(rxMessage))
                    If InStr(rxMessage, Chr(&H3)) > 0 AndAlso Mid(rxMessage, (InStr(rxMessage, Chr(&H3))), 2) = Chr(&H3) & Chr(&H4) Then
                        rxMessage = Mid(rxMessage, 1, InStr(rxMessage, Chr(&H4)))
                        Return "COMPLETE"
                    End If
                End If
            End If

            ' FAIL here only means that no complete frame has arrived yet; MeasureScale keeps
            ' polling until its timeout.
            Return "FAIL"

        Catch ex As Exception
            MsgBox("DataReceived," & ex.Message)
            ' False becomes the string False, which MeasureScale handles like any other result
            ' that is neither START nor COMPLETE.
            Return False
        End Try
    End Function

End Module
