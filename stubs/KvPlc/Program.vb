' A stand-in for a Keyence KV PLC with a KV-L20V link unit, written for PLCSIM: not the device.
' It answers PLCSIM's host-link commands over TCP on 127.0.0.1, with relays and data memory of its
' own, so that the Keyence send screen can be run where no PLC can be had.
Module Program
    Private Relays As New Dictionary(Of Integer, Boolean)
    Private DataMemory As New Dictionary(Of Integer, Integer)

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8501)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("KV PLC stand-in listening on 127.0.0.1:" & port)
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim line As New StringBuilder()
                Dim b As Integer = stream.ReadByte()
                Do While b >= 0
                    If b = 13 Then
                        Dim reply As String = Answer(line.ToString())
                        Console.WriteLine(line.ToString() & " -> " & reply)
                        Dim bytes() As Byte = Encoding.ASCII.GetBytes(reply & vbCrLf)
                        stream.Write(bytes, 0, bytes.Length)
                        line.Clear()
                    ElseIf b <> 10 Then
                        line.Append(Chr(b))
                    End If
                    b = stream.ReadByte()
                Loop
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' ST/RS MRn, WR DMn.T v, WRS DMn.T v1 v2 ..., RD DMn.T; anything else is E1.
    ''' </summary>
    Private Function Answer(ByVal command As String) As String
        Dim parts() As String = command.Split(" "c)
        Try
            Select Case parts(0)
                Case "ST", "RS"
                    If Not parts(1).StartsWith("MR") Then Return "E1"
                    Relays(CInt(parts(1).Substring(2))) = (parts(0) = "ST")
                    Return "OK"
                Case "WR", "WRS"
                    For i = 2 To parts.Length - 1
                        DataMemory(DmAddress(parts(1)) + i - 2) = CInt(parts(i)) And &HFFFF
                    Next
                    Return "OK"
                Case "RD"
                    If parts.Length <> 2 Then Return "E1"
                    Dim word As Integer = 0
                    DataMemory.TryGetValue(DmAddress(parts(1)), word)
                    If Not parts(1).EndsWith(".D") Then Return word.ToString("00000")
                    If word > 32767 Then word -= 65536
                    Return If(word < 0, "-", "+") & Math.Abs(word).ToString("00000")
            End Select
        Catch ex As Exception
            ' A malformed command or number falls through to E1.
        End Try
        Return "E1"
    End Function

    ''' <summary>
    ''' The number of a DMn.T device; throws for any other device.
    ''' </summary>
    Private Function DmAddress(ByVal device As String) As Integer
        If Not device.StartsWith("DM") Then Throw New FormatException(device)
        Return CInt(device.Substring(2).Split("."c)(0))
    End Function
End Module
