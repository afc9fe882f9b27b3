Imports System.Drawing

''' <summary>The Image converter and the GROB format menu.</summary>
Public Class ConverterTests

    ''' <summary>A 10 x 2 picture: five black pixels, then five white ones, on each row.</summary>
    Private Function picture(ByVal folder As String, ByVal name As String) As String
        Dim bmp As New Bitmap(10, 2)
        For x = 0 To 9
            For y = 0 To 1
                ' Columns 0 to 4 are black and columns 5 to 9 white, on both rows.
                bmp.SetPixel(x, y, If(x < 5, Color.Black, Color.White))
            Next
        Next
        name = Path.Combine(folder, name)
        bmp.Save(name, Imaging.ImageFormat.Png)
        Return name
    End Function

    <Fact>
    Public Sub import_image_loads_it_into_the_converter()
        Dim name As String = picture(windir, "import.png")
        run(Sub()
                answer_dialog(name)
                Forms.Form1.imgimport.PerformClick()
                Assert.Equal("Image converter [ import.png ]", Forms.Form1.tab2.Text)
                ' The status text reports the picture's 10 x 2 size and its PNG format.
                Assert.Equal("10 X 2 PNG image loaded !", Forms.Form1.status.Text)
                ' Tab index 1 is the converter tab, which the import switches to.
                Assert.Equal(1, Forms.Form1.tab.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub to_code_puts_the_grob_at_the_caret()
        Dim name As String = picture(windir, "code.png")
        run(Sub()
                load_image(name)
                gtype = 3
                mask = 0
                edit("::" & vbLf & vbLf & ";", 3)
                Forms.Form1.icode.PerformClick()
                ' 1 bit a pixel, dark pixels set, low nibble first: F1 for the five black pixels.
                Assert.Equal("::" & vbLf & "GROB 00012 20000A0000F100F100 " & vbLf & ";", Forms.Form1.source.Text)
                ' Sending the GROB to code switches back to the code tab, index 0.
                Assert.Equal(0, Forms.Form1.tab.SelectedIndex)
            End Sub)
    End Sub

    <Fact>
    Public Sub every_format_gives_grob_text_and_the_mask_a_second_grob()
        Dim name As String = picture(windir, "formats.png")
        run(Sub()
                load_image(name)
                Try
                    ' The loops use the shared mask and gtype as their counters. When they finish,
                    ' these rest at 2 and 8, one past the end, which is why Finally sets them
                    ' back.
                    For mask = 0 To 1
                        For gtype = 1 To 7
                            edit("", 0)
                            import_to_code()
                            ' Splitting on "GROB " gives one piece more than the number of times
                            ' it occurs, so subtracting 1 counts the GROBs.
                            Dim grobs = Split(Forms.Form1.source.Text, "GROB ").Length - 1
                            ' Only gtype 1 to 3 with the mask on adds a second GROB; every other
                            ' combination gives one.
                            Assert.Equal(If(mask = 1 And gtype <= 3, 2, 1), grobs)
                        Next
                    Next
                Finally
                    mask = 0
                    gtype = 1
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub to_file_writes_the_device_header_and_the_mask_beside_it()
        Dim name As String = picture(windir, "file.png")
        Dim target As String = Path.Combine(windir, "file.gro")
        run(Sub()
                load_image(name)
                dtype = 1
                gtype = 3
                mask = 1
                Try
                    answer_dialog(target)
                    Forms.Form1.cfile.PerformClick()
                Finally
                    dtype = 2
                    gtype = 1
                    mask = 0
                End Try
                Dim grob As Byte() = File.ReadAllBytes(target)
                Assert.Equal("HPHP48-X", System.Text.Encoding.ASCII.GetString(grob, 0, 8))
                ' The file is an 8-byte header, 10 more bytes, and then 2 rows of 2 bytes each,
                ' for 22 bytes in all.
                Assert.Equal(8 + 10 + 2 * 2, grob.Length)
                ' With the mask on, grey levels are not inverted: the three white pixels are set.
                Assert.Equal(&HE0, grob(18))
                ' The mask goes into a second file beside the target, named with a mask_ prefix.
                ' It has the same length, and all eight of its first-row pixels are set.
                Dim masked As Byte() = File.ReadAllBytes(Path.Combine(windir, "mask_file.gro"))
                Assert.Equal(grob.Length, masked.Length)
                Assert.Equal(&HFF, masked(18))
            End Sub)
    End Sub

    <Fact>
    Public Sub batch_converts_each_image_of_a_folder_beside_it()
        Dim folder As String = Directory.CreateDirectory(Path.Combine(windir, "batch")).FullName
        picture(folder, "a.png")
        ' notes.txt is not an image, so it must be left alone with no converted file made beside
        ' it.
        picture(folder, "b.bmp")
        File.WriteAllText(Path.Combine(folder, "notes.txt"), "not an image")
        run(Sub()
                gtype = 5
                Try
                    batch_convert(folder)
                Finally
                    gtype = 1
                End Try
            End Sub)
        ' GetFiles gives no fixed order, so the names are sorted before comparing. Each image gets
        ' a .pf3 file beside it from gtype 5.
        Assert.Equal({"a.pf3", "a.png", "b.bmp", "b.pf3", "notes.txt"}, Array.ConvertAll(Directory.GetFiles(folder), Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        ' With dtype at its usual value rather than 1, the header names the 49 model.
        Assert.StartsWith("HPHP49-X", File.ReadAllText(Path.Combine(folder, "a.pf3")))
    End Sub

    <Fact>
    Public Sub the_format_menu_checks_one_device_one_format_and_the_mask()
        run(Sub()
                Dim f1 = Forms.Form1
                f1.hp48.PerformClick()
                f1.pf3.PerformClick()
                f1.gmask.PerformClick()
                Try
                    Assert.Equal(1, dtype)
                    ' Choosing pf3 sets gtype to 5, and gmask toggles mask from 0 to 1.
                    Assert.Equal(5, gtype)
                    Assert.Equal(1, mask)
                    Assert.True(f1.hp48.Checked And f1.pf3.Checked And f1.gmask.Checked)
                    Assert.False(f1.hp49.Checked Or f1.grob4.Checked Or f1.grob.Checked Or f1.pf2.Checked)
                Finally
                    ' gmask toggles, so clicking it again brings mask back to 0, as checked after
                    ' the block.
                    f1.hp49.PerformClick()
                    f1.grob4.PerformClick()
                    f1.gmask.PerformClick()
                End Try
                Assert.Equal(0, mask)
            End Sub)
    End Sub
End Class
