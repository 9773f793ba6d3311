<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意:  以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboCom = New System.Windows.Forms.ComboBox()
        Me.boxNet = New System.Windows.Forms.GroupBox()
        Me.btnWeb = New System.Windows.Forms.Button()
        Me.txtHttp_Port = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkDHCP = New System.Windows.Forms.CheckBox()
        Me.txtDNS2 = New System.Windows.Forms.TextBox()
        Me.txtDNS1 = New System.Windows.Forms.TextBox()
        Me.txtGateway = New System.Windows.Forms.TextBox()
        Me.txtMask = New System.Windows.Forms.TextBox()
        Me.txtIP = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnNET = New System.Windows.Forms.Button()
        Me.txtWifi_PW = New System.Windows.Forms.TextBox()
        Me.txtWifi_ssid = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.boxCOM = New System.Windows.Forms.GroupBox()
        Me.cboTime = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cboData = New System.Windows.Forms.ComboBox()
        Me.cboStop = New System.Windows.Forms.ComboBox()
        Me.cboParity = New System.Windows.Forms.ComboBox()
        Me.cboSpeed = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.boxModbus = New System.Windows.Forms.GroupBox()
        Me.rdoRCP1 = New System.Windows.Forms.RadioButton()
        Me.rdoRCP0 = New System.Windows.Forms.RadioButton()
        Me.txtMsgNo_addr = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtkeyNo_addr = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtChat_len = New System.Windows.Forms.TextBox()
        Me.txtChat_addr = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtMB_Stop = New System.Windows.Forms.TextBox()
        Me.cboModbus_Data = New System.Windows.Forms.ComboBox()
        Me.cboModbus_Parity = New System.Windows.Forms.ComboBox()
        Me.cboModbus_Speed = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtImg_len = New System.Windows.Forms.TextBox()
        Me.txtImg_addr = New System.Windows.Forms.TextBox()
        Me.txtMsg_len = New System.Windows.Forms.TextBox()
        Me.txtMsg_addr = New System.Windows.Forms.TextBox()
        Me.txtKey_len = New System.Windows.Forms.TextBox()
        Me.txtKey_addr = New System.Windows.Forms.TextBox()
        Me.txtComm_addr = New System.Windows.Forms.TextBox()
        Me.txtSend_addr = New System.Windows.Forms.TextBox()
        Me.txtStation = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnModbus = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnMsg = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnToken = New System.Windows.Forms.Button()
        Me.btnInput = New System.Windows.Forms.Button()
        Me.btnTest = New System.Windows.Forms.Button()
        Me.boxNet.SuspendLayout()
        Me.boxCOM.SuspendLayout()
        Me.boxModbus.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(42, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "通訊埠 :"
        '
        'cboCom
        '
        Me.cboCom.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboCom.Location = New System.Drawing.Point(105, 35)
        Me.cboCom.Name = "cboCom"
        Me.cboCom.Size = New System.Drawing.Size(95, 27)
        Me.cboCom.TabIndex = 1
        '
        'boxNet
        '
        Me.boxNet.Controls.Add(Me.btnWeb)
        Me.boxNet.Controls.Add(Me.txtHttp_Port)
        Me.boxNet.Controls.Add(Me.Label3)
        Me.boxNet.Controls.Add(Me.chkDHCP)
        Me.boxNet.Controls.Add(Me.txtDNS2)
        Me.boxNet.Controls.Add(Me.txtDNS1)
        Me.boxNet.Controls.Add(Me.txtGateway)
        Me.boxNet.Controls.Add(Me.txtMask)
        Me.boxNet.Controls.Add(Me.txtIP)
        Me.boxNet.Controls.Add(Me.Label14)
        Me.boxNet.Controls.Add(Me.Label13)
        Me.boxNet.Controls.Add(Me.Label12)
        Me.boxNet.Controls.Add(Me.Label11)
        Me.boxNet.Controls.Add(Me.btnNET)
        Me.boxNet.Controls.Add(Me.txtWifi_PW)
        Me.boxNet.Controls.Add(Me.txtWifi_ssid)
        Me.boxNet.Controls.Add(Me.Label7)
        Me.boxNet.Controls.Add(Me.Label10)
        Me.boxNet.Controls.Add(Me.Label4)
        Me.boxNet.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxNet.Location = New System.Drawing.Point(19, 15)
        Me.boxNet.Name = "boxNet"
        Me.boxNet.Size = New System.Drawing.Size(451, 384)
        Me.boxNet.TabIndex = 9
        Me.boxNet.TabStop = False
        Me.boxNet.Text = "網路參數"
        '
        'btnWeb
        '
        Me.btnWeb.Image = CType(resources.GetObject("btnWeb.Image"), System.Drawing.Image)
        Me.btnWeb.Location = New System.Drawing.Point(365, 147)
        Me.btnWeb.Name = "btnWeb"
        Me.btnWeb.Size = New System.Drawing.Size(64, 46)
        Me.btnWeb.TabIndex = 1
        Me.btnWeb.UseVisualStyleBackColor = True
        '
        'txtHttp_Port
        '
        Me.txtHttp_Port.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHttp_Port.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtHttp_Port.Location = New System.Drawing.Point(164, 337)
        Me.txtHttp_Port.MaxLength = 5
        Me.txtHttp_Port.Name = "txtHttp_Port"
        Me.txtHttp_Port.Size = New System.Drawing.Size(66, 26)
        Me.txtHttp_Port.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txtHttp_Port, "1~65535")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(70, 340)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 19)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "網頁通訊埠 :"
        Me.ToolTip1.SetToolTip(Me.Label3, "網頁通訊埠 1~65535")
        '
        'chkDHCP
        '
        Me.chkDHCP.AutoSize = True
        Me.chkDHCP.Checked = True
        Me.chkDHCP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDHCP.Location = New System.Drawing.Point(164, 111)
        Me.chkDHCP.Name = "chkDHCP"
        Me.chkDHCP.Size = New System.Drawing.Size(139, 23)
        Me.chkDHCP.TabIndex = 6
        Me.chkDHCP.Text = "自動取得 IP 位址"
        Me.chkDHCP.UseVisualStyleBackColor = True
        '
        'txtDNS2
        '
        Me.txtDNS2.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDNS2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDNS2.Location = New System.Drawing.Point(164, 299)
        Me.txtDNS2.MaxLength = 15
        Me.txtDNS2.Name = "txtDNS2"
        Me.txtDNS2.Size = New System.Drawing.Size(164, 26)
        Me.txtDNS2.TabIndex = 16
        '
        'txtDNS1
        '
        Me.txtDNS1.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDNS1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtDNS1.Location = New System.Drawing.Point(164, 261)
        Me.txtDNS1.MaxLength = 15
        Me.txtDNS1.Name = "txtDNS1"
        Me.txtDNS1.Size = New System.Drawing.Size(164, 26)
        Me.txtDNS1.TabIndex = 14
        '
        'txtGateway
        '
        Me.txtGateway.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGateway.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtGateway.Location = New System.Drawing.Point(164, 223)
        Me.txtGateway.MaxLength = 15
        Me.txtGateway.Name = "txtGateway"
        Me.txtGateway.Size = New System.Drawing.Size(164, 26)
        Me.txtGateway.TabIndex = 12
        '
        'txtMask
        '
        Me.txtMask.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMask.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMask.Location = New System.Drawing.Point(164, 185)
        Me.txtMask.MaxLength = 15
        Me.txtMask.Name = "txtMask"
        Me.txtMask.Size = New System.Drawing.Size(164, 26)
        Me.txtMask.TabIndex = 10
        '
        'txtIP
        '
        Me.txtIP.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIP.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtIP.Location = New System.Drawing.Point(164, 147)
        Me.txtIP.MaxLength = 15
        Me.txtIP.Name = "txtIP"
        Me.txtIP.Size = New System.Drawing.Size(164, 26)
        Me.txtIP.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(30, 303)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(131, 19)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "其他 DNS 伺服器 :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(30, 264)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(131, 19)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "慣用 DNS 伺服器 :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(85, 226)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 19)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "預設閘道 :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(70, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 19)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "子網路遮罩 :"
        '
        'btnNET
        '
        Me.btnNET.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNET.Location = New System.Drawing.Point(365, 327)
        Me.btnNET.Name = "btnNET"
        Me.btnNET.Size = New System.Drawing.Size(64, 36)
        Me.btnNET.TabIndex = 0
        Me.btnNET.Text = "設定"
        Me.btnNET.UseVisualStyleBackColor = True
        '
        'txtWifi_PW
        '
        Me.txtWifi_PW.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWifi_PW.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtWifi_PW.Location = New System.Drawing.Point(164, 71)
        Me.txtWifi_PW.MaxLength = 30
        Me.txtWifi_PW.Name = "txtWifi_PW"
        Me.txtWifi_PW.Size = New System.Drawing.Size(265, 26)
        Me.txtWifi_PW.TabIndex = 5
        '
        'txtWifi_ssid
        '
        Me.txtWifi_ssid.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWifi_ssid.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtWifi_ssid.Location = New System.Drawing.Point(164, 33)
        Me.txtWifi_ssid.MaxLength = 30
        Me.txtWifi_ssid.Name = "txtWifi_ssid"
        Me.txtWifi_ssid.Size = New System.Drawing.Size(265, 26)
        Me.txtWifi_ssid.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(98, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 19)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "IP 位址 :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(55, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 19)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "無線網路密碼 :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 19)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "無線網路名稱(SSID) :"
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(1033, 538)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Padding = New System.Windows.Forms.Padding(3)
        Me.btnExit.Size = New System.Drawing.Size(92, 48)
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "離開"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbout.Image = CType(resources.GetObject("btnAbout.Image"), System.Drawing.Image)
        Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.Location = New System.Drawing.Point(1033, 472)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.btnAbout.Size = New System.Drawing.Size(92, 48)
        Me.btnAbout.TabIndex = 1
        Me.btnAbout.Text = "關於"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'boxCOM
        '
        Me.boxCOM.Controls.Add(Me.cboTime)
        Me.boxCOM.Controls.Add(Me.Label35)
        Me.boxCOM.Controls.Add(Me.cboData)
        Me.boxCOM.Controls.Add(Me.cboStop)
        Me.boxCOM.Controls.Add(Me.cboParity)
        Me.boxCOM.Controls.Add(Me.cboSpeed)
        Me.boxCOM.Controls.Add(Me.Label5)
        Me.boxCOM.Controls.Add(Me.Label15)
        Me.boxCOM.Controls.Add(Me.Label16)
        Me.boxCOM.Controls.Add(Me.Label17)
        Me.boxCOM.Controls.Add(Me.cboCom)
        Me.boxCOM.Controls.Add(Me.Label1)
        Me.boxCOM.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.boxCOM.Location = New System.Drawing.Point(19, 418)
        Me.boxCOM.Name = "boxCOM"
        Me.boxCOM.Size = New System.Drawing.Size(426, 168)
        Me.boxCOM.TabIndex = 8
        Me.boxCOM.TabStop = False
        Me.boxCOM.Text = "電腦通訊埠"
        '
        'cboTime
        '
        Me.cboTime.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTime.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboTime.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "200", "300", "400", "500"})
        Me.cboTime.Location = New System.Drawing.Point(122, 117)
        Me.cboTime.Name = "cboTime"
        Me.cboTime.Size = New System.Drawing.Size(78, 27)
        Me.cboTime.TabIndex = 11
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(13, 121)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(107, 19)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "接收延遲(ms) :"
        '
        'cboData
        '
        Me.cboData.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboData.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboData.Items.AddRange(New Object() {"7", "8"})
        Me.cboData.Location = New System.Drawing.Point(315, 35)
        Me.cboData.Name = "cboData"
        Me.cboData.Size = New System.Drawing.Size(87, 27)
        Me.cboData.TabIndex = 5
        '
        'cboStop
        '
        Me.cboStop.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStop.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboStop.Items.AddRange(New Object() {"1", "2"})
        Me.cboStop.Location = New System.Drawing.Point(315, 117)
        Me.cboStop.Name = "cboStop"
        Me.cboStop.Size = New System.Drawing.Size(87, 27)
        Me.cboStop.TabIndex = 9
        '
        'cboParity
        '
        Me.cboParity.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParity.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboParity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cboParity.Location = New System.Drawing.Point(315, 76)
        Me.cboParity.Name = "cboParity"
        Me.cboParity.Size = New System.Drawing.Size(87, 27)
        Me.cboParity.TabIndex = 7
        '
        'cboSpeed
        '
        Me.cboSpeed.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpeed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboSpeed.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cboSpeed.Location = New System.Drawing.Point(105, 76)
        Me.cboSpeed.Name = "cboSpeed"
        Me.cboSpeed.Size = New System.Drawing.Size(95, 27)
        Me.cboSpeed.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(237, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 19)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "停止位元 :"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(222, 80)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 19)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "同位元檢查 :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(237, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(76, 19)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "資料位元 :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(27, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 19)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "通訊速度 :"
        '
        'boxModbus
        '
        Me.boxModbus.Controls.Add(Me.rdoRCP1)
        Me.boxModbus.Controls.Add(Me.rdoRCP0)
        Me.boxModbus.Controls.Add(Me.txtMsgNo_addr)
        Me.boxModbus.Controls.Add(Me.Label34)
        Me.boxModbus.Controls.Add(Me.txtkeyNo_addr)
        Me.boxModbus.Controls.Add(Me.Label33)
        Me.boxModbus.Controls.Add(Me.Label26)
        Me.boxModbus.Controls.Add(Me.txtChat_len)
        Me.boxModbus.Controls.Add(Me.txtChat_addr)
        Me.boxModbus.Controls.Add(Me.Label27)
        Me.boxModbus.Controls.Add(Me.Label32)
        Me.boxModbus.Controls.Add(Me.Label25)
        Me.boxModbus.Controls.Add(Me.Label24)
        Me.boxModbus.Controls.Add(Me.Label23)
        Me.boxModbus.Controls.Add(Me.txtMB_Stop)
        Me.boxModbus.Controls.Add(Me.cboModbus_Data)
        Me.boxModbus.Controls.Add(Me.cboModbus_Parity)
        Me.boxModbus.Controls.Add(Me.cboModbus_Speed)
        Me.boxModbus.Controls.Add(Me.Label28)
        Me.boxModbus.Controls.Add(Me.Label29)
        Me.boxModbus.Controls.Add(Me.Label30)
        Me.boxModbus.Controls.Add(Me.Label31)
        Me.boxModbus.Controls.Add(Me.txtImg_len)
        Me.boxModbus.Controls.Add(Me.txtImg_addr)
        Me.boxModbus.Controls.Add(Me.txtMsg_len)
        Me.boxModbus.Controls.Add(Me.txtMsg_addr)
        Me.boxModbus.Controls.Add(Me.txtKey_len)
        Me.boxModbus.Controls.Add(Me.txtKey_addr)
        Me.boxModbus.Controls.Add(Me.txtComm_addr)
        Me.boxModbus.Controls.Add(Me.txtSend_addr)
        Me.boxModbus.Controls.Add(Me.txtStation)
        Me.boxModbus.Controls.Add(Me.Label22)
        Me.boxModbus.Controls.Add(Me.Label21)
        Me.boxModbus.Controls.Add(Me.Label20)
        Me.boxModbus.Controls.Add(Me.Label19)
        Me.boxModbus.Controls.Add(Me.Label18)
        Me.boxModbus.Controls.Add(Me.btnModbus)
        Me.boxModbus.Controls.Add(Me.Label2)
        Me.boxModbus.Controls.Add(Me.Label6)
        Me.boxModbus.Controls.Add(Me.Label8)
        Me.boxModbus.Controls.Add(Me.Label9)
        Me.boxModbus.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.boxModbus.Location = New System.Drawing.Point(493, 15)
        Me.boxModbus.Name = "boxModbus"
        Me.boxModbus.Size = New System.Drawing.Size(632, 430)
        Me.boxModbus.TabIndex = 10
        Me.boxModbus.TabStop = False
        Me.boxModbus.Text = "Modbus 參數"
        '
        'rdoRCP1
        '
        Me.rdoRCP1.AutoSize = True
        Me.rdoRCP1.Location = New System.Drawing.Point(485, 38)
        Me.rdoRCP1.Name = "rdoRCP1"
        Me.rdoRCP1.Size = New System.Drawing.Size(112, 23)
        Me.rdoRCP1.TabIndex = 40
        Me.rdoRCP1.TabStop = True
        Me.rdoRCP1.Text = "靜態(配方表)"
        Me.rdoRCP1.UseVisualStyleBackColor = True
        '
        'rdoRCP0
        '
        Me.rdoRCP0.AutoSize = True
        Me.rdoRCP0.Checked = True
        Me.rdoRCP0.Location = New System.Drawing.Point(342, 38)
        Me.rdoRCP0.Name = "rdoRCP0"
        Me.rdoRCP0.Size = New System.Drawing.Size(112, 23)
        Me.rdoRCP0.TabIndex = 39
        Me.rdoRCP0.TabStop = True
        Me.rdoRCP0.Text = "動態(暫存器)"
        Me.rdoRCP0.UseVisualStyleBackColor = True
        '
        'txtMsgNo_addr
        '
        Me.txtMsgNo_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsgNo_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMsgNo_addr.Location = New System.Drawing.Point(496, 113)
        Me.txtMsgNo_addr.MaxLength = 5
        Me.txtMsgNo_addr.Name = "txtMsgNo_addr"
        Me.txtMsgNo_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtMsgNo_addr.TabIndex = 38
        Me.txtMsgNo_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMsgNo_addr, "40001~49999")
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(338, 117)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(155, 19)
        Me.Label34.TabIndex = 37
        Me.Label34.Text = "訊息編號 暫存器位址 :"
        '
        'txtkeyNo_addr
        '
        Me.txtkeyNo_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtkeyNo_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtkeyNo_addr.Location = New System.Drawing.Point(496, 75)
        Me.txtkeyNo_addr.MaxLength = 5
        Me.txtkeyNo_addr.Name = "txtkeyNo_addr"
        Me.txtkeyNo_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtkeyNo_addr.TabIndex = 36
        Me.txtkeyNo_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtkeyNo_addr, "40001~49999")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(338, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(155, 19)
        Me.Label33.TabIndex = 35
        Me.Label33.Text = "權杖編號 暫存器位址 :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(264, 385)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(59, 15)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "(Unicode)"
        '
        'txtChat_len
        '
        Me.txtChat_len.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChat_len.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChat_len.Location = New System.Drawing.Point(196, 379)
        Me.txtChat_len.MaxLength = 2
        Me.txtChat_len.Name = "txtChat_len"
        Me.txtChat_len.Size = New System.Drawing.Size(66, 26)
        Me.txtChat_len.TabIndex = 33
        Me.txtChat_len.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtChat_len, "1~99")
        '
        'txtChat_addr
        '
        Me.txtChat_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChat_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtChat_addr.Location = New System.Drawing.Point(196, 341)
        Me.txtChat_addr.MaxLength = 5
        Me.txtChat_addr.Name = "txtChat_addr"
        Me.txtChat_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtChat_addr.TabIndex = 31
        Me.txtChat_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtChat_addr, "40001~49999")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(54, 383)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(139, 19)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "TG Chat ID 總字數 :"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(24, 345)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(169, 19)
        Me.Label32.TabIndex = 30
        Me.Label32.Text = "TG Chat ID 暫存器位址 :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(264, 233)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 15)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "(Unicode)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(264, 157)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 15)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "(Unicode)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(264, 309)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 15)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "(Unicode)"
        '
        'txtMB_Stop
        '
        Me.txtMB_Stop.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMB_Stop.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMB_Stop.Location = New System.Drawing.Point(496, 303)
        Me.txtMB_Stop.MaxLength = 2
        Me.txtMB_Stop.Name = "txtMB_Stop"
        Me.txtMB_Stop.ReadOnly = True
        Me.txtMB_Stop.Size = New System.Drawing.Size(67, 26)
        Me.txtMB_Stop.TabIndex = 10
        Me.txtMB_Stop.Text = "1"
        Me.txtMB_Stop.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboModbus_Data
        '
        Me.cboModbus_Data.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModbus_Data.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboModbus_Data.Items.AddRange(New Object() {"7", "8"})
        Me.cboModbus_Data.Location = New System.Drawing.Point(496, 226)
        Me.cboModbus_Data.Name = "cboModbus_Data"
        Me.cboModbus_Data.Size = New System.Drawing.Size(86, 27)
        Me.cboModbus_Data.TabIndex = 6
        '
        'cboModbus_Parity
        '
        Me.cboModbus_Parity.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModbus_Parity.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboModbus_Parity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cboModbus_Parity.Location = New System.Drawing.Point(496, 265)
        Me.cboModbus_Parity.Name = "cboModbus_Parity"
        Me.cboModbus_Parity.Size = New System.Drawing.Size(86, 27)
        Me.cboModbus_Parity.TabIndex = 8
        '
        'cboModbus_Speed
        '
        Me.cboModbus_Speed.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboModbus_Speed.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cboModbus_Speed.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.cboModbus_Speed.Location = New System.Drawing.Point(496, 189)
        Me.cboModbus_Speed.Name = "cboModbus_Speed"
        Me.cboModbus_Speed.Size = New System.Drawing.Size(86, 27)
        Me.cboModbus_Speed.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(417, 306)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(76, 19)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "停止位元 :"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(402, 269)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 19)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "同位元檢查 :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(417, 230)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(76, 19)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "資料位元 :"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(417, 193)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 19)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "傳輸速度 :"
        '
        'txtImg_len
        '
        Me.txtImg_len.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImg_len.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtImg_len.Location = New System.Drawing.Point(196, 303)
        Me.txtImg_len.MaxLength = 2
        Me.txtImg_len.Name = "txtImg_len"
        Me.txtImg_len.Size = New System.Drawing.Size(66, 26)
        Me.txtImg_len.TabIndex = 26
        Me.txtImg_len.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtImg_len, "1~99")
        '
        'txtImg_addr
        '
        Me.txtImg_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImg_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtImg_addr.Location = New System.Drawing.Point(196, 265)
        Me.txtImg_addr.MaxLength = 5
        Me.txtImg_addr.Name = "txtImg_addr"
        Me.txtImg_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtImg_addr.TabIndex = 24
        Me.txtImg_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtImg_addr, "40001~49999")
        '
        'txtMsg_len
        '
        Me.txtMsg_len.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg_len.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMsg_len.Location = New System.Drawing.Point(196, 227)
        Me.txtMsg_len.MaxLength = 2
        Me.txtMsg_len.Name = "txtMsg_len"
        Me.txtMsg_len.Size = New System.Drawing.Size(66, 26)
        Me.txtMsg_len.TabIndex = 22
        Me.txtMsg_len.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMsg_len, "1~99")
        '
        'txtMsg_addr
        '
        Me.txtMsg_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtMsg_addr.Location = New System.Drawing.Point(196, 189)
        Me.txtMsg_addr.MaxLength = 5
        Me.txtMsg_addr.Name = "txtMsg_addr"
        Me.txtMsg_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtMsg_addr.TabIndex = 20
        Me.txtMsg_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMsg_addr, "40001~49999")
        '
        'txtKey_len
        '
        Me.txtKey_len.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey_len.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKey_len.Location = New System.Drawing.Point(196, 151)
        Me.txtKey_len.MaxLength = 2
        Me.txtKey_len.Name = "txtKey_len"
        Me.txtKey_len.Size = New System.Drawing.Size(66, 26)
        Me.txtKey_len.TabIndex = 18
        Me.txtKey_len.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtKey_len, "1~99")
        '
        'txtKey_addr
        '
        Me.txtKey_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKey_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKey_addr.Location = New System.Drawing.Point(196, 113)
        Me.txtKey_addr.MaxLength = 5
        Me.txtKey_addr.Name = "txtKey_addr"
        Me.txtKey_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtKey_addr.TabIndex = 16
        Me.txtKey_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtKey_addr, "40001~49999")
        '
        'txtComm_addr
        '
        Me.txtComm_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComm_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtComm_addr.Location = New System.Drawing.Point(196, 75)
        Me.txtComm_addr.MaxLength = 5
        Me.txtComm_addr.Name = "txtComm_addr"
        Me.txtComm_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtComm_addr.TabIndex = 14
        Me.txtComm_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtComm_addr, "40001~49999")
        '
        'txtSend_addr
        '
        Me.txtSend_addr.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSend_addr.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSend_addr.Location = New System.Drawing.Point(196, 37)
        Me.txtSend_addr.MaxLength = 5
        Me.txtSend_addr.Name = "txtSend_addr"
        Me.txtSend_addr.Size = New System.Drawing.Size(97, 26)
        Me.txtSend_addr.TabIndex = 12
        Me.txtSend_addr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtSend_addr, "40001~49999")
        '
        'txtStation
        '
        Me.txtStation.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStation.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtStation.Location = New System.Drawing.Point(496, 151)
        Me.txtStation.MaxLength = 3
        Me.txtStation.Name = "txtStation"
        Me.txtStation.Size = New System.Drawing.Size(59, 26)
        Me.txtStation.TabIndex = 2
        Me.txtStation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtStation, "1~255")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(68, 307)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(125, 19)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "圖片網址 總字數 :"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(38, 269)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(155, 19)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "圖片網址 暫存器位址 :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(68, 231)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(125, 19)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "訊息內容 總字數 :"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(38, 193)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(155, 19)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "訊息內容 暫存器位址 :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(46, 155)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(147, 19)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Token(權杖) 總字數 :"
        '
        'btnModbus
        '
        Me.btnModbus.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModbus.Location = New System.Drawing.Point(544, 373)
        Me.btnModbus.Name = "btnModbus"
        Me.btnModbus.Size = New System.Drawing.Size(64, 36)
        Me.btnModbus.TabIndex = 0
        Me.btnModbus.Text = "設定"
        Me.btnModbus.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 19)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Token(權杖) 暫存器位址 :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(170, 19)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "連線狀態 暫存器位址址 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(38, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 19)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "發送訊息 暫存器位址 :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(447, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 19)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "站號 :"
        '
        'btnMsg
        '
        Me.btnMsg.BackColor = System.Drawing.SystemColors.Control
        Me.btnMsg.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMsg.Image = CType(resources.GetObject("btnMsg.Image"), System.Drawing.Image)
        Me.btnMsg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMsg.Location = New System.Drawing.Point(788, 538)
        Me.btnMsg.Name = "btnMsg"
        Me.btnMsg.Padding = New System.Windows.Forms.Padding(5)
        Me.btnMsg.Size = New System.Drawing.Size(124, 48)
        Me.btnMsg.TabIndex = 7
        Me.btnMsg.Text = "編輯訊息"
        Me.btnMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMsg.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.SystemColors.Control
        Me.btnReset.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReset.Location = New System.Drawing.Point(613, 539)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Padding = New System.Windows.Forms.Padding(3)
        Me.btnReset.Size = New System.Drawing.Size(163, 48)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "恢復出廠預設值"
        Me.btnReset.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.BackColor = System.Drawing.SystemColors.Control
        Me.btnRun.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.Image = CType(resources.GetObject("btnRun.Image"), System.Drawing.Image)
        Me.btnRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRun.Location = New System.Drawing.Point(461, 473)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRun.Size = New System.Drawing.Size(140, 48)
        Me.btnRun.TabIndex = 2
        Me.btnRun.Text = "開啟通訊埠"
        Me.btnRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.SystemColors.Control
        Me.btnStop.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStop.Location = New System.Drawing.Point(461, 538)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Padding = New System.Windows.Forms.Padding(3)
        Me.btnStop.Size = New System.Drawing.Size(140, 48)
        Me.btnStop.TabIndex = 3
        Me.btnStop.Text = "關閉通訊埠"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.BackColor = System.Drawing.SystemColors.Control
        Me.btnRead.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRead.Image = CType(resources.GetObject("btnRead.Image"), System.Drawing.Image)
        Me.btnRead.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRead.Location = New System.Drawing.Point(613, 473)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Padding = New System.Windows.Forms.Padding(5)
        Me.btnRead.Size = New System.Drawing.Size(163, 48)
        Me.btnRead.TabIndex = 4
        Me.btnRead.Text = "讀取模組參數"
        Me.btnRead.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnToken
        '
        Me.btnToken.BackColor = System.Drawing.SystemColors.Control
        Me.btnToken.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToken.Image = CType(resources.GetObject("btnToken.Image"), System.Drawing.Image)
        Me.btnToken.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnToken.Location = New System.Drawing.Point(788, 473)
        Me.btnToken.Name = "btnToken"
        Me.btnToken.Padding = New System.Windows.Forms.Padding(5)
        Me.btnToken.Size = New System.Drawing.Size(124, 48)
        Me.btnToken.TabIndex = 6
        Me.btnToken.Text = "編輯權杖"
        Me.btnToken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnToken.UseVisualStyleBackColor = True
        '
        'btnInput
        '
        Me.btnInput.BackColor = System.Drawing.SystemColors.Control
        Me.btnInput.Enabled = False
        Me.btnInput.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInput.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInput.Location = New System.Drawing.Point(924, 473)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Padding = New System.Windows.Forms.Padding(5)
        Me.btnInput.Size = New System.Drawing.Size(92, 48)
        Me.btnInput.TabIndex = 11
        Me.btnInput.Text = "輸入模組"
        Me.btnInput.UseVisualStyleBackColor = True
        '
        'btnTest
        '
        Me.btnTest.BackColor = System.Drawing.SystemColors.Control
        Me.btnTest.Font = New System.Drawing.Font("微軟正黑體", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTest.Image = CType(resources.GetObject("btnTest.Image"), System.Drawing.Image)
        Me.btnTest.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTest.Location = New System.Drawing.Point(924, 539)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Padding = New System.Windows.Forms.Padding(5)
        Me.btnTest.Size = New System.Drawing.Size(92, 48)
        Me.btnTest.TabIndex = 12
        Me.btnTest.Text = "測試"
        Me.btnTest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTest.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1145, 603)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.btnInput)
        Me.Controls.Add(Me.btnToken)
        Me.Controls.Add(Me.btnMsg)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.boxModbus)
        Me.Controls.Add(Me.boxCOM)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.boxNet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Text = "RALVOZO-MBS 參數設定"
        Me.boxNet.ResumeLayout(False)
        Me.boxNet.PerformLayout()
        Me.boxCOM.ResumeLayout(False)
        Me.boxCOM.PerformLayout()
        Me.boxModbus.ResumeLayout(False)
        Me.boxModbus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cboCom As ComboBox
    Friend WithEvents boxNet As GroupBox
    Friend WithEvents btnNET As Button
    Friend WithEvents txtWifi_ssid As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnExit As Button
    Friend WithEvents btnAbout As Button
    Friend WithEvents txtWifi_PW As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents txtDNS2 As TextBox
    Friend WithEvents txtDNS1 As TextBox
    Friend WithEvents txtGateway As TextBox
    Friend WithEvents txtMask As TextBox
    Friend WithEvents txtIP As TextBox
    Friend WithEvents chkDHCP As CheckBox
    Friend WithEvents boxCOM As GroupBox
    Friend WithEvents cboStop As ComboBox
    Friend WithEvents cboParity As ComboBox
    Friend WithEvents cboSpeed As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents cboData As ComboBox
    Friend WithEvents boxModbus As GroupBox
    Friend WithEvents txtImg_len As TextBox
    Friend WithEvents txtImg_addr As TextBox
    Friend WithEvents txtMsg_len As TextBox
    Friend WithEvents txtMsg_addr As TextBox
    Friend WithEvents txtKey_len As TextBox
    Friend WithEvents txtKey_addr As TextBox
    Friend WithEvents txtComm_addr As TextBox
    Friend WithEvents txtSend_addr As TextBox
    Friend WithEvents txtStation As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents btnModbus As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtHttp_Port As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cboModbus_Data As ComboBox
    Friend WithEvents cboModbus_Parity As ComboBox
    Friend WithEvents cboModbus_Speed As ComboBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents txtMB_Stop As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnWeb As Button
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents txtChat_len As TextBox
    Friend WithEvents txtChat_addr As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents btnMsg As Button
    Friend WithEvents btnReset As Button
    Friend WithEvents btnRun As Button
    Friend WithEvents btnStop As Button
    Friend WithEvents btnRead As Button
    Friend WithEvents rdoRCP1 As RadioButton
    Friend WithEvents rdoRCP0 As RadioButton
    Friend WithEvents txtMsgNo_addr As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtkeyNo_addr As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents btnToken As Button
    Friend WithEvents cboTime As ComboBox
    Friend WithEvents Label35 As Label
    Friend WithEvents btnInput As Button
    Friend WithEvents btnTest As Button
End Class
