' Stand-in for the Yaesu FT-710 radio on its CAT port; no radio is here. It reads CAT commands
' (text up to each ";") on standard input, which socat joins to a pseudo-terminal named like the
' port, writes each command on its own line to a log file, keeps the last value each command set,
' answers a bare query such as FA; with the value it holds, and answers nothing to a set command.
' Usage: Radio.exe <starting FA value, e.g. 014074000> <log file>
Imports System.IO
Imports System.Text

Module Radio
    Sub Main(args As String())
        Dim values As New Dictionary(Of String, String)
        values("FA") = args(0)
        Dim input As Stream = Console.OpenStandardInput()
        Dim output As Stream = Console.OpenStandardOutput()
        Dim command As New StringBuilder
        Dim b As Integer = input.ReadByte()
        While b >= 0
            If b <> AscW(";"c) Then
                command.Append(ChrW(b))
            Else
                Dim text As String = command.ToString()
                command.Clear()
                File.AppendAllText(args(1), text & ";" & vbLf)
                Dim name As String = Left(text, 2)
                If text.Length > 2 Then
                    values(name) = text.Substring(2)
                ElseIf values.ContainsKey(name) Then
                    Dim reply As Byte() = Encoding.ASCII.GetBytes(name & values(name) & ";")
                    output.Write(reply, 0, reply.Length)
                    output.Flush()
                End If
            End If
            b = input.ReadByte()
        End While
    End Sub
End Module
