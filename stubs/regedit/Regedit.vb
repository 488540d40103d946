' Stand-in for Windows' Registry Editor: "regedit /s file.reg" imports a .reg file ("Windows Registry
' Editor Version 5.00" or "REGEDIT4") into the registry: [HKEY_CURRENT_USER\...] sections, and
' "name"="text" or @="text" (the default value) lines, with \\ and \" escapes.
Module Regedit
    Private Const CurrentUser As String = "HKEY_CURRENT_USER\"
    Private ReadOnly Value As New Regex("^(@|""((?:[^""\\]|\\.)*)"")=""((?:[^""\\]|\\.)*)""$")

    Function Main(ByVal args As String()) As Integer
        Dim lines As String() = IO.File.ReadAllLines(args(args.Length - 1))
        If lines.Length = 0 OrElse (lines(0) <> "Windows Registry Editor Version 5.00" AndAlso lines(0) <> "REGEDIT4") Then Return 1
        Dim key As RegistryKey = Nothing
        For Each line As String In lines
            line = line.Trim()
            Dim m As Match = Value.Match(line)
            If line.StartsWith("[" & CurrentUser) AndAlso line.EndsWith("]") Then
                If key IsNot Nothing Then key.Close()
                key = Registry.CurrentUser.CreateSubKey(line.Substring(CurrentUser.Length + 1, line.Length - CurrentUser.Length - 2))
            ElseIf key IsNot Nothing AndAlso m.Success Then
                key.SetValue(Unescape(m.Groups(2).Value), Unescape(m.Groups(3).Value))
            End If
        Next
        If key IsNot Nothing Then key.Close()
        Return 0
    End Function

    Private Function Unescape(ByVal text As String) As String
        Return Regex.Replace(text, "\\(.)", "$1")
    End Function
End Module
