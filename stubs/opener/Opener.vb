' xdg-open stand-in: plays the desktop opener that Mono's Process.Start hands documents and
' web addresses to. It opens nothing. For an existing file it prints the file's text to stdout,
' otherwise it prints the address it was given. If the environment variable OPENER_LOG names a
' file, one line with the target is appended to it, so tests can check what was asked for.
Imports System.IO

Module Opener

    Function Main(ByVal args As String()) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("usage: xdg-open <file or URL>")
            Return 1
        End If
        Dim target As String = args(0)

        Dim log As String = Environment.GetEnvironmentVariable("OPENER_LOG")
        If Not String.IsNullOrEmpty(log) Then
            File.AppendAllText(log, target & Environment.NewLine)
        End If

        If File.Exists(target) Then
            Console.Write(File.ReadAllText(target))
        Else
            Console.WriteLine(target)
        End If
        Return 0
    End Function

End Module
