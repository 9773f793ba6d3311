' Provides a dialog that sends a token and a message through the serial device. It preloads the
' last values from Main.test_Key and Main.test_Msg, and saves the trimmed edits back to them when
' Send is pressed. The values are then checked and framed as an AT+TEST command. The command goes
' out through Module1's Send, and the outcome is reported in a message box.
Imports System.Text

Public Class Test

    Private Sub Test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Places the dialog 150 pixels right of and below the Main form.
        Me.Left = Main.Left + 150
        Me.Top = Main.Top + 150
        txtKey.Text = Main.test_Key
        txtMsg.Text = Main.test_Msg

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Dim Cvs As String
        Dim Bins As Byte()

        Try
            Main.test_Key = txtKey.Text.Trim
            Main.test_Msg = txtMsg.Text.Trim

            If Main.test_Key = "" Then
                MessageBox.Show("沒有『權杖』資料 !!", "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If Main.test_Msg = "" Then
                MessageBox.Show("沒有『訊息』資料 !!", "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Bins = Encoding.UTF8.GetBytes(txtMsg.Text.Trim)
            ' The limit counts UTF-8 bytes, not characters. For example, 70 CJK characters at 3
            ' bytes each make 210 bytes and are rejected.
            If Bins.Length > 200 Then
                MessageBox.Show("『訊息』轉 UTF-8 不可以超出 200 個字元 !!", "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The command sits on its own line, followed by the key and message separated by a
            ' comma, with each line ending in CRLF.
            Cvs = "AT+TEST" + vbCrLf _
                + Main.test_Key + "," + Main.test_Msg + vbCrLf
            Bins = Encoding.UTF8.GetBytes(Cvs)

            ' Waits up to 1000 ms, with a 10 ms settle pause plus the value in cboTime.
            Cvs = Send(Bins, 1000, 10)
            If Cvs.Length > 0 Then
                ' Only a reply of exactly "OK" followed by CRLF counts as success.
                If Cvs <> "OK" + vbCrLf Then
                    MessageBox.Show("通訊回應不正確 !!", "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                MessageBox.Show("通訊愈時 !!", "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            MessageBox.Show("LINE 發送完成 !!", "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "LINE 發送", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
