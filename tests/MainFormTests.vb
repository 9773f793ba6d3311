Imports System.IO.Ports
Imports Xunit

Public Class MainFormTests
    Inherits Driver

    Private Function Boxes() As String
        Return Ui(Function() String.Join("|", Main.txtWifi_ssid.Text, Main.txtWifi_PW.Text, Main.chkDHCP.Checked,
            Main.txtIP.Text, Main.txtGateway.Text, Main.txtMask.Text, Main.net_IP, Main.net_Gateway, Main.net_Mask,
            Main.txtDNS1.Text, Main.txtDNS2.Text, Main.txtHttp_Port.Text, Main.txtStation.Text, Main.cboModbus_Speed.Text,
            Main.cboModbus_Data.Text, Main.cboModbus_Parity.Text, Main.txtSend_addr.Text, Main.txtComm_addr.Text,
            Main.txtKey_addr.Text, Main.txtKey_len.Text, Main.txtMsg_addr.Text, Main.txtMsg_len.Text, Main.txtImg_addr.Text,
            Main.txtImg_len.Text, Main.txtChat_addr.Text, Main.txtChat_len.Text, Main.txtkeyNo_addr.Text,
            Main.txtMsgNo_addr.Text, Main.rdoRCP1.Checked))
    End Function

    Private Sub Factory()
        OpenPort()
        Assert.Equal("完成，模組請重新開機 !!", Press(Main.btnReset).Last())
    End Sub

    <Fact>
    Sub OpenPortUsesTheChosenSettingsAndCloseDisablesThePanels()
        Assert.Equal({"沒有發現 /dev/ttyUSB7 通訊埠 !!"}, OpenPort("/dev/ttyUSB7"))
        Ui(Sub()
               Main.cboSpeed.Text = "19200"
               Main.cboData.Text = "7"
               Main.cboParity.Text = "Even"
               Main.cboStop.Text = "2"
           End Sub)
        Assert.Empty(OpenPort())
        Assert.Equal({19200, 7, Parity.Even, StopBits.Two}, New Object() {Rs232.BaudRate, Rs232.DataBits, Rs232.Parity, Rs232.StopBits})
        Assert.True(Ui(Function() Main.boxNet.Enabled And Main.boxModbus.Enabled And Main.btnRead.Enabled And Not Main.boxCOM.Enabled))

        Press(Main.btnStop)
        Assert.False(Rs232.IsOpen)
        Assert.True(Ui(Function() Not Main.boxNet.Enabled And Not Main.boxModbus.Enabled And Not Main.btnRead.Enabled And Main.boxCOM.Enabled))
    End Sub

    <Fact>
    Sub ReadFillsEveryBoxFromTheModule()
        Factory()
        Assert.Equal({"讀取完畢 !!"}, Press(Main.btnRead))
        Assert.Equal("RALVOZO|12345678|True|192.168.1.100|192.168.1.1|255.255.255.0|192.168.1.200|192.168.1.1|255.255.255.0|" &
            "168.95.1.1|8.8.8.8|80|1|9600|8|None|40001|40002|40003|20|40023|50|40073|50|40123|20|40143|40144|False", Boxes())
    End Sub

    <Fact>
    Sub ReadReportsATimeoutAndAnIncorrectReply()
        OpenPort(Silent)
        Assert.Equal({"通訊愈時 !!"}, Press(Main.btnRead))
        Press(Main.btnStop)
        OpenPort(Echo)
        Assert.Equal({"通訊回應不正確，請確認模組在設定模式下(SET按壓1秒) !!"}, Press(Main.btnRead))
    End Sub

    <Fact>
    Sub WriteNetworkSettingsThenReadThemBack()
        Factory()
        Press(Main.btnRead)
        Ui(Sub()
               Main.txtWifi_ssid.Text = "lab"
               Main.chkDHCP.Checked = False
               Main.txtIP.Text = "10.1.2.3"
               Main.txtGateway.Text = "10.1.2.254"
               Main.txtMask.Text = "255.255.0.0"
               Main.txtDNS1.Text = "10.1.2.5"
               Main.txtDNS2.Text = "10.1.2.6"
               Main.txtHttp_Port.Text = "8080"
           End Sub)
        Assert.Equal({"參數設定完成，模組請重新開機 !!"}, Press(Main.btnNET))
        Press(Main.btnRead)
        Assert.StartsWith("lab|12345678|False|10.1.2.3|10.1.2.254|255.255.0.0|10.1.2.3|10.1.2.254|255.255.0.0|10.1.2.5|10.1.2.6|8080|", Boxes())
    End Sub

    <Fact>
    Sub WriteModbusSettingsThenReadThemBack()
        Factory()
        Press(Main.btnRead)
        Ui(Sub()
               Main.txtStation.Text = "7"
               Main.cboModbus_Speed.Text = "115200"
               Main.cboModbus_Data.Text = "7"
               Main.cboModbus_Parity.Text = "Odd"
               Main.txtChat_len.Text = "33"
               Main.rdoRCP1.Checked = True
               Main.txtkeyNo_addr.Text = "40201"
               Main.txtMsgNo_addr.Text = "40202"
           End Sub)
        Assert.Equal({"參數設定完成，模組請重新開機 !!"}, Press(Main.btnModbus))
        Press(Main.btnRead)
        Assert.EndsWith("|80|7|115200|7|Odd|40001|40002|40003|20|40023|50|40073|50|40123|33|40201|40202|True", Boxes())
    End Sub

    <Fact>
    Sub EverySpeedAndParityCodeIsReadAsItWasWritten()
        OpenPort()
        Press(Main.btnRead)
        For Each speed In {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"}
            For Each parity In {"None", "Even", "Odd"}
                Ui(Sub()
                       Main.cboModbus_Speed.Text = speed
                       Main.cboModbus_Parity.Text = parity
                   End Sub)
                Press(Main.btnModbus)
                Press(Main.btnRead)
                Assert.Equal(speed & "|" & parity, Ui(Function() Main.cboModbus_Speed.Text & "|" & Main.cboModbus_Parity.Text))
            Next
        Next
    End Sub

    <Fact>
    Sub EmptyBoxesAreRefusedBeforeAnythingIsSent()
        Factory()
        Press(Main.btnRead)
        Ui(Sub()
               Main.txtWifi_ssid.Text = "changed"
               Main.txtDNS2.Text = ""
               Main.txtStation.Text = "9"
               Main.txtImg_len.Text = ""
           End Sub)
        Assert.Equal({"【其他 DNS 伺服器】不可以空白 !!"}, Press(Main.btnNET))
        Assert.Equal({"【圖片網址 總字數】不可以空白 !!"}, Press(Main.btnModbus))
        Press(Main.btnRead)
        Assert.StartsWith("RALVOZO|", Boxes())
        Assert.Equal("1", Ui(Function() Main.txtStation.Text))
    End Sub

    <Fact>
    Sub FactoryResetAsksFirst()
        Factory()
        Press(Main.btnRead)
        Ui(Sub() Main.txtWifi_ssid.Text = "changed")
        Press(Main.btnNET)
        Answer = DialogResult.No
        Assert.Equal({"模組將恢復出廠預設值 !!"}, Press(Main.btnReset))
        Press(Main.btnRead)
        Assert.StartsWith("changed|", Boxes())
        Answer = DialogResult.Yes
        Assert.Equal({"模組將恢復出廠預設值 !!", "完成，模組請重新開機 !!"}, Press(Main.btnReset))
        Press(Main.btnRead)
        Assert.StartsWith("RALVOZO|", Boxes())
    End Sub

    <Fact>
    Sub AboutShowsTheProgramAndCloses()
        Dim about = Open(Of About)(Main.btnAbout)
        Assert.Equal(My.Application.Info.ProductName, Ui(Function() about.lblName.Text))
        Press(about.btnExit)
        Assert.True(about.IsDisposed OrElse Not about.Visible)
    End Sub

    <Fact>
    Sub LeavingABoxWarnsOfBadFormatOrRange()
        OpenPort()
        Press(Main.btnRead)
        For Each c In {New With {.Box = Main.txtIP, .Text = "10.1.2", .Warning = "【IP 位址】輸入格式不正確 !!"},
                       New With {.Box = Main.txtHttp_Port, .Text = "0", .Warning = "【網頁通訊埠】輸入範圍 1~65535 !!"},
                       New With {.Box = Main.txtStation, .Text = "256", .Warning = "【站號】輸入範圍 1~255 !!"},
                       New With {.Box = Main.txtSend_addr, .Text = "40000", .Warning = "【發送訊息 暫存器位址】輸入範圍 40001~49999 !!"},
                       New With {.Box = Main.txtKey_len, .Text = "100", .Warning = "【Token(權杖) 總字數】輸入範圍 1~99 !!"}}
            Ui(Sub()
                   c.Box.Focus()
                   c.Box.Text = c.Text
               End Sub)
            Assert.Equal({c.Warning}, Act(Sub() Main.btnExit.Focus()))
        Next
    End Sub

    <Fact>
    Sub DhcpAndModeSwitchWhatIsShownAndEnabled()
        Factory()
        Press(Main.btnRead)
        Ui(Sub() Main.chkDHCP.Checked = False)
        Assert.Equal("192.168.1.200|False", Ui(Function() Main.txtIP.Text & "|" & Main.txtIP.ReadOnly))
        Ui(Sub() Main.chkDHCP.Checked = True)
        Assert.Equal("192.168.1.100|True", Ui(Function() Main.txtIP.Text & "|" & Main.txtIP.ReadOnly))

        Ui(Sub() Main.rdoRCP1.Checked = True)
        Assert.Equal("True|True|False", Ui(Function() Main.btnToken.Enabled & "|" & Main.txtkeyNo_addr.Enabled & "|" & Main.txtKey_addr.Enabled))
        Ui(Sub() Main.rdoRCP0.Checked = True)
        Assert.Equal("False|False|True", Ui(Function() Main.btnToken.Enabled & "|" & Main.txtkeyNo_addr.Enabled & "|" & Main.txtKey_addr.Enabled))
    End Sub

    <Fact>
    Sub SerialCombosIgnoreTyping()
        For Each box In {Main.cboSpeed, Main.cboData, Main.cboParity, Main.cboStop, Main.cboTime, Main.cboModbus_Speed, Main.cboModbus_Data, Main.cboModbus_Parity}
            Dim key As New KeyPressEventArgs("5"c)
            Ui(Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {key}))
            Assert.Equal(Char.MinValue, key.KeyChar)
        Next
    End Sub

End Class
