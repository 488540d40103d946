' Stand-in for Windows Explorer, started as "explorer.exe /n, ::{645FF040-5081-101B-9F08-00AA002F954E}":
' it opens the Recycle Bin's folder window, titled with the Recycle Bin's caption or, when that is
' empty or missing, the shell's own title (shell32's string 8964), and stays open until it is closed.
Module Explorer
    Private Const RecycleBin As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}"

    Sub Main()
        Dim title As String = CStr(Registry.GetValue(RecycleBin, "", ""))
        If String.IsNullOrEmpty(title) Then title = "Recycle Bin"
        System.Windows.Forms.Application.Run(New System.Windows.Forms.Form With {.Text = title})
    End Sub
End Module
