' Stand-in for the web translation service that frmReader asks (the TranslationAddress setting),
' which cannot be reached from here.
' Usage: mono TranslationServer.exe <port> <word list file>
' Listens on http://127.0.0.1:<port>/ and answers ?q=<word>&langpair=<from>|<to> in the service's
' JSON form with the translation found in the word list, or with the word itself when none is
' listed (as the service did). The word list has one entry a line, tab separated:
' from|to, word, translation (e.g. "fr|en	chat	cat"); words match ignoring case and spaces.
Imports System.Net

Module TranslationServer

    Sub Main(ByVal args() As String)
        Dim Words As New Dictionary(Of String, String)
        For Each Line As String In IO.File.ReadAllLines(args(1), Text.Encoding.UTF8)
            Dim Parts() As String = Line.Split(ControlChars.Tab)
            If Parts.Length = 3 Then Words(Parts(0).ToLower & " " & Parts(1).Trim.ToLower) = Parts(2).Trim
        Next

        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        Listener.Start()
        Console.WriteLine("Listening on port " & args(0))
        While True
            Dim Ctx As HttpListenerContext = Listener.GetContext
            Dim Query As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(Ctx.Request.Url.Query, Text.Encoding.UTF8)
            Dim Word As String = If(Query("q"), "").Trim
            Dim Translation As String = Nothing
            If Not Words.TryGetValue(If(Query("langpair"), "").ToLower & " " & Word.ToLower, Translation) Then Translation = Word
            Dim Answer As String = "{""responseData"": {""translatedText"":""" & Translation.Replace("\", "\\").Replace("""", "\""") & """}, ""responseDetails"": null, ""responseStatus"": 200}"
            Dim Body() As Byte = Text.Encoding.UTF8.GetBytes(Answer)
            Ctx.Response.ContentType = "text/javascript; charset=utf-8"
            Ctx.Response.OutputStream.Write(Body, 0, Body.Length)
            Ctx.Response.Close()
        End While
    End Sub

End Module
