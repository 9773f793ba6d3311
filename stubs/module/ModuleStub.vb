' Stand-in for the RALVOZO-MBS gateway module (a device), not part of the program. socat joins its
' standard input and output to one end of a pseudo-terminal pair (see ../module.sh); it answers the
' AT commands that OBRAVEL sends and keeps what is written to it until AT+RST. AT+TEST prints the
' token and message it would send on standard error.
Imports System.Collections.Generic
Imports System.Text
Imports System.Text.RegularExpressions

Module ModuleStub

    ' The AT+LIST fields, in the order Main.readData reads them.
    Private list() As String
    Private keys(9) As String
    Private msgs(99) As String

    Private Sub Factory()
        list = Split("RALVOZO,12345678,1,192.168.1.100,192.168.1.1,255.255.255.0,192.168.1.200,192.168.1.1,255.255.255.0,168.95.1.1,8.8.8.8,80,1,4,8,n,40001,40002,40003,20,40023,50,40073,50,40123,20,40143,40144,0", ",")
        For i = 0 To 9
            keys(i) = ""
        Next
        For i = 0 To 99
            msgs(i) = ""
        Next
    End Sub

    Sub Main()
        Dim input = Console.OpenStandardInput()
        Dim output = Console.OpenStandardOutput()
        Dim line As New List(Of Byte)
        Dim command As String = Nothing ' AT+NET, AT+MODBUS or AT+TEST while its data line is due

        Factory()
        Dim b = input.ReadByte()
        Do While b >= 0
            If b <> 10 Then
                line.Add(CByte(b))
            Else
                Dim text = Encoding.UTF8.GetString(line.ToArray()).TrimEnd(ChrW(13))
                line.Clear()
                Dim reply As String
                If command IsNot Nothing Then
                    reply = Answer(command, text)
                    command = Nothing
                ElseIf text = "AT+NET" Or text = "AT+MODBUS" Or text = "AT+TEST" Then
                    command = text
                    reply = Nothing
                Else
                    reply = Answer(text, Nothing)
                End If
                If reply IsNot Nothing Then
                    Dim bytes = Encoding.UTF8.GetBytes(reply & vbCrLf)
                    output.Write(bytes, 0, bytes.Length)
                    output.Flush()
                End If
            End If
            b = input.ReadByte()
        Loop
    End Sub

    Private Function Answer(ByVal command As String, ByVal data As String) As String
        Dim f() As String = If(data Is Nothing, Nothing, Split(data, ","))

        Select Case command
            Case "AT"
                Return "OK"
            Case "AT+LIST"
                Return "OK" & vbCrLf & Join(list, ",")
            Case "AT+RST"
                Factory()
                Return "OK"
            Case "AT+NET"
                ' SSID, password, DHCP, address, gateway, mask, DNS 1, DNS 2, web port. The three
                ' addresses go to the set that the DHCP flag picks, as Main.dhcp shows them.
                If f.Length <> 9 OrElse (f(2) <> "0" And f(2) <> "1") Then Return "ERROR"
                Dim at = If(f(2) = "1", 3, 6)
                For i = 0 To 2
                    list(i) = f(i)
                    list(at + i) = f(3 + i)
                    list(9 + i) = f(6 + i)
                Next
                Return "OK"
            Case "AT+MODBUS"
                ' Station to TG Chat ID length, then the mode flag, then the two number addresses;
                ' AT+LIST gives the flag after them.
                If f.Length <> 17 OrElse (f(14) <> "0" And f(14) <> "1") Then Return "ERROR"
                For i = 0 To 13
                    list(12 + i) = f(i)
                Next
                list(26) = f(15)
                list(27) = f(16)
                list(28) = f(14)
                Return "OK"
            Case "AT+TEST"
                Dim i = data.IndexOf(","c)
                If i < 1 Then Return "ERROR"
                Console.Error.WriteLine("AT+TEST would send with token " & data.Substring(0, i) & ": " & data.Substring(i + 1))
                Return "OK"
        End Select

        ' AT+KEY<n>? and AT+MSG<n>? read a slot, AT+KEY<n>=<text> and AT+MSG<n>=<text> write it.
        Dim m = Regex.Match(command, "^AT\+(KEY|MSG)([0-9]{1,3})(\?|=(.*))$")
        If Not m.Success Then Return "ERROR"
        Dim slots() As String = If(m.Groups(1).Value = "KEY", keys, msgs)
        Dim n = CInt(m.Groups(2).Value)
        If n < 1 Or n > slots.Length Then Return "ERROR"
        If m.Groups(3).Value = "?" Then Return "OK" & vbCrLf & slots(n - 1)
        slots(n - 1) = m.Groups(4).Value
        Return "OK"
    End Function

End Module
