' Stand-in for the shell-refresh helper n.exe that ships in the program's folder. There is no
' Windows shell here to refresh: it takes "shellrefresh" and exits 0, and any other command with 1.
Module N
    Function Main(ByVal args As String()) As Integer
        Return If(args.Length = 1 AndAlso args(0) = "shellrefresh", 0, 1)
    End Function
End Module
