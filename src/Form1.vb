' Lets the user pick "full" and "empty" Recycle Bin icons, a caption and an emptying sound, then
' writes them to the current user's registry or restores defaults. At load, the file names in the
' toilets folder fill a list view, and dragging an item onto the full or empty picture box
' previews it. That drop also records, in lastfullnum or lastemptynum, the icon index later
' written as "dticon.dll,N". The apply and restore buttons run n.exe with "shellrefresh", open the
' Recycle Bin in a minimized Explorer window, then poll for that window and close it. The shared
' field registered decides whether sounds are enabled and whether drop indices are remapped.
Imports System.IO
Imports Microsoft.VisualBasic
Imports Microsoft.Win32


Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' registered is set to 0 here, and the line below reads it at once, so the panel in
        ' PictureBox3 is shown every time the form loads.
        registered = 0
        If registered = 0 Then PictureBox3.Visible = True

        mainpath = My.Application.Info.DirectoryPath
        Dim i As Integer
        Dim dir As DirectoryInfo
        Dim files As FileInfo()
        Dim fi As FileInfo

        ' Add files in the toilets folder to listview
        dir = New DirectoryInfo(mainpath & "\toilets")
        ' On Error Resume Next is active, so if the toilets folder is missing, the failing
        ' statements are skipped and the rest of the setup still runs.
        files = dir.GetFiles
        ' Sorting by name, ignoring case, fixes the order of the list, and the drop handlers read
        ' the icon number from an item's position in that order.
        Array.Sort(files, Function(a, b) String.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase))
        ' i starts at 0 because an Integer's default is 0. A file with no extension is skipped
        ' without advancing i, so each listed item's ImageIndex equals its position in the list.
        For Each fi In files
            If fi.Extension = String.Empty Then Continue For
            lvwPathFiles.Items.Add(fi.Name, mainpath & "\" & fi.Name)
            lvwPathFiles.Items(i).ImageIndex = i
            i = i + 1
        Next fi

        ' Initialize objects
        PictureBox1.AllowDrop = True
        PictureBox2.AllowDrop = True
        TextBoxItem1.TextBox.Text = "Toilet"
        TextBoxItem1.TextBox.BackColor = Color.WhiteSmoke
        TextBoxItem1.TextBox.ForeColor = Color.Black

        If registered = 0 Then
            LabelItem5.Enabled = False
            ComboBoxItem1.ComboBoxEx.Text = " None"
            ComboBoxItem1.ComboBoxEx.Enabled = False
            ButtonItem1.Enabled = False
            ButtonItem7.Enabled = False
        Else
            ComboBoxItem1.ComboBoxEx.Text = " Flush 1"
        End If

        ComboBoxItem1.ComboBoxEx.BackColor = Color.WhiteSmoke
        ComboBoxItem1.ComboBoxEx.ForeColor = Color.Black

        ' Load default empty and full icons to pictureboxes
        PictureBox1.Image = Image.FromFile(Path.GetFullPath(mainpath & "\dfull.ico"))
        PictureBox2.Image = Image.FromFile(Path.GetFullPath(mainpath & "\dempty.ico"))

        ' These defaults are written to the registry if the user never drops an icon: 0 for empty
        ' and 1 for full, to match the default icons loaded above.
        lastemptynum = 0
        lastfullnum = 1

        ' Initialize gui design of form
        ExpandablePanel3.Top = (Bar1.Top - Bar2.Height - ExpandablePanel3.Height) / 2 + Bar2.Height
        ExpandablePanel1.Top = ExpandablePanel3.Top
        ' ExpandablePanel2 is stacked below ExpandablePanel1 with a 16-pixel gap.
        ExpandablePanel2.Top = ExpandablePanel1.Top + 16 + ExpandablePanel1.Height
    End Sub

    ''' <summary>
    ''' The dropped data itself is ignored. The icon comes from whatever is selected in
    ''' lvwPathFiles, and if several items are selected, the last one in the loop wins.
    ''' </summary>
    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        On Error Resume Next

        Dim LVI As ListViewItem
        Dim iconfilename As String = ""

        If lvwPathFiles.SelectedItems.Count > 0 Then
            For Each LVI In lvwPathFiles.SelectedItems
                iconfilename = LVI.Text
                lastfullnum = LVI.Index
                ' When registered is 0, the item's position is remapped. For example, 5 becomes 9
                ' and 12 becomes 42, while 10 and 11 both become 22. Positions 0, 1 and above 15
                ' are unchanged. Because these are ElseIf branches, a value is remapped only once,
                ' so 6 becomes 12 and not 42.
                If registered = 0 Then
                    If lastfullnum = 2 Then
                        lastfullnum = 6
                    ElseIf lastfullnum = 3 Then
                        lastfullnum = 7
                    ElseIf lastfullnum = 4 Then
                        lastfullnum = 8
                    ElseIf lastfullnum = 5 Then
                        lastfullnum = 9
                    ElseIf lastfullnum = 6 Then
                        lastfullnum = 12
                    ElseIf lastfullnum = 7 Then
                        lastfullnum = 13
                    ElseIf lastfullnum = 8 Then
                        lastfullnum = 20
                    ElseIf lastfullnum = 9 Then
                        lastfullnum = 21
                    ElseIf lastfullnum = 10 Then
                        lastfullnum = 22
                    ElseIf lastfullnum = 11 Then
                        lastfullnum = 22
                    ElseIf lastfullnum = 12 Then
                        lastfullnum = 42
                    ElseIf lastfullnum = 13 Then
                        lastfullnum = 43
                    ElseIf lastfullnum = 14 Then
                        lastfullnum = 54
                    ElseIf lastfullnum = 15 Then
                        lastfullnum = 55
                    End If
                End If
            Next
        End If
        ' An empty name means nothing was selected. In that case lastfullnum was not touched
        ' either, so the previous icon choice stays.
        If iconfilename = "" Then Exit Sub
        PictureBox1.Image = Image.FromFile(Path.GetFullPath(mainpath & "\toilets\" & iconfilename))
        lastfull = iconfilename
    End Sub


    ''' <summary>
    ''' Only text data is accepted, and lvwPathFiles_ItemDrag supplies exactly that, so drags from
    ''' the list are allowed.
    ''' </summary>
    Private Sub PictureBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragEnter
        On Error Resume Next
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Works like PictureBox1_DragDrop, with the same index remapping, but for the empty icon. It
    ''' sets lastemptynum and lastempty.
    ''' </summary>
    Private Sub PictureBox2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox2.DragDrop
        On Error Resume Next

        Dim LVI As ListViewItem
        Dim iconfilename As String = ""

        If lvwPathFiles.SelectedItems.Count > 0 Then
            For Each LVI In lvwPathFiles.SelectedItems
                iconfilename = LVI.Text
                lastemptynum = LVI.Index
                If registered = 0 Then
                    If lastemptynum = 2 Then
                        lastemptynum = 6
                    ElseIf lastemptynum = 3 Then
                        lastemptynum = 7
                    ElseIf lastemptynum = 4 Then
                        lastemptynum = 8
                    ElseIf lastemptynum = 5 Then
                        lastemptynum = 9
                    ElseIf lastemptynum = 6 Then
                        lastemptynum = 12
                    ElseIf lastemptynum = 7 Then
                        lastemptynum = 13
                    ElseIf lastemptynum = 8 Then
                        lastemptynum = 20
                    ElseIf lastemptynum = 9 Then
                        lastemptynum = 21
                    ElseIf lastemptynum = 10 Then
                        lastemptynum = 22
                    ElseIf lastemptynum = 11 Then
                        lastemptynum = 22
                    ElseIf lastemptynum = 12 Then
                        lastemptynum = 42
                    ElseIf lastemptynum = 13 Then
                        lastemptynum = 43
                    ElseIf lastemptynum = 14 Then
                        lastemptynum = 54
                    ElseIf lastemptynum = 15 Then
                        lastemptynum = 55
                    End If
                End If
            Next
        End If
        If iconfilename = "" Then Exit Sub
        PictureBox2.Image = Image.FromFile(Path.GetFullPath(mainpath & "\toilets\" & iconfilename))
        lastempty = iconfilename
    End Sub

    Private Sub PictureBox2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox2.DragEnter
        On Error Resume Next
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Dim answer As Integer
        answer = MsgBox("This command will set the Recycle Bin icon and caption to your choices." & vbCr & vbCr & _
                               "Do you want to continue?", vbExclamation + vbYesNo, "Desktop Toilet")
        System.Windows.Forms.Application.DoEvents()
        If answer = vbNo Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Try
            ' OpenSubKey returns Nothing when the key does not exist, so the next SetValue throws.
            ' The Catch then reports that the registry could not be accessed.
            Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", True)
            ' Each value uses the "file,index" form. Format(n, "0") writes the index as a plain
            ' integer, so a lastemptynum of 9 becomes "...\dticon.dll,9". The unnamed default
            ' value and "Empty" both receive the empty icon.
            rk.SetValue("", mainpath & "\dticon.dll," & Format(lastemptynum, "0"))
            rk.SetValue("Empty", mainpath & "\dticon.dll," & Format(lastemptynum, "0"))
            rk.SetValue("Full", mainpath & "\dticon.dll," & Format(lastfullnum, "0"))
            rk.Close()

            rk = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}", True)
            rk.SetValue("", TextBoxItem1.TextBox.Text)
            rk.Close()
            ' When registered is 0, the sound key is left unchanged. GoTo skips the sound step but
            ' stays inside the Try block.
            If registered = 0 Then GoTo skipsound
            Dim soundfile As String = ""
            ' Any index other than 1 to 5, including -1 for no selection, leaves soundfile empty.
            ' An empty string is written as the sound.
            If ComboBoxItem1.ComboBoxEx.SelectedIndex = 0 Then soundfile = ""
            If ComboBoxItem1.ComboBoxEx.SelectedIndex = 1 Then soundfile = mainpath & "\flush1.wav"
            If ComboBoxItem1.ComboBoxEx.SelectedIndex = 2 Then soundfile = mainpath & "\flush2.wav"
            If ComboBoxItem1.ComboBoxEx.SelectedIndex = 3 Then soundfile = mainpath & "\flush3.wav"
            If ComboBoxItem1.ComboBoxEx.SelectedIndex = 4 Then soundfile = mainpath & "\fart.wav"
            If ComboBoxItem1.ComboBoxEx.SelectedIndex = 5 Then soundfile = mainpath & "\pee.wav"
            rk = Registry.CurrentUser.OpenSubKey("AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current", True)
            rk.SetValue("", soundfile)
            rk.Close()
skipsound:
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("The registry could not be accessed.", MsgBoxStyle.Critical, "Desktop Toilet")
            Exit Sub
        Finally
        End Try

        System.Windows.Forms.Application.DoEvents()
        ' n.exe is started with the "shellrefresh" argument after the registry writes. Start does
        ' not wait for it to finish.
        Dim p As New Process
        With p
            .StartInfo.UseShellExecute = True
            .StartInfo.Arguments = "shellrefresh"
            .StartInfo.FileName = mainpath & "\n.exe"
            .Start()
        End With
        System.Windows.Forms.Application.DoEvents()
        Dim f As New Process
        With f
            .StartInfo.UseShellExecute = True
            ' Opens the Recycle Bin in a new, minimized Explorer window. The loop below then looks
            ' for that window by its title, which is the new caption.
            .StartInfo.Arguments = "/n, ::{645FF040-5081-101B-9F08-00AA002F954E}"
            .StartInfo.FileName = "explorer.exe"
            .StartInfo.WindowStyle = ProcessWindowStyle.Minimized
            .Start()
        End With
        System.Windows.Forms.Application.DoEvents()

        Dim strTitle As String
        strTitle = TextBoxItem1.Text
        ' The timeout uses only the seconds field of the clock. The loop stops after 4 seconds, or
        ' sooner when the minute rolls over. For example, starting at second 57, it ends at second
        ' 0 because 0 < 57, about 3 seconds later.
        Dim startsecond As Long = DateTime.Now.Second
        Dim lHwnd As IntPtr
        Do
            lHwnd = FindWindow("CabinetWClass", strTitle)
            ' Only a window whose class is "CabinetWClass" and whose title matches strTitle
            ' exactly is closed. If no match appears before the timeout, the window stays open.
            If lHwnd <> Nothing Then
                ' WM_SYSCOMMAND, SC_CLOSE
                SendMessage(lHwnd, 274, CType(61536, IntPtr), IntPtr.Zero)
                Exit Do
            End If
            If DateTime.Now.Second >= startsecond + 4 Or DateTime.Now.Second < startsecond Then Exit Do
            System.Windows.Forms.Application.DoEvents()
        Loop

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Dim answer As Integer
        answer = MsgBox("This command will set the Recycle Bin icon and caption to the system default." & vbCr & vbCr & _
                                   "Do you want to continue?", vbExclamation + vbYesNo, "Desktop Toilet")
        System.Windows.Forms.Application.DoEvents()
        If answer = vbNo Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim pdefault As New Process
            With pdefault
                .StartInfo.UseShellExecute = True
                ' The /s switch makes regedit import currentuser.reg without prompting.
                ' UseShellExecute starts it without waiting, so the registry writes below may run
                ' before the import finishes.
                .StartInfo.Arguments = "/s " & ControlChars.Quote & mainpath & "\currentuser.reg" & ControlChars.Quote
                .StartInfo.FileName = "regedit"
                .Start()
            End With

            Dim rk As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}", True)
            ' Setting the caption and the emptying sound to empty strings clears the values chosen
            ' with ButtonItem3.
            rk.SetValue("", "")
            rk.Close()

            rk = Registry.CurrentUser.OpenSubKey("AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current", True)
            rk.SetValue("", "")
            rk.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("The registry could not be accessed.", MsgBoxStyle.Critical, "Desktop Toilet")
            Exit Sub
        Finally
        End Try

        System.Windows.Forms.Application.DoEvents()
        ' Pauses for about 2 seconds while still pumping messages. It uses the same seconds-field
        ' check as the close loops, so it also ends early when the minute rolls over.
        Dim waitseconds As Integer = 2
        Dim startsecond As Long = DateTime.Now.Second
        Dim waited As Boolean
        Do
            System.Windows.Forms.Application.DoEvents()
            waited = DateTime.Now.Second >= startsecond + waitseconds
        Loop Until waited Or DateTime.Now.Second < startsecond

        Dim p As New Process
        With p
            .StartInfo.UseShellExecute = True
            .StartInfo.Arguments = "shellrefresh"
            .StartInfo.FileName = mainpath & "\n.exe"
            .Start()
        End With
        System.Windows.Forms.Application.DoEvents()

        Dim f As New Process
        With f
            .StartInfo.UseShellExecute = True
            .StartInfo.Arguments = "/n, ::{645FF040-5081-101B-9F08-00AA002F954E}"
            .StartInfo.FileName = "explorer.exe"
            .StartInfo.WindowStyle = ProcessWindowStyle.Minimized
            .Start()
        End With

        Const m_strLib As String = "shell32.dll"
        ' The Recycle Bin window title is read from a string resource in shell32.dll. If the
        ' library cannot be loaded, the window is left open and the method returns.
        m_hShell32 = LoadLibrary(m_strLib)
        If m_hShell32.Equals(IntPtr.Zero) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim strResource As String = Space(255)
        Dim retVal As Integer
        ' LoadString copies at most 254 characters into the padded buffer and returns how many it
        ' copied. Left then trims the buffer to that length, so a return of 0 gives an empty
        ' title. The library is freed straight after the read because only the string is needed.
        retVal = LoadString(m_hShell32, 8964, strResource, 254)
        FreeLibrary(m_hShell32)
        Dim strTitle As String
        strTitle = Strings.Left(strResource, retVal)
        Dim lHwnd As IntPtr
        Dim startsecond2 As Long = DateTime.Now.Second
        Do
            lHwnd = FindWindow("CabinetWClass", strTitle)
            If lHwnd <> Nothing Then
                ' WM_SYSCOMMAND, SC_CLOSE
                SendMessage(lHwnd, 274, CType(61536, IntPtr), IntPtr.Zero)
                Exit Do
            End If
            If DateTime.Now.Second >= startsecond2 + 4 Or DateTime.Now.Second < startsecond2 Then Exit Do
            System.Windows.Forms.Application.DoEvents()
        Loop

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        On Error Resume Next
        ' Shows Form3 as a modal dialog. Errors are ignored.
        Form3.ShowDialog()
    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        On Error Resume Next
        ' Opens the help file through its shell file association.
        Process.Start(mainpath & "\toilet.chm")
    End Sub

    ''' <summary>
    ''' Index 0 returns without playing anything. Indices 1 to 5 map to the same wave files as
    ''' ButtonItem3_Click, and any other index leaves the path empty.
    ''' </summary>
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        On Error Resume Next
        Dim soundfile As String = ""
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 0 Then
            Exit Sub
        End If
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 1 Then soundfile = mainpath & "\flush1.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 2 Then soundfile = mainpath & "\flush2.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 3 Then soundfile = mainpath & "\flush3.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 4 Then soundfile = mainpath & "\fart.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 5 Then soundfile = mainpath & "\pee.wav"

        ' Play returns without waiting for the sound to finish, so ButtonItem1 can stop it while
        ' it is playing.
        My.Computer.Audio.Play(soundfile)
    End Sub

    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        My.Computer.Audio.Stop()
    End Sub

    Private Sub lvwPathFiles_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvwPathFiles.ItemDrag
        ' The string passed is sender.ToString, the list view's own text, not the item. The drop
        ' handlers only check that text is present and read the selection instead.
        lvwPathFiles.DoDragDrop(sender.ToString, DragDropEffects.Copy)
    End Sub

    Private Sub lvwPathFiles_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwPathFiles.MouseUp
        On Error Resume Next
        If registered = 1 Then Exit Sub
        ' When not registered, releasing the mouse in the lower-right part of the list (X above
        ' 125 and Y above 230, in the list view's own coordinates) opens a web page.
        If e.X > 125 And e.Y > 230 Then
            Process.Start("http://vendor.example/?page_id=1409")
        End If
    End Sub

    ' Mono neither scales MinimumSize with the form, as Windows does, nor keeps an auto-sized form to it.
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        If Type.GetType("Mono.Runtime") IsNot Nothing Then MinimumSize = New Size(CInt(MinimumSize.Width * factor.Width), CInt(MinimumSize.Height * factor.Height))
        MyBase.ScaleControl(factor, specified)
    End Sub

    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
        ' Every bounds change is clamped to MinimumSize. For example, a requested width of 200
        ' with a minimum of 300 becomes 300. Together with ScaleControl, this keeps the form at or
        ' above its scaled minimum size.
        MyBase.SetBoundsCore(x, y, Math.Max(width, MinimumSize.Width), Math.Max(height, MinimumSize.Height), specified)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
    End Sub

    Private Sub PictureBox3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox3.MouseUp
        On Error Resume Next
        ' Opens the same web page as lvwPathFiles_MouseUp. PictureBox3 is the panel made visible
        ' at load when registered is 0.
        Process.Start("http://vendor.example/?page_id=1409")
    End Sub
    
End Class
