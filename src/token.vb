''' <summary>
''' Lets the user view and change ten numbered key slots on a module reached over the Rs232 serial
''' port, with a grid showing each slot number and its token. Read sends an AT+KEYn? query for each
''' slot and fills the grid. Write and Clear send AT+KEYn= commands, where grid row n-1 goes to slot
''' n. Export and Import move the token column to and from a text file with one token per line.
''' Device exchanges go through SendStr and open the port when needed. Each loop stops at the first
''' wrong or empty reply, so the grid or module may be left partly updated.
''' </summary>
Public Class token

    Private Sub token_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Places the form at a fixed offset from the Main form's position.
        Me.Left = Main.Left + 200
        Me.Top = Main.Top + 70

        Dim No As Byte

        ' Starts with ten numbered rows and empty tokens, matching the ten slots that Read and
        ' Clear address.
        For No = 1 To 10
            Grid.Rows.Add(No, "")
        Next

        Bar.Visible = False

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Try

            If Rs232.IsOpen = False Then Rs232.Open()

            ' The grid is emptied before the first query, so an aborted read leaves only the rows
            ' already fetched.
            Grid.Rows.Clear()

            Dim Rtn As String
            Dim Token As String

            For i = 1 To 10

                ' Builds a query for slot i, for example AT+KEY3? followed by CRLF. An empty reply
                ' is treated as no answer.
                Rtn = SendStr("AT+KEY" & i & "?" & vbCrLf, 1000, 10)

                If Rtn.Length > 0 Then
                    ' A valid reply starts with OK and CRLF, which is four characters. A reply
                    ' shorter than four characters makes Substring throw, and the Catch below
                    ' reports it.
                    If Rtn.Substring(0, 4) = "OK" & vbCrLf Then
                        ' Removes the four leading characters and the last two. For example, OK
                        ' CRLF ABC CRLF has length 9, so Substring(4, 3) gives ABC.
                        Token = Rtn.Substring(4, Rtn.Length - 6)
                        Grid.Rows.Add(i, Token)
                    Else
                        MessageBox.Show("通訊回應不正確 !!", "讀取權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("通訊愈時 !!", "讀取權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

            Next

            MessageBox.Show("讀取權杖完畢 !!", "讀取權杖", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            MessageBox.Show(ex.Message, "讀取權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click

        Dim Str As String = Nothing

        Try

            If MsgBox("全部【權杖】將寫入模組 !!", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "權杖寫入") = vbYes Then

                If Rs232.IsOpen = False Then Rs232.Open()

                Bar.Value = 0
                Bar.Visible = True

                ' Goes through however many rows the grid holds, not a fixed ten, so after an
                ' import with fewer lines only those slots are written.
                For i = 1 To Grid.RowCount

                    Bar.Value = i

                    ' Sends the token from row i-1 to slot i, for example AT+KEY1=value followed
                    ' by CRLF for the first row.
                    Str = SendStr("AT+KEY" & i & "=" & Grid.Rows(i - 1).Cells("dgvToken").Value.ToString() & vbCrLf, 1000, 10)

                    If Str.Length > 0 Then
                        ' A write succeeds only if the reply is exactly OK followed by CRLF.
                        If Str <> "OK" & vbCrLf Then
                            Bar.Visible = False
                            MessageBox.Show("通訊回應不正確 !!", "寫入權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        Bar.Visible = False
                        MessageBox.Show("通訊愈時 !!", "寫入權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                Next

                Bar.Visible = False

                MessageBox.Show("權杖" & Grid.RowCount.ToString() & "筆寫入完畢 !!", "寫入權杖", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            Bar.Visible = False
            MessageBox.Show(ex.Message, "寫入權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        Dim Str As String = Nothing

        Try

            If MsgBox("清除模組所有權杖 !!", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "清除權杖") = vbYes Then

                If Rs232.IsOpen = False Then Rs232.Open()

                ' Joins every token with CRLF between them and no line break after the last, so
                ' the result matches the Export format and can be loaded back with Import.
                For i = 0 To (Grid.RowCount - 1)
                    If i = (Grid.RowCount - 1) Then
                        Str = Str & Grid.Rows(i).Cells("dgvToken").Value.ToString()
                    Else
                        Str = Str & Grid.Rows(i).Cells("dgvToken").Value.ToString & vbCrLf
                    End If
                Next

                ' Saves the current tokens to Token.bak in the working directory before anything
                ' is erased.
                IO.File.WriteAllText("Token.bak", Str)

                Bar.Value = 0
                Bar.Visible = True

                ' Clears all ten slots on the module, even if the grid has fewer rows.
                For i = 1 To 10

                    Bar.Value = i

                    ' Only blanks grid cells that exist. Slots beyond the row count are still
                    ' cleared on the module.
                    If i <= Grid.RowCount Then
                        Grid.Rows(i - 1).Cells("dgvToken").Value = ""
                    End If

                    ' Str is reused here for the device reply. Sending an empty value after the
                    ' equals sign clears slot i.
                    Str = SendStr("AT+KEY" & i & "=" & vbCrLf, 1000, 10)

                    If Str.Length > 0 Then
                        If Str <> "OK" & vbCrLf Then
                            Bar.Visible = False
                            MessageBox.Show("通訊回應不正確 !!", "清除權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    Else
                        Bar.Visible = False
                        MessageBox.Show("通訊愈時 !!", "清除權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                Next

                Bar.Visible = False

                MessageBox.Show("權杖清除完畢 !!", "清除權杖", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            Bar.Visible = False
            MessageBox.Show(ex.Message, "清除權杖", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

        Try

            SaveAsDialog.Title = "另存新檔"
            SaveAsDialog.FileName = "Token"
            SaveAsDialog.Filter = "txt files (*.txt)|*.txt"

            If SaveAsDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Dim i As Integer
                Dim Str As String = ""

                ' Uses the same joining as the Token.bak backup, with one token per line and no
                ' line break at the end.
                For i = 0 To (Grid.RowCount - 1)
                    If i = (Grid.RowCount - 1) Then
                        Str = Str & Grid.Rows(i).Cells("dgvToken").Value.ToString()
                    Else
                        Str = Str & Grid.Rows(i).Cells("dgvToken").Value.ToString & vbCrLf
                    End If
                Next

                IO.File.WriteAllText(SaveAsDialog.FileName, Str)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "匯出存檔錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click

        Dim Str As IO.Stream = Nothing
        Dim OpenFile As New System.Windows.Forms.OpenFileDialog()
        Dim i As Integer

        OpenFile.Filter = "txt files (*.txt)|*.txt"
        OpenFile.RestoreDirectory = True

        Try

            If OpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Str = OpenFile.OpenFile()

                If Str IsNot Nothing Then

                    Dim ioFile As New IO.StreamReader(Str)

                    ' Replaces the whole grid with the file's lines, numbering rows from 1 in file
                    ' order.
                    Grid.Rows.Clear()

                    Do While ioFile.Peek() >= 0

                        i += 1
                        ' An eleventh line stops the import after closing the reader. The first
                        ' ten rows that were already added stay in the grid.
                        If i > 10 Then
                            ioFile.Close()
                            MessageBox.Show("匯入權杖，不可以超過10筆 !!", "匯入檔案", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If

                        ' Each line becomes one token as read, so a blank line becomes an empty
                        ' token for that slot.
                        Grid.Rows.Add(i, ioFile.ReadLine())
                    Loop

                    ioFile.Close()

                    MessageBox.Show("匯入權杖" & Grid.RowCount.ToString() & "筆 !!", "匯入檔案", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "匯入檔案錯誤", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End Try

    End Sub

End Class
