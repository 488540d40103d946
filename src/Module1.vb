''' <summary>
''' Globals shared by the forms, and the Windows functions that Apply and Undo call.
''' </summary>
Module Module1
    ''' <summary>
    ''' Form1Tests expect 0 as soon as Form1 opens; at that point the combo box, ButtonItem1,
    ''' ButtonItem7 and LabelItem5 are all disabled.
    ''' </summary>
    Public registered As Integer
    Public lastemptynum As Integer
    ''' <summary>
    ''' A drop on the full slot sets lastfull and lastfullnum, for example to Kitty 1.ico and 12,
    ''' and the tests expect Apply to write "dticon.dll,12" as Full.
    ''' </summary>
    Public lastfullnum As Integer
    Public mainpath As String
    Public lastempty As String
    Public lastfull As String
    Public m_hShell32 As IntPtr

    Public Declare Auto Function FindWindow Lib "user32" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    Public Declare Auto Function SendMessage Lib "user32" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Public Declare Auto Function LoadString Lib "user32" (ByVal hInstance As IntPtr, ByVal uID As Integer, ByVal lpBuffer As String, ByVal nBufferMax As Integer) As Integer
    Public Declare Auto Function LoadLibrary Lib "kernel32" (ByVal lpFileName As String) As IntPtr
    Public Declare Auto Function FreeLibrary Lib "kernel32" (ByVal hModule As IntPtr) As Boolean
End Module
