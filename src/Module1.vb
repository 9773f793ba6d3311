' Handles request-and-reply exchanges over a shared serial port. Each send first discards pending
' input and output, then writes the request. It then polls for a reply until TimeOut milliseconds
' have passed, calling Application.DoEvents so the UI keeps running while it waits. Rs232 must be
' created and opened before SendStr or Send is called.
Imports Microsoft.VisualBasic
Imports System.Text

Module Module1
    Public WithEvents Rs232 As IO.Ports.SerialPort

    '-------------------------------------------------------
    '送出字串符號的副程式
    '追加一個 Application.DoEvents , 可以不用按 F5 也可以送出
    '字串符號收到後繼續執行
    '-------------------------------------------------------
    Public Function SendStr(ByVal Buffer As String, ByVal TimeOut As Integer, ByVal Delay As Integer) As String
        Dim Rv As String = ""
        Dim startTick As Integer = Environment.TickCount

        ' Val turns non-numeric or blank box text into 0. For example, Delay 10 with the box
        ' reading "5" pauses 15 ms, while a blank box leaves it at 10 ms.
        Delay = Delay + CInt(Val(Main.cboTime.Text))
        Try
            Rs232.DiscardInBuffer()
            Rs232.DiscardOutBuffer()
            Rs232.Write(Buffer)

            Do
                ' Rv collects text across passes. The reply counts as finished once no new bytes
                ' arrive during one Delay pause; otherwise the loop reads again.
                If Rs232.BytesToRead > 0 Then
                    Rv = Rv + Rs232.ReadExisting
                    Threading.Thread.Sleep(Delay) '延遲 Delay 毫秒 (停頓 , 讓主程式不執行 , 但事件模式仍然執行)
                    If Rs232.BytesToRead = 0 Then
                        Exit Do
                    End If
                End If

                Application.DoEvents()
            Loop While Environment.TickCount - startTick <= TimeOut
        Catch ex As Exception
            MessageBox.Show(ex.Message, "通訊異常", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return Rv
    End Function

    '-------------------------------------------------------
    '送出符號的副程式
    '追加一個 Application.DoEvents , 可以不用按 F5 也可以送出
    '接收到所有回應資料後繼續執行
    '-------------------------------------------------------
    Public Function Send(ByVal Buffer As Byte(), ByVal TimeOut As Integer, ByVal Delay As Integer) As String
        Dim startTick As Integer = Environment.TickCount

        Delay = Delay + CInt(Val(Main.cboTime.Text))
        Try
            Rs232.DiscardInBuffer()
            Rs232.DiscardOutBuffer()
            Rs232.Write(Buffer, 0, Buffer.Length)

            Do
                ' The byte count is taken before and after the pause. Only when the two counts
                ' match, meaning nothing more arrived, are exactly that many bytes read and
                ' decoded as UTF-8.
                If Rs232.BytesToRead > 0 Then
                    Dim Count1 As Integer = Rs232.BytesToRead

                    Threading.Thread.Sleep(Delay) '延遲 Delay 毫秒 (停頓 , 讓主程式不執行 , 但事件模式仍然執行)

                    Dim Count2 As Integer = Rs232.BytesToRead

                    If Count1 = Count2 Then
                        Dim Bins(Count2 - 1) As Byte

                        Rs232.Read(Bins, 0, Count2)
                        Return Encoding.UTF8.GetString(Bins)
                    End If
                End If

                Application.DoEvents()
            Loop While Environment.TickCount - startTick <= TimeOut
        Catch ex As Exception
            MessageBox.Show(ex.Message, "通訊異常", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' An empty string means either a timeout or an error already shown in a message box, and
        ' callers cannot tell the two apart.
        Return ""
    End Function

    ''' <summary>
    ''' Waits DT milliseconds while still processing UI messages. A DT of zero or less returns at
    ''' once.
    ''' </summary>
    Public Sub TimeDelay(ByVal DT As Integer)
        Dim startTick As Integer = Environment.TickCount

        Do While Environment.TickCount - startTick < DT
            Application.DoEvents()
        Loop
    End Sub

End Module
