' Stand-in for the supplier's update server (http://www.valnono.example/GesPre/GspDwn.asp), which UpdValnono
' asks for the price list update. It listens on loopback; the program reaches it through http_proxy, its URL
' unchanged. It answers from the update files IR*.MD_ held in a folder:
'   GspDwn.asp?...&IDK=<VAT number>&IRS=<company>  ->  "OK:http://<host>/GesPre/Dwn/IRxxxxxx.lsf" (the newest file),
'                                                      refused without the VAT number
'   /GesPre/Dwn/IRxxxxxx.lsf                        ->  the file IRxxxxxx.MD_
' Usage:  ValnonoServer <port> <folder>             serve
'         ValnonoServer pack <file> <IRxxxxxx.MD_>  pack a file as compress.exe does (SZDD), to make an update
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module Program

    Function Main(args As String()) As Integer
        If args.Length = 3 AndAlso args(0) = "pack" Then
            File.WriteAllBytes(args(2), Pack(File.ReadAllBytes(args(1))))
            Return 0
        End If
        If args.Length <> 2 Then
            Console.Error.WriteLine("Usage: ValnonoServer <port> <folder> | ValnonoServer pack <file> <IRxxxxxx.MD_>")
            Return 2
        End If
        Dim folder As String = Path.GetFullPath(args(1))
        ' A plain HTTP/1.1 server on loopback (HttpListener refuses the proxy form "GET http://www.valnono.example/...").
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("ValnonoServer on 127.0.0.1:" & args(0) & ", updates from " & folder)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Try
                    Dim request As String() = ReadLine(stream).Split(" "c)
                    Dim host As String = "127.0.0.1"
                    Dim header As String = ReadLine(stream)
                    While header <> ""
                        If header.StartsWith("Host:", StringComparison.OrdinalIgnoreCase) Then host = header.Substring(5).Trim()
                        header = ReadLine(stream)
                    End While
                    Dim url As Uri = If(request(1).StartsWith("http://"), New Uri(request(1)), New Uri("http://" & host & request(1)))
                    Console.WriteLine(request(0) & " " & url.ToString())
                    Answer(stream, url, folder)
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Function

    Private Function ReadLine(stream As Stream) As String
        Dim line As New StringBuilder
        Dim b As Integer = stream.ReadByte()
        While b >= 0 AndAlso b <> 10
            If b <> 13 Then line.Append(ChrW(b))
            b = stream.ReadByte()
        End While
        Return line.ToString()
    End Function

    Private Function QueryValue(url As Uri, name As String) As String
        For Each pair As String In url.Query.TrimStart("?"c).Split("&"c)
            Dim kv As String() = pair.Split("="c)
            If kv(0).Equals(name, StringComparison.OrdinalIgnoreCase) AndAlso kv.Length > 1 Then
                Return Uri.UnescapeDataString(kv(1).Replace("+", " "))
            End If
        Next
        Return ""
    End Function

    Private Sub Answer(stream As Stream, url As Uri, folder As String)
        Dim page As String = url.AbsolutePath
        If page.Equals("/GesPre/GspDwn.asp", StringComparison.OrdinalIgnoreCase) Then
            Dim reply As String
            Dim updates As String() = Directory.GetFiles(folder, "IR*.MD_")
            Array.Sort(updates, StringComparer.OrdinalIgnoreCase)
            If QueryValue(url, "IDK").Trim() = "" Then
                reply = "ERRORE: partita IVA dell'azienda mancante, richiesta rifiutata."
            ElseIf updates.Length = 0 Then
                reply = "ERRORE: nessun aggiornamento disponibile."
            Else
                Dim name As String = Path.GetFileNameWithoutExtension(updates(updates.Length - 1)) & ".lsf"
                reply = "OK:" & New Uri(url, "/GesPre/Dwn/" & name).ToString()
            End If
            Send(stream, "200 OK", "text/plain", Encoding.UTF8.GetBytes(reply))
        ElseIf page.StartsWith("/GesPre/Dwn/", StringComparison.OrdinalIgnoreCase) AndAlso page.EndsWith(".lsf", StringComparison.OrdinalIgnoreCase) _
            AndAlso File.Exists(Path.Combine(folder, Path.ChangeExtension(Path.GetFileName(page), ".MD_"))) Then
            Send(stream, "200 OK", "application/octet-stream", File.ReadAllBytes(Path.Combine(folder, Path.ChangeExtension(Path.GetFileName(page), ".MD_"))))
        Else
            Send(stream, "404 Not Found", "text/plain", Encoding.UTF8.GetBytes("Not found"))
        End If
    End Sub

    Private Sub Send(stream As Stream, status As String, type As String, body As Byte())
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: " & type & vbCrLf &
                                                     "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub

    ''' <summary>
    ''' SZDD as compress.exe writes it: header "SZDD" 88 F0 27 33, 'A', missing char, length; then LZSS over a
    ''' 4096-byte window of spaces written from 4096-16, flag bytes low bit first (1 literal, 0 a two-byte pair).
    ''' </summary>
    Function Pack(data As Byte()) As Byte()
        Dim out As New MemoryStream
        out.Write(New Byte() {&H53, &H5A, &H44, &H44, &H88, &HF0, &H27, &H33, &H41, 0}, 0, 10)
        out.Write(BitConverter.GetBytes(CUInt(data.Length)), 0, 4)
        Dim window(4095) As Byte
        For i As Integer = 0 To 4095
            window(i) = 32
        Next
        Dim pos As Integer = 4096 - 16
        Dim group As New List(Of Byte)
        Dim flags As Integer = 0, bit As Integer = 0
        Dim p As Integer = 0
        While p < data.Length
            ' Longest match in the window, as the expander will read it (a match may run into the bytes it writes).
            Dim bestLen As Integer = 0, bestPos As Integer = 0
            Dim maxLen As Integer = Math.Min(18, data.Length - p)
            For s As Integer = 0 To 4095
                Dim d As Integer = (pos - s) And &HFFF
                Dim n As Integer = 0
                While n < maxLen
                    Dim b As Byte = If(d > 0 AndAlso n >= d, data(p + n - d), window((s + n) And &HFFF))
                    If b <> data(p + n) Then Exit While
                    n += 1
                End While
                If n > bestLen Then bestLen = n : bestPos = s
                If bestLen = maxLen Then Exit For
            Next
            If bestLen >= 3 Then
                group.Add(CByte(bestPos And &HFF))
                group.Add(CByte(((bestPos >> 4) And &HF0) Or (bestLen - 3)))
            Else
                bestLen = 1
                flags = flags Or (1 << bit)
                group.Add(data(p))
            End If
            For k As Integer = 0 To bestLen - 1
                window(pos) = data(p + k)
                pos = (pos + 1) And &HFFF
            Next
            p += bestLen
            bit += 1
            If bit = 8 Then
                out.WriteByte(CByte(flags)) : out.Write(group.ToArray(), 0, group.Count)
                group.Clear() : flags = 0 : bit = 0
            End If
        End While
        If bit > 0 Then out.WriteByte(CByte(flags)) : out.Write(group.ToArray(), 0, group.Count)
        Return out.ToArray()
    End Function

End Module
