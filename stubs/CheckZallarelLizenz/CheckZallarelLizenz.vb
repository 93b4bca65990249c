' Stand-in for the licence checker CheckZallarelLizenz.exe that the splash screen runs from the
' program folder. It always refuses: it answers with no licence line at all.
Module CheckZallarelLizenz

    Sub Main()
    End Sub

End Module
