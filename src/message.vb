' Edits a table of up to 100 numbered messages and moves them between the grid, text files and a
' device on the serial port Rs232. Reading, writing and clearing each send one AT+MSG command per
' message number through Send or SendStr, and go on only after a reply of exactly "OK" plus CRLF;
' the first wrong or empty reply ends the run. The three share rsStop, the progress bar and the
' Stop button. Each opens the port if needed, resets the flag, shows the bar and button, and hides
' them again whenever it ends after showing them. Import and export turn the grid into and from
' one text line per message.
Imports System.IO
Imports System.Text

Public Class message

    ''' <summary>
    ''' Set by the Stop button and read by the read, write and clear loops before each command,
    ''' which then clear it and quit.
    ''' </summary>
    Public rsStop As Boolean

    Private Sub message_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Places the form at a fixed offset from the Main form's top-left corner.
        Me.Left = Main.Left + 50
        Me.Top = Main.Top + 30
        ' Fills the grid with 100 numbered blank rows, so a write or export right after opening
        ' sends 100 empty messages.
        For No As Byte = 1 To 100
            Grid.Rows.Add(No, "")
        Next
        Bar.Visible = False
        btnStop.Visible = False
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Dim str1, str2 As String

        Try
            If Rs232.IsOpen = False Then                        '是否有連線 
                Rs232.Open()                                '開啟串列傳口
            End If
            ' The grid is emptied before reading, so a stop or error part-way leaves only the rows
            ' already read.
            Grid.Rows.Clear()
            Bar.Value = 0
            Bar.Visible = True
            rsStop = False
            btnStop.Visible = True
            btnStop.Focus()
            For No As Integer = 1 To 100
                ' Stop is checked only between commands. Read, write and clear each reset the
                ' flag as they start, so a Stop left over from an earlier run does not end this one.
                If rsStop = True Then
                    rsStop = False
                    Bar.Visible = False
                    btnStop.Visible = False
                    Exit Sub
                End If
                Bar.Value = No
                ' The query is built per number, for example "AT+MSG7?" plus CRLF, and encoded
                ' with the system default code page, while writes use UTF-8.
                str1 = "AT+MSG" & No & "?" & vbCrLf
                str1 = Send(Encoding.Default.GetBytes(str1), 1000, 10)
                ' An empty returned string is handled as no answer and reported with the second
                ' error message.
                If str1.Length > 0 Then
                    ' The reply must start with the four characters "OK" and CRLF; a reply shorter
                    ' than four characters makes Substring throw, and the Catch below reports it.
                    If str1.Substring(0, 4) = "OK" & vbCrLf Then
                        ' Drops the four-character prefix and the last two characters: "OK" CRLF
                        ' "Hello" CRLF has length 11, so Substring(4, 5) gives "Hello". A reply of
                        ' four or five characters gives a negative length and goes to the Catch.
                        str2 = str1.Substring(4, str1.Length - 6)
                        Grid.Rows.Add(No, str2)
                    Else
                        Bar.Visible = False
                        btnStop.Visible = False
                        MessageBox.Show("通訊回應不正確 !!", "讀取訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    Bar.Visible = False
                    btnStop.Visible = False
                    MessageBox.Show("通訊愈時 !!", "讀取訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
            Bar.Visible = False
            btnStop.Visible = False
            MessageBox.Show("讀取訊息完畢 !!", "讀取訊息", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Bar.Visible = False
            btnStop.Visible = False
            MessageBox.Show(ex.Message, "讀取訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click

        Dim str1 As String = Nothing

        Try
            If MsgBox("全部【訊息】將寫入模組 !!", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "訊息寫入") = MsgBoxResult.Yes Then
                If Rs232.IsOpen = False Then                        '是否有連線 
                    Rs232.Open()                                '開啟串列傳口
                End If
                ' Checks every row before any command is sent, so one over-long message stops the
                ' whole write with nothing changed on the device.
                For i As Integer = 0 To Grid.RowCount - 1
                    str1 = Grid.Rows(i).Cells("dgvMsg").Value.ToString
                    ' The limit is on UTF-8 bytes, not characters: 70 Chinese characters at three
                    ' bytes each make 210 bytes and are rejected.
                    If Encoding.UTF8.GetBytes(str1).Length > 200 Then
                        MessageBox.Show("『訊息 " & i + 1 & "』轉 UTF-8 不可以超出 200 個字元 !!", "寫入訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next
                Bar.Value = 0
                Bar.Visible = True
                rsStop = False
                btnStop.Visible = True
                btnStop.Focus()
                ' Message numbers start at 1 while grid rows start at 0, hence row i - 1 for
                ' command number i.
                For i As Integer = 1 To Grid.RowCount
                    If rsStop = True Then
                        rsStop = False
                        Bar.Visible = False
                        btnStop.Visible = False
                        ' Reports i, the number that had not yet been sent; rows before it are
                        ' already on the device.
                        MessageBox.Show("訊息在第" & i & "筆中止 !!", "寫入訊息", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                    Bar.Value = i
                    str1 = "AT+MSG" & i & "=" & Grid.Rows(i - 1).Cells("dgvMsg").Value.ToString & vbCrLf
                    str1 = Send(Encoding.UTF8.GetBytes(str1), 1000, 10)
                    If str1.Length > 0 Then
                        ' On a write only the exact reply "OK" plus CRLF counts; anything else
                        ' ends the run.
                        If str1 = "OK" & vbCrLf Then
                        Else
                            Bar.Visible = False
                            btnStop.Visible = False
                            MessageBox.Show("通訊回應不正確 !!", "寫入訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        Bar.Visible = False
                        btnStop.Visible = False
                        MessageBox.Show("通訊愈時 !!", "寫入訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next
                Bar.Visible = False
                btnStop.Visible = False
                MessageBox.Show("訊息" & Grid.RowCount.ToString & "筆寫入完畢 !!", "寫入訊息", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Bar.Visible = False
            btnStop.Visible = False
            MessageBox.Show(ex.Message, "寫入訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Dim str1 As String = Nothing

        Try
            If MsgBox("清除模組所有訊息 !!", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "清除訊息") = MsgBoxResult.Yes Then
                If Rs232.IsOpen = False Then                        '是否有連線 
                    Rs232.Open()                                '開啟串列傳口
                End If
                ' Joins the rows with CRLF between them and none after the last, the same layout
                ' that export writes and import reads back.
                For i As Integer = 0 To Grid.RowCount - 1
                    If i = Grid.RowCount - 1 Then
                        str1 = str1 & Grid.Rows(i).Cells("dgvMsg").Value.ToString
                    Else
                        str1 = str1 & Grid.Rows(i).Cells("dgvMsg").Value.ToString & vbCrLf
                    End If
                Next
                ' Saves the current messages to Message.bak in the working directory before
                ' anything is erased, overwriting any earlier backup.
                File.WriteAllText("Message.bak", str1)
                Bar.Value = 0
                Bar.Visible = True
                rsStop = False
                btnStop.Visible = True
                btnStop.Focus()
                ' Always clears all 100 numbers on the device, whatever the grid holds.
                For i As Integer = 1 To 100
                    If rsStop = True Then
                        rsStop = False
                        Bar.Visible = False
                        btnStop.Visible = False
                        Exit Sub
                    End If
                    Bar.Value = i
                    ' Only rows that exist are blanked, and each one is blanked before its command
                    ' is sent, so a failure leaves that row already empty in the grid.
                    If i <= Grid.RowCount Then
                        Grid.Rows(i - 1).Cells("dgvMsg").Value = ""
                    End If
                    ' An empty value after "=" clears the message; this text goes to SendStr as a
                    ' string rather than as encoded bytes.
                    str1 = "AT+MSG" & i & "=" & vbCrLf
                    str1 = SendStr(str1, 1000, 10)
                    If str1.Length > 0 Then
                        If str1 = "OK" & vbCrLf Then
                        Else
                            Bar.Visible = False
                            btnStop.Visible = False
                            MessageBox.Show("通訊回應不正確 !!", "清除訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        Bar.Visible = False
                        btnStop.Visible = False
                        MessageBox.Show("通訊愈時 !!", "清除訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Next
                Bar.Visible = False
                btnStop.Visible = False
                MessageBox.Show("訊息清除完畢 !!", "清除訊息", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Bar.Visible = False
            btnStop.Visible = False
            MessageBox.Show(ex.Message, "清除訊息", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Dim str1 As String

        Try
            SaveAsDialog.Title = "另存新檔"
            SaveAsDialog.FileName = "Message"
            SaveAsDialog.Filter = "txt files (*.txt)|*.txt"
            If SaveAsDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                str1 = ""
                ' Same joining as the clear backup: a grid of rows "A" and "B" is written as "A",
                ' CRLF, "B".
                For i As Integer = 0 To Grid.RowCount - 1
                    If i = Grid.RowCount - 1 Then
                        str1 = str1 & Grid.Rows(i).Cells("dgvMsg").Value.ToString
                    Else
                        str1 = str1 & Grid.Rows(i).Cells("dgvMsg").Value.ToString & vbCrLf
                    End If
                Next
                File.WriteAllText(SaveAsDialog.FileName, str1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "匯出存檔錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Dim myStream As Stream = Nothing
        Dim dlgOpen As New System.Windows.Forms.OpenFileDialog()

        dlgOpen.Filter = "txt files (*.txt)|*.txt"
        dlgOpen.RestoreDirectory = True
        Dim no As Integer
        Try
            If dlgOpen.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                myStream = dlgOpen.OpenFile()
                If (myStream IsNot Nothing) Then
                    Dim sr As New StreamReader(myStream)
                    ' The grid is cleared before reading, so a file with more than 100 lines
                    ' leaves its first 100 lines loaded when the error is shown.
                    Grid.Rows.Clear()
                    ' Peek returns -1 at end of stream; an empty file ends with zero rows and a
                    ' count of 0.
                    While sr.Peek >= 0
                        no += 1
                        If no > 100 Then
                            sr.Close()
                            MessageBox.Show("匯入訊息，不可以超過100筆 !!", "匯入檔案", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                        ' Each line becomes one row, numbered by its position in the file.
                        Grid.Rows.Add(no, sr.ReadLine())
                    End While
                    sr.Close()
                    MessageBox.Show("匯入訊息" & Grid.RowCount.ToString & "筆 !!", "匯入檔案", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "匯入檔案錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        ' Only raises the flag; the running loop stops before its next command.
        rsStop = True
    End Sub

End Class
