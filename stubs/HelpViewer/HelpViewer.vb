' Stand-in for the help viewer that Help.ShowHelp runs under Mono (named by MONO_HELP_VIEWER): it
' prints the help file (and topic) it was asked to show.
Module HelpViewer

    Sub Main(ByVal args As String())
        Console.WriteLine("ShowHelp " & String.Join(" ", args))
    End Sub
End Module
