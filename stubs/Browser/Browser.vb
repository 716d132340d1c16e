' Stand-in for the web browser that the Help menu, the website link and the donate picture hand
' their addresses to (xdg-open on Linux). The xdg-open beside it, put on PATH, starts it; it appends
' the address it was given, one a line, to the file named by SOLLANO_BROWSER_LOG.
Module Browser

    Sub Main(ByVal args() As String)
        IO.File.AppendAllText(Environment.GetEnvironmentVariable("SOLLANO_BROWSER_LOG"), String.Join(" ", args) & vbLf)
    End Sub

End Module
