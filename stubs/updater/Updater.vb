' Stand-in for the updater program that "Check for Updates" starts beside the program.
' There is no update service on this machine, so it only says so.
Module Updater
    Sub Main()
        Console.WriteLine("Report Fabricator updater: no update service is available on this machine.")
    End Sub
End Module
