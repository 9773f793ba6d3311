Imports System.IO
Imports Xunit

Public Class TestSendTests
    Inherits Driver

    ''' <summary>What the module stand-in would have sent, as stubs/module.sh logs it.</summary>
    Private Shared ReadOnly Sent As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/bin/module.log")

    Private Function Send(ByVal f As Test, ByVal key As String, ByVal msg As String) As List(Of String)
        Ui(Sub()
               f.txtKey.Text = key
               f.txtMsg.Text = msg
           End Sub)
        Return Press(f.btnSend)
    End Function

    <Fact>
    Sub SendsTokenAndMessageAndShowsThemNextTime()
        OpenPort()
        Dim key = "key" & Environment.TickCount
        Dim f = Open(Of Test)(Main.btnTest)
        Assert.Equal({"LINE 發送完成 !!"}, Send(f, " " & key & " ", "測試 hello"))
        Assert.EndsWith(key & ": 測試 hello", File.ReadAllLines(Sent).Last())
        Press(f.btnExit)
        Dim closed = f
        f = Open(Of Test)(Main.btnTest)
        Assert.True(closed.IsDisposed)
        Assert.Equal(key & "|測試 hello", Ui(Function() f.txtKey.Text & "|" & f.txtMsg.Text))
    End Sub

    <Fact>
    Sub EmptyOrTooLongInputIsRefused()
        OpenPort()
        Dim f = Open(Of Test)(Main.btnTest)
        Dim longest = New String("字"c, 66) & "aa"
        Assert.Equal({"沒有『權杖』資料 !!"}, Send(f, " ", "m"))
        Assert.Equal({"沒有『訊息』資料 !!"}, Send(f, "k", " "))
        Assert.Equal({"『訊息』轉 UTF-8 不可以超出 200 個字元 !!"}, Send(f, "k", longest & "b"))
        Assert.Equal({"LINE 發送完成 !!"}, Send(f, "k", longest))
    End Sub

    <Fact>
    Sub SendReportsATimeoutAndAnIncorrectReply()
        OpenPort(Silent)
        Dim f = Open(Of Test)(Main.btnTest)
        Assert.Equal({"通訊愈時 !!"}, Send(f, "k", "m"))
        Press(f.btnExit)
        Press(Main.btnStop)
        OpenPort(Echo)
        Assert.Equal({"通訊回應不正確 !!"}, Send(Open(Of Test)(Main.btnTest), "k", "m"))
    End Sub

End Class
