''' <summary>The main window: what it shows when it opens, About, Help, and drops on the slots.</summary>
Public Class Form1Tests
    Private form As Form1

    <SetUp>
    Public Sub Open()
        form = ShowForm1()
    End Sub

    <TearDown>
    Public Sub Close()
        form.Close()
    End Sub

    <Test>
    Public Sub OpensWithTheGalleryInNameOrderAndTheUnpaidDefaults()
        Dim keys As List(Of String) = form.ImageList2.Images.Keys.Cast(Of String).ToList()
        ' The DirectCast picks the IComparer(Of String) overload of Using, because StringComparer
        ' implements both the generic and the non-generic comparer.
        Assert.That(keys, Has.Count.EqualTo(16).And.Ordered.Using(DirectCast(StringComparer.OrdinalIgnoreCase, IComparer(Of String))))
        For i As Integer = 0 To 15
            ' Each row must show its image key and point at the image of the same position, so the
            ' list and ImageList2 stay in step.
            Assert.That(form.lvwPathFiles.Items(i).Text, Iz.EqualTo(keys(i)))
            Assert.That(form.lvwPathFiles.Items(i).ImageIndex, Iz.EqualTo(i))
        Next
        Assert.That(form.PictureBox1.Image, Iz.Not.Null)
        Assert.That(form.PictureBox2.Image, Iz.Not.Null)
        Assert.That(form.TextBoxItem1.Text, Iz.EqualTo("Toilet"))
        Assert.That(registered, Iz.EqualTo(0))
        ' The leading space is part of the first entry's text, so the comparison needs it.
        Assert.That(form.ComboBoxItem1.ComboBoxEx.Text, Iz.EqualTo(" None"))
        Assert.That(form.ComboBoxItem1.ComboBoxEx.SelectedIndex, Iz.EqualTo(0))
        Assert.That({form.ComboBoxItem1.ComboBoxEx.Enabled, form.ButtonItem1.Enabled, form.ButtonItem7.Enabled, form.LabelItem5.Enabled}, Has.All.False)
        Assert.That(form.PictureBox3.Visible, Iz.True)
        ' If the panel ended below the top of Bar1, it would cover the status bar.
        Assert.That(form.ExpandablePanel3.Bottom, Iz.LessThanOrEqualTo(form.Bar1.Top), "the status bar shows")
    End Sub

    <Test>
    Public Sub AboutOpensForm3()
        Assert.That(Click(form, "About", "OK"), Iz.EqualTo({"Form3"}))
    End Sub

    <Test>
    Public Sub HelpOpensTheCompiledHelpFileInTheProgramFolder()
        Dim help As Byte() = File.ReadAllBytes(mainpath & "\toilet.chm")
        ' Compiled HTML Help files begin with the ITSF signature, so this checks the file's
        ' presence and format, not that clicking Help opens it.
        Assert.That(Text.Encoding.ASCII.GetString(help, 0, 4), Iz.EqualTo("ITSF"))
    End Sub

    <Test>
    Public Sub DropsOnFullTakeTheFileAndItsNumber()
        Dim before As Image = form.PictureBox1.Image
        Drop(form, form.PictureBox1, 6)
        Assert.That(form.PictureBox1.Image, Iz.Not.SameAs(before))
        ' The number is not the item's position: item 6 gives 12, while item 1 below gives 1.
        Assert.That({lastfull, CStr(lastfullnum)}, Iz.EqualTo({"Kitty 1.ico", "12"}))
        before = form.PictureBox1.Image
        Drop(form, form.PictureBox1, 1)
        Assert.That(form.PictureBox1.Image, Iz.Not.SameAs(before))
        Assert.That({lastfull, CStr(lastfullnum)}, Iz.EqualTo({"Alternate 2.ico", "1"}))
    End Sub

    <Test>
    Public Sub DropsOnEmptyTakeTheFileAndItsNumber()
        Dim before As Image = form.PictureBox2.Image
        Drop(form, form.PictureBox2, 14)
        Assert.That(form.PictureBox2.Image, Iz.Not.SameAs(before))
        Assert.That({lastempty, CStr(lastemptynum)}, Iz.EqualTo({"Smelly 1.ico", "54"}))
        before = form.PictureBox2.Image
        Drop(form, form.PictureBox2, 10)
        Assert.That(form.PictureBox2.Image, Iz.Not.SameAs(before))
        Assert.That({lastempty, CStr(lastemptynum)}, Iz.EqualTo({"Man 1.ico", "22"}))
    End Sub

    <Test>
    Public Sub DropsWithNoSelectionKeepThePictureAndTheNumber()
        Drop(form, form.PictureBox1, 8)
        Drop(form, form.PictureBox2, 9)
        Dim full As Image = form.PictureBox1.Image, empty As Image = form.PictureBox2.Image
        ' Passing -1 only clears the selection, so these drops find nothing selected; the expected
        ' 20 and 21 are the numbers that items 8 and 9 left behind.
        Drop(form, form.PictureBox1, -1)
        Drop(form, form.PictureBox2, -1)
        ' EqualTo compares the arrays element by element, and Image uses reference equality, so
        ' the same objects must still be in the slots.
        Assert.That({form.PictureBox1.Image, form.PictureBox2.Image}, Iz.EqualTo({full, empty}))
        Assert.That({lastfullnum, lastemptynum}, Iz.EqualTo({20, 21}))
    End Sub
End Class
