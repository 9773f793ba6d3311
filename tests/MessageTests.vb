Imports System.IO
Imports Xunit

Public Class MessageTests
    Inherits Driver

    Private Function Editor(Optional ByVal line As String = Port) As message
        Return OpenEditor(Of message)(Main.btnMsg, line)
    End Function

    Private Sub Fill(ByVal f As message, ByVal ParamArray texts() As String)
        Ui(Sub()
               For i = 0 To f.Grid.RowCount - 1
                   f.Grid.Rows(i).Cells("dgvMsg").Value = If(i < texts.Length, texts(i), "訊息" & (i + 1))
               Next
           End Sub)
    End Sub

    <Fact>
    Sub MessagesWrittenAreReadBackAndClearedWithABackup()
        Dim f = Editor()
        Fill(f)
        Dim written = Cells(f.Grid)
        Assert.Equal({"全部【訊息】將寫入模組 !!", "訊息100筆寫入完畢 !!"}, Press(f.btnWrite))
        Ui(Sub() f.Grid.Rows.Clear())
        Assert.Equal({"讀取訊息完畢 !!"}, Press(f.btnRead))
        Assert.Equal(written, Cells(f.Grid))
        Assert.True(Drawn(f.Grid, 0, 1) AndAlso Drawn(f.Grid, 1, 1), "編號 2 and 訊息2 are not drawn")

        Assert.Equal({"清除模組所有訊息 !!", "訊息清除完畢 !!"}, Press(f.btnClear))
        Assert.Equal(String.Join(vbCrLf, written), File.ReadAllText("Message.bak"))
        Press(f.btnRead)
        Assert.All(Cells(f.Grid), Sub(r) Assert.Equal("", r))
    End Sub

    <Fact>
    Sub WriteRefusesAMessageOver200Utf8Bytes()
        Dim f = Editor()
        Dim longest = New String("字"c, 66) & "aa"
        Fill(f, longest, longest & "b")
        Assert.Equal({"全部【訊息】將寫入模組 !!", "『訊息 2』轉 UTF-8 不可以超出 200 個字元 !!"}, Press(f.btnWrite))
        Fill(f, longest)
        Assert.Equal("訊息100筆寫入完畢 !!", Press(f.btnWrite).Last())
        Press(f.btnRead)
        Assert.Equal(longest, Cells(f.Grid)(0))
    End Sub

    <Fact>
    Sub StopEndsARead()
        Dim f = Editor()
        Dim reading = Begin(f.btnRead)
        Do While Ui(Function() f.Grid.RowCount) < 3
            Threading.Thread.Sleep(20)
        Loop
        Press(f.btnStop)
        Assert.Empty(Finish(reading))
        Assert.InRange(Ui(Function() f.Grid.RowCount), 3, 99)
    End Sub

    <Fact>
    Sub ImportTakesAtMostAHundredMessages()
        Dim f = Editor()
        Assert.Equal({"匯入訊息，不可以超過100筆 !!"}, Press(f.btnImport, TextFile(Enumerable.Range(1, 101).Select(Function(i) "m" & i).ToArray())))
        Assert.Equal(100, Ui(Function() f.Grid.RowCount))
    End Sub

    <Fact>
    Sub ExportThenImportGivesTheSameRows()
        Dim f = Editor()
        Fill(f, "第一", "second")
        Dim exported = Cells(f.Grid)
        Dim file = IO.Path.GetTempFileName() & ".txt"
        Press(f.btnExport, file)
        Ui(Sub() f.Grid.Rows.Clear())
        Assert.Equal({"匯入訊息100筆 !!"}, Press(f.btnImport, file))
        Assert.Equal(exported, Cells(f.Grid))
    End Sub

    <Fact>
    Sub ReadReportsATimeout()
        Assert.Equal({"通訊愈時 !!"}, Press(Editor(Silent).btnRead))
    End Sub

    <Fact>
    Sub ReadReportsAnIncorrectReply()
        Assert.Equal({"通訊回應不正確 !!"}, Press(Editor(Echo).btnRead))
    End Sub

End Class
