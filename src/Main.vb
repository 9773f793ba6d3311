' Configures a serial-attached module through text AT commands and mirrors its settings in this
' form. The user picks the serial parameters and opens the port, which unlocks the network and
' Modbus panels. From there the form can send AT to check the link and AT+LIST to read every
' setting, or send AT+NET, AT+MODBUS or AT+RST. Each exchange goes through SendStr and is judged
' by its reply: exactly "OK" plus CR LF is success, an empty string is a timeout, and anything
' else is a wrong answer. openStatus and closeStatus switch which controls are usable, and the
' serial choices and window position are kept in My.Settings between runs.
Imports System.IO.Ports
Imports System.Text.RegularExpressions

Public Class Main
    ''' <summary>
    ''' Both address sets come from the AT+LIST reply: wifi_* from fields 3–5 and net_* from fields
    ''' 6–8. dhcp() copies one set into the IP, gateway and mask boxes depending on the DHCP check
    ''' box.
    ''' </summary>
    Public wifi_IP, wifi_Gateway, wifi_Mask As String
    Public net_IP, net_Gateway, net_Mask As String
    Public test_Key, test_Msg As String

    ''' <summary>
    ''' Restores the saved window position, lists the serial ports on this machine and refills the
    ''' serial combo boxes from My.Settings. It then calls closeStatus so the form starts with the
    ''' port closed and the module panels locked.
    ''' </summary>
    Private Sub Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the location is restored; width and height stay at their design-time values.
        Me.SetBounds(My.Settings.FormX, My.Settings.FormY, Me.Width, Me.Height)

        ' GetPortNames returns the ports present now, so a saved port that has since gone away is
        ' not in the list. btnRun_Click checks for exactly that case.
        Dim myPort As String() = IO.Ports.SerialPort.GetPortNames() ' 取得各 COM 名稱
        For Each str As String In myPort ' 將 COM 名稱存入陣列中
            cboCom.Items.Add(str)
        Next
        cboCom.Sorted = True  ' 重新排序
        ' Setting Text rather than SelectedItem shows the saved value even when it is not in the
        ' list.
        cboCom.Text = My.Settings.ComPort
        cboSpeed.Text = My.Settings.rsSpeed
        cboData.Text = My.Settings.rsDataBit
        cboParity.Text = My.Settings.rsParity
        cboStop.Text = My.Settings.rsStopBit
        cboTime.Text = My.Settings.rsTime

        ' Puts the buttons and panels into the port-closed state.
        closeStatus() ' Modbus 關閉
    End Sub
    ''' <summary>
    ''' Stores the window location and the current serial combo box texts, so Main_Load can restore
    ''' them on the next start.
    ''' </summary>
    Private Sub Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' 關閉表單時，記憶表單狀態
        My.Settings.FormX = Me.Location.X
        My.Settings.FormY = Me.Location.Y
        My.Settings.ComPort = Me.cboCom.Text
        My.Settings.rsSpeed = Me.cboSpeed.Text
        My.Settings.rsDataBit = Me.cboData.Text
        My.Settings.rsParity = Me.cboParity.Text
        My.Settings.rsStopBit = Me.cboStop.Text
        My.Settings.rsTime = Me.cboTime.Text
        ' Without Save the values would last only for this run.
        My.Settings.Save()  ' 儲存設定值
    End Sub
    ''' <summary>
    ''' Opens the module's web page in the default browser, using whatever is in the IP box.
    ''' </summary>
    Private Sub btnWeb_Click(sender As Object, e As EventArgs) Handles btnWeb.Click
        If Me.txtIP.Text <> "" Then  ' 連線設定ＧＴE－MBS 網頁
            Process.Start("http://" & txtIP.Text & "/")
        End If
    End Sub
    ''' <summary>
    ''' Shows the About form modally.
    ''' </summary>
    Private Sub btnAbout_Click(sender As Object, e As EventArgs) Handles btnAbout.Click
        ' 關於視窗
        Dim aboutForm As New About
        aboutForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        aboutForm.Dispose()
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()  ' 離開程式
    End Sub
    ''' <summary>
    ''' Builds a SerialPort from the combo boxes, opens it, then clears the fields and unlocks the
    ''' module panels. Any exception, such as a port already in use, is caught and shown in a
    ''' message box.
    ''' </summary>
    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        Try
            ' FindStringExact returns -1 when the typed or saved port name is not one of the
            ' listed ports, so the method stops before trying to open it.
            If cboCom.FindStringExact(cboCom.Text) < 0 Then  ' 如果找不到設定的 COM Port
                MessageBox.Show("沒有發現 " & cboCom.Text & " 通訊埠 !!", "開啟通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' RS232 物件
            Dim rsSpeed As Integer = cboSpeed.SelectedItem.ToString() ' 傳輸速度
            ' Speed and data bits convert the selected item's text to Integer implicitly. If
            ' nothing is selected, SelectedItem is Nothing and the exception lands in the Catch
            ' below.
            Dim rsDataBit As Integer = cboData.SelectedItem.ToString() ' 資料位元
            ' If the combo box text matches none of the cases, rsParity and rsStopBit keep the
            ' enum's zero default.
            Dim rsParity As Parity ' 同位元檢查
            Dim rsStopBit As StopBits ' 停止位元

            ' 同位元
            Select Case (cboParity.Text)
                Case "None"
                    rsParity = IO.Ports.Parity.None
                Case "Even"
                    rsParity = IO.Ports.Parity.Even
                Case "Odd"
                    rsParity = IO.Ports.Parity.Odd
            End Select
            ' 停止位元
            Select Case (cboStop.Text)
                Case "0"
                    rsStopBit = IO.Ports.StopBits.None
                Case "1"
                    rsStopBit = IO.Ports.StopBits.One
                Case "2"
                    rsStopBit = IO.Ports.StopBits.Two
            End Select

            ' The SerialPort constructor takes the port name, baud rate, parity, data bits and
            ' stop bits in that order. The new port is stored in Rs232, which every later command
            ' uses.
            Rs232 = New IO.Ports.SerialPort(cboCom.Text, rsSpeed, rsParity, rsDataBit, rsStopBit)
            Rs232.Open()
            ' Drops any bytes already received, so the first reply read is not mixed with leftover
            ' data.
            Rs232.DiscardInBuffer() ' 清除暫存區

            ' clearData runs before openStatus, so the panels unlock with empty fields and the
            ' RCP0 layout selected.
            clearData()  ' 清空所有欄位
            openStatus()  ' 開啟 Modbus
        Catch ex As Exception
            MessageBox.Show(ex.Message, "開啟通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the port if it exists and is open, then returns the form to the port-closed state.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Try
            ' Rs232 is Nothing until btnRun_Click has succeeded once, so the check comes before
            ' IsOpen.
            If Not Rs232 Is Nothing Then
                If Rs232.IsOpen = True Then
                    Rs232.Dispose() ' 釋放 Rs232 資源
                    Rs232.Close()  ' 關閉 Port
                End If
            End If

            ' Runs even when no port was open, so Stop always relocks the panels.
            closeStatus() ' Modbus 關閉
        Catch ex As Exception
            MessageBox.Show(ex.Message, "關閉通訊埠", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes/No confirmation, sends AT+RST to return the module to its factory settings. The
    ''' reply is judged by the same three outcomes as every other command.
    ''' </summary>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        Dim result As MsgBoxResult

        result = MsgBox("模組將恢復出廠預設值 !!", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "恢復出廠值")
        If result = MsgBoxResult.Yes Then
            ' 恢復出廠預設值
            Try
                ' The port is reopened if it was closed, so the command can still be sent.
                If Rs232.IsOpen = False Then
                    Rs232.Open()   ' Modbus 開啟
                End If

                ' The 1000 and 10 arguments are passed unchanged to SendStr, and every command in
                ' this form uses the same pair.
                Dim retStr As String = SendStr("AT+RST" & vbCrLf, 1000, 10) ' 恢復出庫設定

                ' Only an exact "OK" plus CR LF counts as success. A reply with extra text falls
                ' into the last branch.
                If retStr = "OK" & vbCrLf Then  ' 模組恢復成功了
                    MessageBox.Show("完成，模組請重新開機 !!", "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf retStr = "" Then ' 通訊愈時
                    MessageBox.Show("通訊愈時 !!", "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else     ' 通訊不通暢
                    MessageBox.Show("通訊回應不正確 !!", "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "恢復出廠預設值", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Checks the link with a plain AT command and reads all settings only if that succeeds.
    ''' Exceptions, including those thrown inside readData, are caught here.
    ''' </summary>
    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click
        ' 讀取模組參數
        Try
            If Rs232.IsOpen = False Then
                Rs232.Open()   ' Modbus 開啟
            End If

            Dim retStr As String = ""
            ' The fields are cleared before anything is sent, so a failed read leaves them empty
            ' rather than showing stale values.
            clearData()  ' 清空所有欄位

            retStr = SendStr("AT" & vbCrLf, 1000, 10) ' 確認通訊

            If retStr = "OK" & vbCrLf Then  ' 通訊正常
                readData()
            ElseIf retStr = "" Then ' 通訊愈時
                MessageBox.Show("通訊愈時 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else ' 通訊不通暢
                ' Any reply other than OK or empty is reported with advice to put the module in
                ' setup mode by holding SET for one second.
                MessageBox.Show("通訊回應不正確，請確認模組在設定模式下(SET按壓1秒) !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Sends AT+LIST, strips the leading OK line and the trailing CR LF, splits the rest on commas
    ''' and spreads the 29 fields over the form.
    ''' </summary>
    Private Sub readData()
        Dim retStr As String = SendStr("AT+LIST" & vbCrLf, 1000, 10)  ' 取得所有參數
        ' An empty reply is treated as a timeout.
        If retStr.Length > 0 Then
            ' A non-empty reply shorter than four characters makes Substring throw. That exception
            ' is caught by btnRead_Click.
            If retStr.Substring(0, 4) = "OK" & vbCrLf Then  ' 資料正確
                ' The first 4 characters ("OK" CR LF) and the last 2 are dropped. For example, a
                ' reply of "OK" CR LF + "a,b" + CR LF is 9 characters long, so Substring(4, 3)
                ' gives "a,b".
                Dim t As String = retStr.Substring(4, retStr.Length - 6)
                ' Fields are not escaped, so a comma inside a value such as the SSID shifts every
                ' later index. A reply with fewer than 29 fields throws on the first missing
                ' index.
                Dim dt() As String = Split(t, ",")

                txtWifi_ssid.Text = dt(0) ' Wifi SSID
                txtWifi_PW.Text = dt(1) ' Wifi PW
                ' The field is converted to Boolean by VB string conversion, so "0" gives False
                ' and a non-zero number gives True.
                chkDHCP.Checked = dt(2) ' DHCP
                wifi_IP = dt(3) ' IP 位址
                wifi_Gateway = dt(4) ' 預設閘道
                wifi_Mask = dt(5) ' 子網路遮罩
                net_IP = dt(6) ' IP 位址
                net_Gateway = dt(7) ' 預設閘道
                net_Mask = dt(8) ' 子網路遮罩
                ' Setting Checked above raises CheckedChanged only when the value changes, and it
                ' does so before wifi_* and net_* are filled. This explicit call shows the new
                ' addresses in every case.
                Call dhcp()
                txtDNS1.Text = dt(9) ' DNS 1
                txtDNS2.Text = dt(10) ' DNS 2
                txtHttp_Port.Text = dt(11) ' Http port
                txtStation.Text = dt(12) ' Modbus port
                ' The speed is sent as a code from 1 to 8. For example, "4" shows 9600.
                ' btnModbus_Click uses the reverse of this mapping.
                Select Case dt(13)
                    Case "1" ' 1200 bps
                        cboModbus_Speed.Text = "1200"
                    Case "2"
                        cboModbus_Speed.Text = "2400"
                    Case "3"
                        cboModbus_Speed.Text = "4800"
                    Case "4"
                        cboModbus_Speed.Text = "9600"
                    Case "5"
                        cboModbus_Speed.Text = "19200"
                    Case "6"
                        cboModbus_Speed.Text = "38400"
                    Case "7"
                        cboModbus_Speed.Text = "57600"
                    Case "8"
                        cboModbus_Speed.Text = "115200"
                End Select
                cboModbus_Data.Text = dt(14) ' Modbus data bit
                ' Parity comes as one lowercase letter: n, e or o.
                Select Case dt(15)
                    Case "n"
                        cboModbus_Parity.Text = "None"
                    Case "e"
                        cboModbus_Parity.Text = "Even"
                    Case "o"
                        cboModbus_Parity.Text = "Odd"
                End Select
                ' Fields 16 to 27 are register addresses and lengths, copied as text with no range
                ' check. The LostFocus checks run only when the user leaves a box.
                txtSend_addr.Text = dt(16)
                txtComm_addr.Text = dt(17)
                txtKey_addr.Text = dt(18)
                txtKey_len.Text = dt(19)
                txtMsg_addr.Text = dt(20)
                txtMsg_len.Text = dt(21)
                txtImg_addr.Text = dt(22)
                txtImg_len.Text = dt(23)
                txtChat_addr.Text = dt(24)
                txtChat_len.Text = dt(25)
                txtkeyNo_addr.Text = dt(26)
                txtMsgNo_addr.Text = dt(27)

                ' Field 28 is the RCP flag, which comes after the two number addresses here.
                ' AT+MODBUS sends it before them. Setting the radio buttons fires their
                ' CheckedChanged handlers, which enable the matching boxes.
                If dt(28) = "0" Then   ' 資料表提取值 Enable
                    rdoRCP0.Checked = True
                    rdoRCP1.Checked = False
                Else
                    rdoRCP0.Checked = False
                    rdoRCP1.Checked = True
                End If

                ' Reached only when all 29 fields were parsed without an exception.
                MessageBox.Show("讀取完畢 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("通訊回應不正確 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("通訊愈時 !!", "讀取模組參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Validates the network fields, sends AT+NET with them, and reports the result using the same
    ''' OK, empty or other check.
    ''' </summary>
    Private Sub btnNET_Click(sender As Object, e As EventArgs) Handles btnNET.Click
        ' 設定網路
        Try
            ' 傳送 AT+NET 指令
            If Rs232.IsOpen = False Then
                Rs232.Open()   ' Modbus 開啟
            End If

            ' netField only checks that the fields are not empty. The IP format checks in the
            ' LostFocus handlers do not block sending.
            If netField() = False Then ' 確認欄位內容
                Exit Sub
            End If

            ' The command is "AT+NET" CR LF, then
            ' ssid,password,dhcp,ip,gateway,mask,dns1,dns2,port, then CR LF. Only the address set
            ' currently in the boxes is sent.
            Dim cmd As String = "AT+NET" & vbCrLf
            cmd = cmd & txtWifi_ssid.Text & ","  ' Wifi SSID
            cmd = cmd & txtWifi_PW.Text & ","  ' Wifi PW
            ' DHCP is sent as 1 or 0, the same digits readData expects in field 2.
            If chkDHCP.Checked = True Then  ' DHCP
                cmd = cmd & "1,"
            Else
                cmd = cmd & "0,"
            End If
            cmd = cmd & txtIP.Text & ","  ' IP 位址
            cmd = cmd & txtGateway.Text & ","  ' 預設閘道
            cmd = cmd & txtMask.Text & ","  ' 子網路遮罩
            cmd = cmd & txtDNS1.Text & ","  ' DNS 伺服器
            cmd = cmd & txtDNS2.Text & ","  ' DNS 伺服器
            cmd = cmd & txtHttp_Port.Text & vbCrLf  ' Http Port

            Dim retStr As String = SendStr(cmd, 1000, 10)
            If retStr = "OK" & vbCrLf Then
                MessageBox.Show("參數設定完成，模組請重新開機 !!", "設定網路參數", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf retStr = "" Then  ' 通訊愈時
                MessageBox.Show("通訊愈時 !!", "設定網路參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else  ' 通訊不通暢
                MessageBox.Show("通訊回應不正確 !!", "設定網路參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定網路參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the Modbus fields, sends AT+MODBUS with station, line settings, register addresses
    ''' and lengths, and reports the result.
    ''' </summary>
    Private Sub btnModbus_Click(sender As Object, e As EventArgs) Handles btnModbus.Click
        ' 設定 Modbus
        Try
            ' 傳送 AT+MODBUS 指令
            If Rs232.IsOpen = False Then
                Rs232.Open()   ' Modbus 開啟
            End If

            ' A false result means modbusField has already shown a message and focused the empty
            ' box.
            If modbusField() = False Then ' 確認欄位內容
                Exit Sub
            End If

            Dim cmd As String = "AT+MODBUS" & vbCrLf
            cmd = cmd & txtStation.Text & ","  ' 站號

            ' Maps the speed back to the module's code. For example, "19200" appends "5,". Text
            ' outside the eight listed speeds appends nothing.
            Select Case cboModbus_Speed.Text
                Case "1200"
                    cmd = cmd & "1,"
                Case "2400"
                    cmd = cmd & "2,"
                Case "4800"
                    cmd = cmd & "3,"
                Case "9600"
                    cmd = cmd & "4,"
                Case "19200"
                    cmd = cmd & "5,"
                Case "38400"
                    cmd = cmd & "6,"
                Case "57600"
                    cmd = cmd & "7,"
                Case "115200"
                    cmd = cmd & "8,"
            End Select
            cmd = cmd & cboModbus_Data.Text & ","  ' 資料位元
            ' Parity is sent as the letter n, e or o, matching what readData decodes.
            Select Case cboModbus_Parity.Text
                Case "None"
                    cmd = cmd & "n,"
                Case "Even"
                    cmd = cmd & "e,"
                Case "Odd"
                    cmd = cmd & "o,"
            End Select
            ' Field order: send, comm, key addr, key len, msg addr, msg len, img addr, img len,
            ' chat addr, chat len, then the RCP flag, then the two number addresses.
            cmd = cmd & txtSend_addr.Text & ","  ' 發送訊息 暫存器位址
            cmd = cmd & txtComm_addr.Text & ","  ' 連線狀態 暫存器位址
            cmd = cmd & txtKey_addr.Text & ","  ' Token(權杖) 暫存器位址
            cmd = cmd & txtKey_len.Text & ","  ' Token(權杖) 字數
            cmd = cmd & txtMsg_addr.Text & ","  ' 訊息內容 暫存器位址
            cmd = cmd & txtMsg_len.Text & ","  ' 訊息內容 字數
            cmd = cmd & txtImg_addr.Text & ","  ' 圖片網址 暫存器位址
            cmd = cmd & txtImg_len.Text & ","  ' 圖片網址 字數
            cmd = cmd & txtChat_addr.Text & ","  ' TG Chat ID 暫存器位址
            cmd = cmd & txtChat_len.Text & ","  ' TG Chat ID 字數
            ' Each checked radio button appends its own digit. clearData, readData and the radio
            ' handlers all keep one of the two checked.
            If rdoRCP0.Checked = True Then  ' 資料表提取值 Enable
                cmd = cmd & "0,"
            End If
            If rdoRCP1.Checked = True Then
                cmd = cmd & "1,"
            End If
            cmd = cmd & txtkeyNo_addr.Text & ","  ' Token(權杖) 編號 暫存器位址
            ' The last field is followed by CR LF instead of a comma.
            cmd = cmd & txtMsgNo_addr.Text & vbCrLf  ' 訊息內容 編號 暫存器位址

            Dim retStr As String = SendStr(cmd, 1000, 10)
            If retStr = "OK" & vbCrLf Then
                MessageBox.Show("參數設定完成，模組請重新開機 !!", "設定 Modbus 參數", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf retStr = "" Then  ' 通訊愈時
                MessageBox.Show("通訊愈時 !!", "設定 Modbus 參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else  ' 通訊不通暢
                MessageBox.Show("通訊回應不正確 !!", "設定 Modbus 參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "設定 Modbus 參數", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the token form modally and disposes it afterwards. The button is enabled only in RCP1
    ''' mode.
    ''' </summary>
    Private Sub btnToken_Click(sender As Object, e As EventArgs) Handles btnToken.Click
        ' Tocken　設定視窗
        Dim tokenForm As New token
        tokenForm.ShowDialog()
        tokenForm.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the message form modally and disposes it afterwards. Like the token button, it is
    ''' enabled only in RCP1 mode.
    ''' </summary>
    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        ' 訊息內容設定
        Dim msg As New message
        msg.ShowDialog()
        msg.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the test form modally and disposes it after it closes.
    ''' </summary>
    Private Sub btnTest_Click(sender As Object, e As EventArgs) Handles btnTest.Click
        ' 測試視窗
        Dim testForm As New Test
        testForm.ShowDialog()
        testForm.Dispose()
    End Sub

    ''' <summary>
    ''' Empties every module field and selects RCP0. wifi_* and net_* are left unchanged, so dhcp()
    ''' can still show older addresses until the next read.
    ''' </summary>
    Private Sub clearData()
        txtWifi_ssid.Text = ""
        txtWifi_PW.Text = ""
        chkDHCP.Checked = False
        txtIP.Text = ""
        txtMask.Text = ""
        txtGateway.Text = ""
        txtDNS1.Text = ""
        txtDNS2.Text = ""
        txtHttp_Port.Text = ""
        txtStation.Text = ""
        cboModbus_Speed.Text = ""
        cboModbus_Data.Text = ""
        cboModbus_Parity.Text = ""
        txtSend_addr.Text = ""
        txtComm_addr.Text = ""
        txtKey_addr.Text = ""
        txtKey_len.Text = ""
        txtMsg_addr.Text = ""
        txtMsg_len.Text = ""
        txtImg_addr.Text = ""
        txtImg_len.Text = ""
        txtChat_addr.Text = ""
        txtChat_len.Text = ""
        ' Checking rdoRCP0 fires its handler when the value changes, which restores the table
        ' address boxes and disables the token and message buttons.
        rdoRCP0.Checked = True
        rdoRCP1.Checked = False
        txtkeyNo_addr.Text = ""
        txtMsgNo_addr.Text = ""
    End Sub
    ''' <summary>
    ''' Port-open state: the module panels and command buttons are enabled and the serial settings
    ''' are locked. btnToken and btnMsg are left as the RCP radio buttons set them.
    ''' </summary>
    Private Sub openStatus()
        boxNet.Enabled = True
        boxModbus.Enabled = True
        ' Locking the COM box stops the serial settings from being changed while Rs232 is open
        ' with the old values.
        boxCOM.Enabled = False

        btnTest.Enabled = True
        btnRead.Enabled = True
        btnReset.Enabled = True
        btnAbout.Enabled = True

        btnRun.Enabled = False
        btnStop.Enabled = True
        btnExit.Focus()
    End Sub
    ''' <summary>
    ''' Port-closed state: every module command is disabled and the serial settings are editable
    ''' again. About stays enabled in both states.
    ''' </summary>
    Private Sub closeStatus()
        boxNet.Enabled = False
        boxModbus.Enabled = False
        boxCOM.Enabled = True

        ' These two are disabled directly here, because the radio handlers would enable them again
        ' in RCP1 mode.
        btnToken.Enabled = False
        btnMsg.Enabled = False

        btnTest.Enabled = False
        btnRead.Enabled = False
        btnReset.Enabled = False
        btnAbout.Enabled = True

        cboCom.Enabled = True
        btnRun.Enabled = True
        btnStop.Enabled = False
        btnExit.Focus()
    End Sub
    ''' <summary>
    ''' Refreshes the IP, gateway and mask boxes whenever the DHCP box changes, whether the user or
    ''' readData changed it.
    ''' </summary>
    Private Sub chkDHCP_CheckedChanged(sender As Object, e As EventArgs) Handles chkDHCP.CheckedChanged
        Call dhcp()
    End Sub
    ''' <summary>
    ''' With DHCP on, shows the wifi_* addresses as read-only. With DHCP off, shows the net_*
    ''' addresses as editable. Toggling overwrites whatever was typed into these boxes with the
    ''' stored values.
    ''' </summary>
    Private Sub dhcp()
        If chkDHCP.Checked = True Then
            txtIP.Text = wifi_IP
            txtGateway.Text = wifi_Gateway
            txtMask.Text = wifi_Mask
            txtIP.ReadOnly = True
            txtGateway.ReadOnly = True
            txtMask.ReadOnly = True
        Else
            txtIP.Text = net_IP
            txtGateway.Text = net_Gateway
            txtMask.Text = net_Mask
            txtIP.ReadOnly = False
            txtGateway.ReadOnly = False
            txtMask.ReadOnly = False
        End If
    End Sub
    ''' <summary>
    ''' Changing the selection fires this handler for both radio buttons, so the guard lets only the
    ''' newly checked one act. RCP0 enables the eight table address and length boxes and disables
    ''' the number addresses and the token and message buttons.
    ''' </summary>
    Private Sub rdoRCP0_CheckedChanged(sender As Object, e As EventArgs) Handles rdoRCP0.CheckedChanged
        If rdoRCP0.Checked = True Then
            txtKey_addr.Enabled = True
            txtKey_len.Enabled = True
            txtMsg_addr.Enabled = True
            txtMsg_len.Enabled = True
            txtImg_addr.Enabled = True
            txtImg_len.Enabled = True
            txtChat_addr.Enabled = True
            txtChat_len.Enabled = True
            txtkeyNo_addr.Enabled = False
            txtMsgNo_addr.Enabled = False
            btnToken.Enabled = False
            btnMsg.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The mirror of rdoRCP0: it disables the table boxes and enables the number addresses and the
    ''' token and message buttons.
    ''' </summary>
    Private Sub rdoRCP1_CheckedChanged(sender As Object, e As EventArgs) Handles rdoRCP1.CheckedChanged
        If rdoRCP1.Checked = True Then
            txtKey_addr.Enabled = False
            txtKey_len.Enabled = False
            txtMsg_addr.Enabled = False
            txtMsg_len.Enabled = False
            txtImg_addr.Enabled = False
            txtImg_len.Enabled = False
            txtChat_addr.Enabled = False
            txtChat_len.Enabled = False
            txtkeyNo_addr.Enabled = True
            txtMsgNo_addr.Enabled = True
            btnToken.Enabled = True
            btnMsg.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Checks IP, mask, gateway, DNS1, DNS2 and HTTP port in that order. At the first empty box it
    ''' shows a message, focuses that box and returns False; it returns True only if none is empty.
    ''' </summary>
    Private Function netField() As Boolean
        ' 確認【網路】參數欄位
        If txtIP.Text = "" Then
            MessageBox.Show("【IP 位址】不可以空白 !!", "設定【網路】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtIP.Focus()
            netField = False
        ElseIf txtMask.Text = "" Then
            MessageBox.Show("【子網路遮罩】不可以空白 !!", "設定【網路】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtMask.Focus()
            netField = False
        ElseIf txtGateway.Text = "" Then
            MessageBox.Show("【預設閘道】不可以空白 !!", "設定【網路】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtGateway.Focus()
            netField = False
        ElseIf txtDNS1.Text = "" Then
            MessageBox.Show("【慣用 DNS 伺服器】不可以空白 !!", "設定【網路】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtDNS1.Focus()
            netField = False
        ElseIf txtDNS2.Text = "" Then
            MessageBox.Show("【其他 DNS 伺服器】不可以空白 !!", "設定【網路】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtDNS2.Focus()
            netField = False
        ElseIf txtHttp_Port.Text = "" Then
            MessageBox.Show("【網頁通訊埠】不可以空白 !!", "設定【網路】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtHttp_Port.Focus()
            netField = False
        Else
            netField = True
        End If
    End Function
    ''' <summary>
    ''' Checks the Modbus boxes in a fixed order, from station through image length. At the first
    ''' empty box it warns, focuses that box and returns False. Chat ID and the number addresses are
    ''' not checked.
    ''' </summary>
    Private Function modbusField() As Boolean
        ' 確認【Modbus】參數欄位
        If txtStation.Text = "" Then
            MessageBox.Show("【站號】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtStation.Focus()
            modbusField = False
        ElseIf cboModbus_Speed.Text = "" Then
            MessageBox.Show("【傳輸速度】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.cboModbus_Speed.Focus()
            modbusField = False
        ElseIf cboModbus_Data.Text = "" Then
            MessageBox.Show("【資料位元】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.cboModbus_Data.Focus()
            modbusField = False
        ElseIf cboModbus_Parity.Text = "" Then
            MessageBox.Show("【同位元檢查】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.cboModbus_Parity.Focus()
            modbusField = False
        ElseIf txtSend_addr.Text = "" Then
            MessageBox.Show("【發送訊息 暫存器位址】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtSend_addr.Focus()
            modbusField = False
        ElseIf txtComm_addr.Text = "" Then
            MessageBox.Show("【連線狀態 暫存器位址址】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtComm_addr.Focus()
            modbusField = False
        ElseIf txtKey_addr.Text = "" Then
            MessageBox.Show("【Token(權杖) 暫存器位址】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtKey_addr.Focus()
            modbusField = False
        ElseIf txtKey_len.Text = "" Then
            MessageBox.Show("【Token(權杖) 總字數】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtKey_len.Focus()
            modbusField = False
        ElseIf txtMsg_addr.Text = "" Then
            MessageBox.Show("【訊息內容 暫存器位址】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtMsg_addr.Focus()
            modbusField = False
        ElseIf txtMsg_len.Text = "" Then
            MessageBox.Show("【訊息內容 總字數】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtMsg_len.Focus()
            modbusField = False
        ElseIf txtImg_addr.Text = "" Then
            MessageBox.Show("【圖片網址 暫存器位址】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtImg_addr.Focus()
            modbusField = False
        ElseIf txtImg_len.Text = "" Then
            MessageBox.Show("【圖片網址 總字數】不可以空白 !!", "設定【Modbus】參數", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.txtImg_len.Focus()
            modbusField = False
        Else
            modbusField = True
        End If
    End Function
    ''' <summary>
    ''' Replacing each typed character with Char.MinValue keeps typing from changing the text, so
    ''' values come only from the drop-down list. The same handler is repeated for each list-only
    ''' combo box below.
    ''' </summary>
    Private Sub cboSpeed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboSpeed.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboData_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboData.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboParity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboParity.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboStop_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboStop.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboTime_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboTime.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboModbus_Speed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboModbus_Speed.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboModbus_Data_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboModbus_Data.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    Private Sub cboModbus_Parity_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboModbus_Parity.KeyPress
        e.KeyChar = Char.MinValue
    End Sub
    ''' <summary>
    ''' The LostFocus format checks only warn the user. They neither clear the box nor keep focus
    ''' there.
    ''' </summary>
    Private Sub txtIP_LostFocus(sender As Object, e As EventArgs) Handles txtIP.LostFocus
        ' IP 格式確認
        Dim myIP As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If Me.txtIP.Text <> "" Then
            If myIP.IsMatch(txtIP.Text) = False Then
                MessageBox.Show("【IP 位址】輸入格式不正確 !!", "IP 位址", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub txtMask_LostFocus(sender As Object, e As EventArgs) Handles txtMask.LostFocus
        ' IP 格式確認
        Dim myIP As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If Me.txtMask.Text <> "" Then
            If myIP.IsMatch(Me.txtMask.Text) = False Then
                MessageBox.Show("【子網路遮罩】輸入格式不正確 !!", "子網路遮罩", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the gateway against the same four-part pattern.
    ''' </summary>
    Private Sub txtGateway_LostFocus(sender As Object, e As EventArgs) Handles txtGateway.LostFocus
        ' IP 格式確認
        Dim myIP As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If Me.txtGateway.Text <> "" Then
            If myIP.IsMatch(Me.txtGateway.Text) = False Then
                MessageBox.Show("【預設閘道】輸入格式不正確 !!", "預設閘道", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the preferred DNS server against the same four-part pattern.
    ''' </summary>
    Private Sub txtDNS1_LostFocus(sender As Object, e As EventArgs) Handles txtDNS1.LostFocus
        ' IP 格式確認
        Dim myIP As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If Me.txtDNS1.Text <> "" Then
            If myIP.IsMatch(Me.txtDNS1.Text) = False Then
                MessageBox.Show("【慣用 DNS 伺服器】輸入格式不正確 !!", "慣用 DNS 伺服器", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the alternate DNS server against the same four-part pattern.
    ''' </summary>
    Private Sub txtDNS2_LostFocus(sender As Object, e As EventArgs) Handles txtDNS2.LostFocus
        ' IP 格式確認
        Dim myIP As New Regex("^(?:(?:25[0-5]|2[0-4]\d|[01]\d\d|\d?\d)(?(?=\.?\d)\.)){4}$")
        If Me.txtDNS2.Text <> "" Then
            If myIP.IsMatch(Me.txtDNS2.Text) = False Then
                MessageBox.Show("【其他 DNS 伺服器】輸入格式不正確 !!", "其他 DNS 伺服器", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Warns when the port is outside 1 to 65535.
    ''' </summary>
    Private Sub txtHttp_Port_LostFocus(sender As Object, e As EventArgs) Handles txtHttp_Port.LostFocus
        ' 網頁通訊埠 確認
        If Me.txtHttp_Port.Text <> "" Then
            ' Val reads only the leading number, so "8080x" counts as 8080 and "abc" counts as 0,
            ' which triggers the warning.
            If CInt(Val(Me.txtHttp_Port.Text)) < 1 Or CInt(Val(Me.txtHttp_Port.Text)) > 65535 Then
                MessageBox.Show("【網頁通訊埠】輸入範圍 1~65535 !!", "站號", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Warns when the station number is outside 1 to 255.
    ''' </summary>
    Private Sub txtStation_LostFocus(sender As Object, e As EventArgs) Handles txtStation.LostFocus
        ' 站號 確認
        If Me.txtStation.Text <> "" Then
            If CInt(Val(Me.txtStation.Text)) < 1 Or CInt(Val(Me.txtStation.Text)) > 255 Then
                MessageBox.Show("【站號】輸入範圍 1~255 !!", "站號", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Register addresses use the 4xxxx holding-register numbering of Modbus, so 40001 to 49999 is
    ''' accepted. For example, 30001 or 50000 triggers the warning.
    ''' </summary>
    Private Sub txtSend_addr_LostFocus(sender As Object, e As EventArgs) Handles txtSend_addr.LostFocus
        If Me.txtSend_addr.Text <> "" Then
            If CInt(Val(Me.txtSend_addr.Text)) < 40001 Or CInt(Val(Me.txtSend_addr.Text)) > 49999 Then
                MessageBox.Show("【發送訊息 暫存器位址】輸入範圍 40001~49999 !!", "發送訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the token-number register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtkeyNo_addr_LostFocus(sender As Object, e As EventArgs) Handles txtkeyNo_addr.LostFocus
        If Me.txtkeyNo_addr.Text <> "" Then
            If CInt(Val(Me.txtkeyNo_addr.Text)) < 40001 Or CInt(Val(Me.txtkeyNo_addr.Text)) > 49999 Then
                MessageBox.Show("【權杖編號 暫存器位址】輸入範圍 40001~49999 !!", "權杖編號", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the message-number register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtMsgNo_addr_LostFocus(sender As Object, e As EventArgs) Handles txtMsgNo_addr.LostFocus
        If Me.txtMsgNo_addr.Text <> "" Then
            If CInt(Val(Me.txtMsgNo_addr.Text)) < 40001 Or CInt(Val(Me.txtMsgNo_addr.Text)) > 49999 Then
                MessageBox.Show("【訊息編號 暫存器位址】輸入範圍 40001~49999 !!", "訊息編號", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the connection-status register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtComm_addr_LostFocus(sender As Object, e As EventArgs) Handles txtComm_addr.LostFocus
        If Me.txtComm_addr.Text <> "" Then
            If CInt(Val(Me.txtComm_addr.Text)) < 40001 Or CInt(Val(Me.txtComm_addr.Text)) > 49999 Then
                MessageBox.Show("【連線狀態 暫存器位址】輸入範圍 40001~49999 !!", "連線狀態", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the token register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtKey_addr_LostFocus(sender As Object, e As EventArgs) Handles txtKey_addr.LostFocus
        If Me.txtKey_addr.Text <> "" Then
            If CInt(Val(Me.txtKey_addr.Text)) < 40001 Or CInt(Val(Me.txtKey_addr.Text)) > 49999 Then
                MessageBox.Show("【Token(權杖) 暫存器位址】輸入範圍 40001~49999 !!", "Token(權杖)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the token length against 1 to 99. For example, 0 or 100 triggers the warning.
    ''' </summary>
    Private Sub txtKey_len_LostFocus(sender As Object, e As EventArgs) Handles txtKey_len.LostFocus
        If Me.txtKey_len.Text <> "" Then
            If CInt(Val(Me.txtKey_len.Text)) < 1 Or CInt(Val(Me.txtKey_len.Text)) > 99 Then
                MessageBox.Show("【Token(權杖) 總字數】輸入範圍 1~99 !!", "Token(權杖)", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the message register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtMsg_addr_LostFocus(sender As Object, e As EventArgs) Handles txtMsg_addr.LostFocus
        If Me.txtMsg_addr.Text <> "" Then
            If CInt(Val(Me.txtMsg_addr.Text)) < 40001 Or CInt(Val(Me.txtMsg_addr.Text)) > 49999 Then
                MessageBox.Show("【訊息內容 暫存器位址】輸入範圍 40001~49999 !!", "訊息內容", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the message length against 1 to 99.
    ''' </summary>
    Private Sub txtMsg_len_LostFocus(sender As Object, e As EventArgs) Handles txtMsg_len.LostFocus
        If Me.txtMsg_len.Text <> "" Then
            If CInt(Val(Me.txtMsg_len.Text)) < 1 Or CInt(Val(Me.txtMsg_len.Text)) > 99 Then
                MessageBox.Show("【訊息內容 總字數】輸入範圍 1~99 !!", "訊息內容", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the image URL register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtImg_addr_LostFocus(sender As Object, e As EventArgs) Handles txtImg_addr.LostFocus
        If Me.txtImg_addr.Text <> "" Then
            If CInt(Val(Me.txtImg_addr.Text)) < 40001 Or CInt(Val(Me.txtImg_addr.Text)) > 49999 Then
                MessageBox.Show("【圖片網址 暫存器位址】輸入範圍 40001~49999 !!", "圖片網址", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the image URL length against 1 to 99.
    ''' </summary>
    Private Sub txtImg_len_LostFocus(sender As Object, e As EventArgs) Handles txtImg_len.LostFocus
        If Me.txtImg_len.Text <> "" Then
            If CInt(Val(Me.txtImg_len.Text)) < 1 Or CInt(Val(Me.txtImg_len.Text)) > 99 Then
                MessageBox.Show("【圖片網址 總字數】輸入範圍 1~99 !!", "圖片網址", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the chat ID register address against 40001 to 49999.
    ''' </summary>
    Private Sub txtChat_addr_LostFocus(sender As Object, e As EventArgs) Handles txtChat_addr.LostFocus
        If Me.txtChat_addr.Text <> "" Then
            If CInt(Val(Me.txtChat_addr.Text)) < 40001 Or CInt(Val(Me.txtChat_addr.Text)) > 49999 Then
                MessageBox.Show("【TG Chat ID 暫存器位址】輸入範圍 40001~49999 !!", "圖片網址", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks the chat ID length against 1 to 99. Like every range check here, it only warns and
    ''' leaves the value in the box.
    ''' </summary>
    Private Sub txtChat_len_LostFocus(sender As Object, e As EventArgs) Handles txtChat_len.LostFocus
        If Me.txtChat_len.Text <> "" Then
            If CInt(Val(Me.txtChat_len.Text)) < 1 Or CInt(Val(Me.txtChat_len.Text)) > 99 Then
                MessageBox.Show("【TG Chat ID 總字數】輸入範圍 1~99 !!", "圖片網址", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
End Class
