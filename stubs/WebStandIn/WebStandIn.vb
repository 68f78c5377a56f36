Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Stand-in for the web that AIM and AimsMobile reach. The programs send their requests here as
''' to an HTTP proxy (http_proxy=http://127.0.0.1:PORT), so each request names its host:
''' the licence servers (www.lordelix.example, www.bluewingsoft.example) always refuse; the quote
''' server (finance.yahoo.com) answers from a "symbol,price" CSV file, read anew for each request;
''' any other host (the ad page) gets an empty page.
''' Usage: mono WebStandIn.exe PORT PRICES.csv
''' </summary>
Module WebStandIn

    Const Refusal As String = "Activation refused: this order is not registered."

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Dim stream As NetworkStream = client.GetStream()
                    Dim reader As New StreamReader(stream, Encoding.ASCII)
                    Dim target As String = reader.ReadLine().Split(" "c)(1)
                    Do While reader.ReadLine().Length > 0
                    Loop
                    Dim body As Byte() = Encoding.GetEncoding(1252).GetBytes(Answer(New Uri(target), args(1)))
                    ' The page ends where the connection closes, so a caller that reads it to the end
                    ' is done with the connection even when it never closes the response.
                    Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/html" & vbCrLf & vbCrLf)
                    stream.Write(head, 0, head.Length)
                    stream.Write(body, 0, body.Length)
                Catch ex As Exception
                    Console.Error.WriteLine("WebStandIn: " & ex.Message)
                End Try
            End Using
        Loop
    End Sub

    Function Answer(ByVal target As Uri, ByVal pricesFile As String) As String
        Select Case target.Host.ToLowerInvariant()
            Case "www.lordelix.example"
                Return Page("<p id=""VLD"">" & Refusal & "</p>")
            Case "www.bluewingsoft.example"
                ' The caller reads from the 21st character after "<p name=": a 20-character tag.
                Return Page("<p name=""pdaresult"">0" & Refusal & "</p>")
            Case "finance.yahoo.com"
                Dim prices As Dictionary(Of String, String) = File.ReadAllLines(pricesFile).
                    Select(Function(line) line.Split(","c)).Where(Function(f) f.Length >= 2).
                    ToDictionary(Function(f) f(0).Trim().ToUpperInvariant(), Function(f) f(1).Trim())
                Dim symbols As String() = Uri.UnescapeDataString(Query(target.Query, "s")).Split(","c)
                If target.AbsolutePath = "/q/cq" Then
                    Dim rows As New StringBuilder()
                    For Each symbol As String In symbols.Where(Function(s) prices.ContainsKey(s.Trim().ToUpperInvariant()))
                        rows.Append("<tr><td><b><a href=""/q?s=" & symbol & """>" & symbol & "</a></b></td><td><b>" &
                                    prices(symbol.Trim().ToUpperInvariant()) & "</b></td></tr>")
                    Next
                    Return Page("<table>" & rows.ToString() & "</table>")
                ElseIf prices.ContainsKey(symbols(0).Trim().ToUpperInvariant()) Then
                    Return Page("<big><b>" & prices(symbols(0).Trim().ToUpperInvariant()) & "</b></big>")
                Else
                    Return Page("Invalid Ticker Symbol")
                End If
            Case Else
                Return Page("")
        End Select
    End Function

    Function Query(ByVal text As String, ByVal name As String) As String
        For Each pair As String In text.TrimStart("?"c).Split("&"c)
            If pair.StartsWith(name & "=") Then Return pair.Substring(name.Length + 1)
        Next
        Return ""
    End Function

    Function Page(ByVal content As String) As String
        Return "<html><body>" & content & "</body></html>"
    End Function
End Module
