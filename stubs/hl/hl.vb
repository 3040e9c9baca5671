''' <summary>
''' Stand-in for the game's hl.exe, which can't be had here; it plays nothing. Each start appends one
''' line to hl.log beside itself: its arguments and, for +viewdemo or +playdemo NAME, the size and
''' first six bytes of cstrike/NAME, or that the file is missing. Then it exits.
''' </summary>
Module hl
    Sub Main(ByVal args As String())
        Dim home As String = AppDomain.CurrentDomain.BaseDirectory
        Dim line As String = String.Join(" ", args)
        Dim i As Integer = Array.FindIndex(args, Function(a) a = "+viewdemo" OrElse a = "+playdemo")
        If i >= 0 AndAlso i + 1 < args.Length Then
            Dim demo As String = Path.Combine(home, "cstrike", args(i + 1))
            If File.Exists(demo) Then
                Dim head(5) As Byte
                Using s As FileStream = File.OpenRead(demo)
                    s.Read(head, 0, 6)
                    line &= " | " & args(i + 1) & " " & s.Length & " bytes, starts " & Text.Encoding.ASCII.GetString(head)
                End Using
            Else
                line &= " | " & args(i + 1) & " missing"
            End If
        End If
        File.AppendAllText(Path.Combine(home, "hl.log"), line & Environment.NewLine)
    End Sub
End Module
