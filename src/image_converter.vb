''' <summary>
''' Turns the image shown in Form1's picture box into packed graphics data, either as binary files
''' with a short header or as GROB text inserted into the source editor. load_image fills the
''' picture box and sets image_loaded. import_to_code, convert_to_file and batch_convert_to_file
''' then open a fresh Bitmap into bmp, pick a converter by gtype (1 to 7), and dispose bmp
''' afterwards. The converters walk rows and byte columns sized from the picture box, pack pixels
''' from the Get functions into bytes, and drive Form1's progress bar and pass counter. When mask is
''' 1, the 1-, 2- and 4-bit converters add a second image built from alpha, and inverter is 0 for
''' that run and set back to 255 afterwards.
''' </summary>
Module image_converter
    ''' <summary>
    ''' ASCII text written at the very start of each output file. convert_to_file and
    ''' batch_convert_to_file set it from dtype before calling a ConvertAndSave function, so those
    ''' functions rely on it being set first.
    ''' </summary>
    Dim fileheader As String
    ''' <summary>
    ''' Each entry keeps its leading dot. batch_convert appends a dot to both this list and the
    ''' tested extension, so only whole entries match.
    ''' </summary>
    Public image_extensions As String = ".jpg.gif.png.bmp.wmf.emf.dib.ico.cur"

    ''' <summary>
    ''' Opened from the picture box's file at the start of each conversion and disposed at its end.
    ''' Every Get function reads it, so they must only run in between.
    ''' </summary>
    Private bmp As Bitmap
    ''' <summary>
    ''' Output format, 1 to 7: 4-bit, 2-bit and 1-bit GROB, then plane images with 2 to 5 planes.
    ''' refresh_options, both conversion dispatches and the extension list in batch_convert use this
    ''' same order. Any other value converts nothing.
    ''' </summary>
    Public gtype As Integer = 1
    ''' <summary>
    ''' 1 selects the hp48 box and the "HPHP48-X" file header. Any other value selects hp49 and
    ''' "HPHP49-X".
    ''' </summary>
    Public dtype As Integer = 2
    ''' <summary>
    ''' 1 adds an alpha-based mask image for the 1-, 2- and 4-bit formats and stops gray inversion
    ''' for that run.
    ''' </summary>
    Public mask As Integer = 0
    ''' <summary>
    ''' XORed into the 1-, 2- and 4-bit gray levels. 255 inverts them, so dark pixels get high
    ''' values; 0 leaves them as they are. Conversions set it to 0 when mask is 1 and put 255 back
    ''' once done.
    ''' </summary>
    Private inverter As Byte = 255

    ''' <summary>
    ''' Set by load_image, and nothing in this module sets it back to False. The conversion entry
    ''' points only work once it is True.
    ''' </summary>
    Private image_loaded As Boolean = False

    ''' <summary>
    ''' Opens the file dialog and passes the chosen path to load_image, but only on OK.
    ''' </summary>
    Public Sub import_image()
        Form1.import.Title = "Image Converter Open Image :"
        Form1.import.Filter = "Image files|*.jpg;*.gif;*.png;*.bmp;*.wmf;*.emf;*.dib;*.ico;*.cur"
        If Form1.import.ShowDialog() = DialogResult.OK Then load_image(Form1.import.FileName)
    End Sub

    Public Sub load_image(ByRef name As String)
        Dim details As Object
        Form1.pic.ImageLocation = name
        Form1.pic.Load()
        ' The last piece of the split path is the bare file name. For example, a path ending in
        ' "cat.png" gives a tab text of "Image converter [ cat.png ]".
        details = Split(name, IO.Path.DirectorySeparatorChar)
        Form1.tab2.Text = "Image converter [ " & details(UBound(details)) & " ]"
        ' details is reused to hold the last three characters of the full path, upper-cased.
        ' "cat.png" gives "PNG", while "photo.jpeg" gives "PEG".
        details = UCase(Right(name, 3))
        ' Under Mono the picture box takes the image's size only once its tab is shown.
        Form1.tab.SelectTab(1)
        ' The size is read after the tab switch so that it reflects the loaded image. The
        ' converters later take their row and column counts from these same properties.
        Form1.status.Text = Form1.pic.Width & " X " & Form1.pic.Height & " " & details & " image loaded !"
        ' This unlocks import_to_code, convert_to_file and batch_convert_to_file.
        image_loaded = True
    End Sub

    Public Sub refresh_options()
        With Form1
            ' Every box is cleared first, because the boxes are then set one at a time. Otherwise
            ' a box checked for an earlier setting would stay checked.
            .grob.CheckState = CheckState.Unchecked
            .grob2.CheckState = CheckState.Unchecked
            .grob4.CheckState = CheckState.Unchecked
            .pf2.CheckState = CheckState.Unchecked
            .pf3.CheckState = CheckState.Unchecked
            .pf4.CheckState = CheckState.Unchecked
            .pf5.CheckState = CheckState.Unchecked
            .hp49.CheckState = CheckState.Unchecked
            .hp48.CheckState = CheckState.Unchecked
            .gmask.CheckState = CheckState.Unchecked

            If mask = 1 Then .gmask.CheckState = CheckState.Checked

            ' Any dtype other than 1 checks hp49, matching the header choice in the save paths.
            If dtype = 1 Then
                .hp48.CheckState = CheckState.Checked
            Else
                .hp49.CheckState = CheckState.Checked
            End If
            ' Uses the same 1 to 7 order as the conversion dispatch. An out-of-range gtype leaves
            ' no format box checked.
            Select Case gtype
                Case 1
                    .grob4.CheckState = CheckState.Checked
                Case 2
                    .grob2.CheckState = CheckState.Checked
                Case 3
                    .grob.CheckState = CheckState.Checked
                Case 4
                    .pf2.CheckState = CheckState.Checked
                Case 5
                    .pf3.CheckState = CheckState.Checked
                Case 6
                    .pf4.CheckState = CheckState.Checked
                Case 7
                    .pf5.CheckState = CheckState.Checked
            End Select

        End With
    End Sub

#Region "Getting color data"

#Region "Get GROB mask data"

    ''' <summary>
    ''' The mask value is the low four bits of alpha: A=255 gives 15 and A=0 gives 0. Columns at or
    ''' past the bitmap width return 0, which pads the last byte of a row.
    ''' </summary>
    Public Function GetMask4(ByVal cx, ByVal cy) As Byte
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            GetMask4 = PixelColor.A And 15
        Else
            GetMask4 = 0
        End If
    End Function

    ''' <summary>
    ''' The mask value is the low two bits of alpha, so A=255 gives 3. Columns past the width give
    ''' 0.
    ''' </summary>
    Public Function GetMask2(ByVal cx, ByVal cy) As Byte
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            GetMask2 = PixelColor.A And 3
        Else
            GetMask2 = 0
        End If
    End Function

    ''' <summary>
    ''' The mask value is the low bit of alpha: A=255 gives 1 and A=254 gives 0.
    ''' </summary>
    Public Function GetMask1(ByVal cx, ByVal cy) As Byte
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            GetMask1 = PixelColor.A And 1
        Else
            GetMask1 = 0
        End If
    End Function

#End Region

#Region "Get GROB data"

    ''' <summary>
    ''' R+G+B runs from 0 to 765, and 765 \ 48 is 15, so the sum maps onto 16 levels. With inverter
    ''' 255, the XOR and the &amp;HF mask give 15 minus that level: white becomes 0 and black 15.
    ''' With inverter 0, white stays 15. Fully transparent pixels and columns past the bitmap width
    ''' give 0.
    ''' </summary>
    Public Function Get4bit(ByVal cx, ByVal cy) As Byte
        Dim av As Integer
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            av = 0
            If PixelColor.A > 0 Then
                Get4bit = (inverter Xor ((av + PixelColor.R + PixelColor.B + PixelColor.G) \ 48)) And &HF
            Else
                Get4bit = 0
            End If
        Else
            Get4bit = 0
        End If
    End Function

    ''' <summary>
    ''' Same scheme as Get4bit with four levels, since 765 \ 192 is 3. For example, R=G=B=128 gives
    ''' 384 \ 192 = 2, and 255 Xor 2 = 253, And 3 = 1.
    ''' </summary>
    Public Function Get2bit(ByVal cx, ByVal cy) As Byte
        Dim av As Integer
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            av = 0
            If PixelColor.A > 0 Then
                Get2bit = (inverter Xor ((av + PixelColor.R + PixelColor.G + PixelColor.B) \ 192)) And &H3
            Else
                Get2bit = 0
            End If
        Else
            Get2bit = 0
        End If
    End Function

    ''' <summary>
    ''' Thresholds the sum at 384. Brighter pixels give 1 before the XOR, so with inverter 255 they
    ''' turn into 0 and darker pixels into 1. R=G=B=128 sums to exactly 384 and ends as 0.
    ''' </summary>
    Public Function Get1bit(ByVal cx, ByVal cy) As Byte
        Dim av As Integer
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            av = 0
            If PixelColor.A > 0 Then
                Get1bit = (inverter Xor ((av + PixelColor.R + PixelColor.G + PixelColor.B) \ 384)) And &H1
            Else
                Get1bit = 0
            End If
        Else
            Get1bit = 0
        End If
    End Function

#End Region

#Region "Get PF data"

    ''' <summary>
    ''' Returns one inverted bit of the average brightness (R+G+B)\3. The bit number is 8-pcnt+pg,
    ''' so the planes cover the top pcnt bits and plane pcnt-1 reads bit 7. With pcnt=3, an average
    ''' of 200 (binary 11001000) has bits 7, 6 and 5 equal to 1, 1 and 0. After Not, these give 0, 0
    ''' and 1 for pg 2, 1 and 0. Alpha and inverter play no part here.
    ''' </summary>
    Public Function GetPF(ByVal pcnt, ByVal pg, ByVal cx, ByVal cy) As Byte
        Dim av As Integer
        If cx < bmp.Width Then
            Dim PixelColor As Color = bmp.GetPixel(cx, cy)
            av = 0
            av = (av + PixelColor.R + PixelColor.G + PixelColor.B) \ 3
            ' 2 ^ yields a Double, but it is an exact power of two, so \ still acts as a right
            ' shift.
            av = av \ (2 ^ ((8 - pcnt) + pg))
            GetPF = (Not av) And &H1
        Else
            GetPF = 0
        End If
    End Function

#End Region

#End Region

    ''' <summary>
    ''' "C:\img\a.hp" becomes "C:\img\mask_a.hp", "/img/a.hp" here "/img/mask_a.hp". A name with no
    ''' path separator just gets the prefix.
    ''' </summary>
    Public Function mask_file(ByRef name As String) As String
        Dim i As Integer
        Dim details() As Object
        Dim res As String
        details = Split(name, IO.Path.DirectorySeparatorChar)
        ' Joins every piece but the last back together with the separator. With only one piece the
        ' loop does not run, and res is still Nothing, which concatenation treats as empty.
        For i = 0 To details.Length - 2
            res &= details(i) & IO.Path.DirectorySeparatorChar
        Next
        res &= "mask_" & details(details.Length - 1)
        Return res
    End Function

#Region "Convert to file PF"

    ''' <summary>
    ''' Writes all pcnt planes to filename as one tall 1-bit image. The header records width w and
    ''' pcnt times the picture height, and the planes follow one another from the highest brightness
    ''' bit down.
    ''' </summary>
    Public Function ConvertAndSavePF(ByVal pcnt, ByVal filename) As Object
        Dim x, y As Object
        Dim bw As System.IO.BinaryWriter
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim lines As Object
        Dim binheader(4) As Byte
        Dim binsize(4) As Byte

        w = Form1.pic.Width
        ' The planes are stacked, so the stored height is pcnt picture heights: 64 rows with pcnt
        ' 4 give 256.
        h = Form1.pic.Height * pcnt
        ' cols is bytes per row, rounded up. A width of 131 gives 16 full bytes plus 1 byte for
        ' the last 3 pixels, so 17.
        cols = w \ 8
        If (w Mod 8) > 0 Then cols += 1
        ' Size in nibbles: two per data byte plus 15. With 17 columns and 64 rows this is
        ' 2*17*64+15 = 2191, or &H88F.
        bufsize = ((2 * cols) * h) + 15

        binheader(0) = &H1E
        binheader(1) = &H2B
        ' binheader(2) to (4) hold the five lowest nibbles of bufsize, lowest first, starting in
        ' the high half of byte 2. &H88F gives &HF0, &H88 and &H00. Bits above the fifth nibble
        ' are dropped.
        binheader(2) = (bufsize And &HF) * &H10
        binheader(3) = (bufsize And &HF0) \ &H10 Or (bufsize And &HF00) \ &H10
        binheader(4) = (bufsize And &HF000) \ &H1000 Or (bufsize And &HF0000) \ &H1000

        ' Packs the height and then the width as five nibbles each, lowest first. Bytes 0 and 1
        ' are the low 16 bits of the height. Byte 2 holds the height's fifth nibble, with the
        ' width's first nibble above it. Height &H40 and width &H83 give &H40, &H00, &H30, &H08,
        ' &H00.
        binsize(0) = (h And &HF) Or (h And &HF0)
        binsize(1) = (h And &HF00) \ &H100 Or (h And &HF000) \ &H100
        binsize(2) = (w And &HF) * &H10 Or (h And &HF0000) \ &H10000
        binsize(3) = (w And &HF0) \ &H10 Or (w And &HF00) \ &H10
        binsize(4) = (w And &HF000) \ &H1000 Or (w And &HF0000) \ &H1000

        ' FileMode.Create replaces any existing file. The write order is fixed: text header, size
        ' bytes, dimension bytes, then pixel rows.
        bw = New System.IO.BinaryWriter(System.IO.File.Open(filename, System.IO.FileMode.Create))
        bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
        bw.Write(binheader)
        bw.Write(binsize)
        Form1.progr.Minimum = 0
        ' The bar covers one plane, so it runs from 0 to the picture height again for each plane.
        Form1.progr.Maximum = (h / pcnt) - 1
        ' Counts down from pcnt-1, so the plane holding brightness bit 7 is written first.
        For y = pcnt - 1 To 0 Step -1
            ' DoEvents keeps the window responsive during the loop, and the wait cursor is set
            ' again after it.
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For lines = 0 To (h / pcnt) - 1
                Form1.progr.Value = lines
                For x = 0 To cols - 1
                    px = x * 8
                    ' Packs eight pixels per byte, with the leftmost pixel in bit 0. Pixels past
                    ' the bitmap width come back 0.
                    pbyte = GetPF(pcnt, y, px, lines) Or GetPF(pcnt, y, (px + 1), lines) * 2 Or GetPF(pcnt, y, (px + 2), lines) * 4 Or GetPF(pcnt, y, (px + 3), lines) * 8 Or GetPF(pcnt, y, (px + 4), lines) * 16 Or GetPF(pcnt, y, (px + 5), lines) * 32 Or GetPF(pcnt, y, (px + 6), lines) * 64 Or GetPF(pcnt, y, (px + 7), lines) * 128
                    bw.Write(pbyte)
                Next
            Next
            ' Because one operand of + is numeric, the text is turned into a number, so the
            ' counter goes up by one per plane.
            Form1.pass.Text = 1 + Form1.pass.Text
            Form1.sta.Refresh()
        Next
        bw.Close()
    End Function

#End Region

#Region "Convert to file 1 bit"

    Public Function ConvertAndSave1(ByVal filename) As Object
        Dim x, y As Object
        Dim bw As System.IO.BinaryWriter
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim binheader(4) As Byte
        Dim binsize(4) As Byte

        w = Form1.pic.Width
        ' Rows come from the picture box, while only columns are checked against bmp, so the two
        ' sizes have to agree.
        h = Form1.pic.Height
        cols = w \ 8
        If (w Mod 8) > 0 Then cols += 1
        bufsize = ((2 * cols) * h) + 15

        binheader(0) = &H1E
        binheader(1) = &H2B
        binheader(2) = (bufsize And &HF) * &H10
        binheader(3) = (bufsize And &HF0) \ &H10 Or (bufsize And &HF00) \ &H10
        binheader(4) = (bufsize And &HF000) \ &H1000 Or (bufsize And &HF0000) \ &H1000

        binsize(0) = (h And &HF) Or (h And &HF0)
        binsize(1) = (h And &HF00) \ &H100 Or (h And &HF000) \ &H100
        binsize(2) = (w And &HF) * &H10 Or (h And &HF0000) \ &H10000
        binsize(3) = (w And &HF0) \ &H10 Or (w And &HF00) \ &H10
        binsize(4) = (w And &HF000) \ &H1000 Or (w And &HF0000) \ &H1000

        bw = New System.IO.BinaryWriter(System.IO.File.Open(filename, System.IO.FileMode.Create))
        bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
        bw.Write(binheader)
        bw.Write(binsize)
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = h - 1
        For y = 0 To h - 1
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            Form1.progr.Value = y
            For x = 0 To cols - 1
                px = x * 8
                ' The leftmost pixel lands in bit 0. With inverter 255, a dark first pixel
                ' followed by seven light ones gives &H01.
                pbyte = Get1bit(px, y) Or Get1bit(px + 1, y) * 2 Or Get1bit(px + 2, y) * 4 Or Get1bit(px + 3, y) * 8 Or Get1bit(px + 4, y) * 16 Or Get1bit(px + 5, y) * 32 Or Get1bit(px + 6, y) * 64 Or Get1bit(px + 7, y) * 128
                bw.Write(pbyte)
            Next
        Next
        bw.Close()

        ' The mask file reuses binheader and binsize, because it has the same dimensions as the
        ' image. It goes to the name from mask_file.
        If mask = 1 Then
            ' The pass counter shows 2 while the mask is written.
            Form1.pass.Text = 2
            Form1.sta.Refresh()
            bw = New System.IO.BinaryWriter(System.IO.File.Open(mask_file(filename), System.IO.FileMode.Create))
            bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
            bw.Write(binheader)
            bw.Write(binsize)
            Form1.progr.Minimum = 0
            Form1.progr.Maximum = h - 1
            For y = 0 To h - 1
                My.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
                Form1.progr.Value = y
                For x = 0 To cols - 1
                    px = x * 8
                    pbyte = GetMask1(px, y) Or GetMask1(px + 1, y) * 2 Or GetMask1(px + 2, y) * 4 Or GetMask1(px + 3, y) * 8 Or GetMask1(px + 4, y) * 16 Or GetMask1(px + 5, y) * 32 Or GetMask1(px + 6, y) * 64 Or GetMask1(px + 7, y) * 128
                    bw.Write(pbyte)
                Next
            Next
            bw.Close()
        End If
    End Function

#End Region

#Region "Convert to file 2 bits"

    ''' <summary>
    ''' Same layout and mask handling as ConvertAndSave1, at two bits per pixel.
    ''' </summary>
    Public Function ConvertAndSave2(ByVal filename) As Object
        Dim x, y As Object
        Dim bw As System.IO.BinaryWriter
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim binheader(4) As Byte
        Dim binsize(4) As Byte

        ' w counts bits per row, not pixels, and this is also the value stored in the header. A
        ' width of 131 gives 262 and 33 bytes per row.
        w = Form1.pic.Width * 2
        h = Form1.pic.Height
        cols = w \ 8
        If (w Mod 8) > 0 Then
            cols += 1
        End If
        bufsize = ((2 * cols) * h) + 15

        binheader(0) = &H1E
        binheader(1) = &H2B
        binheader(2) = (bufsize And &HF) * &H10
        binheader(3) = (bufsize And &HF0) \ &H10 Or (bufsize And &HF00) \ &H10
        binheader(4) = (bufsize And &HF000) \ &H1000 Or (bufsize And &HF0000) \ &H1000

        binsize(0) = (h And &HF) Or (h And &HF0)
        binsize(1) = (h And &HF00) \ &H100 Or (h And &HF000) \ &H100
        binsize(2) = (w And &HF) * &H10 Or (h And &HF0000) \ &H10000
        binsize(3) = (w And &HF0) \ &H10 Or (w And &HF00) \ &H10
        binsize(4) = (w And &HF000) \ &H1000 Or (w And &HF0000) \ &H1000

        bw = New System.IO.BinaryWriter(System.IO.File.Open(filename, System.IO.FileMode.Create))
        bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
        bw.Write(binheader)
        bw.Write(binsize)
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = h - 1
        For y = 0 To h - 1
            Form1.progr.Value = y
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For x = 0 To cols - 1
                ' Each byte holds four pixels, with the leftmost in bits 0-1. 33 bytes reach pixel
                ' 131, which on a 131-wide image is past the edge and reads 0.
                px = x * 4
                pbyte = Get2bit(px, y) Or Get2bit(px + 1, y) * 4 Or Get2bit(px + 2, y) * 16 Or Get2bit(px + 3, y) * 64
                bw.Write(pbyte)
            Next
        Next
        bw.Close()

        ' The second pass writes the low two alpha bits to the mask file under the same header.
        If mask = 1 Then
            Form1.pass.Text = 2
            Form1.sta.Refresh()
            bw = New System.IO.BinaryWriter(System.IO.File.Open(mask_file(filename), System.IO.FileMode.Create))
            bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
            bw.Write(binheader)
            bw.Write(binsize)
            Form1.progr.Minimum = 0
            Form1.progr.Maximum = h - 1
            For y = 0 To h - 1
                Form1.progr.Value = y
                My.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
                For x = 0 To cols - 1
                    px = x * 4
                    pbyte = GetMask2(px, y) Or GetMask2(px + 1, y) * 4 Or GetMask2(px + 2, y) * 16 Or GetMask2(px + 3, y) * 64
                    bw.Write(pbyte)
                Next
            Next
            bw.Close()
        End If
    End Function

#End Region

#Region "Convert to file 4 bits"

    ''' <summary>
    ''' Same layout and mask handling as ConvertAndSave1, at four bits per pixel.
    ''' </summary>
    Public Function ConvertAndSave4(ByVal filename) As Object
        Dim x, y As Object
        Dim bw As System.IO.BinaryWriter
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim binheader(4) As Byte
        Dim binsize(4) As Byte

        ' A width of 131 gives w = 524 bits and 66 bytes per row. The last byte holds pixel 130
        ' and a padding 0.
        w = Form1.pic.Width * 4
        h = Form1.pic.Height
        cols = w \ 8
        If (w Mod 8) > 0 Then
            cols += 1
        End If
        bufsize = ((2 * cols) * h) + 15

        binheader(0) = &H1E
        binheader(1) = &H2B
        binheader(2) = (bufsize And &HF) * &H10
        binheader(3) = (bufsize And &HF0) \ &H10 Or (bufsize And &HF00) \ &H10
        binheader(4) = (bufsize And &HF000) \ &H1000 Or (bufsize And &HF0000) \ &H1000

        binsize(0) = (h And &HF) Or (h And &HF0)
        binsize(1) = (h And &HF00) \ &H100 Or (h And &HF000) \ &H100
        binsize(2) = (w And &HF) * &H10 Or (h And &HF0000) \ &H10000
        binsize(3) = (w And &HF0) \ &H10 Or (w And &HF00) \ &H10
        binsize(4) = (w And &HF000) \ &H1000 Or (w And &HF0000) \ &H1000

        bw = New System.IO.BinaryWriter(System.IO.File.Open(filename, System.IO.FileMode.Create))
        bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
        bw.Write(binheader)
        bw.Write(binsize)
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = h - 1
        For y = 0 To h - 1
            Form1.progr.Value = y
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For x = 0 To cols - 1
                px = x * 2
                ' Two pixels per byte, with the left one in the low nibble. Levels 15 and 3 give
                ' &H3F.
                pbyte = Get4bit(px, y) Or Get4bit(px + 1, y) * &H10
                bw.Write(pbyte)
            Next
        Next
        bw.Close()

        If mask = 1 Then
            Form1.pass.Text = 2
            Form1.sta.Refresh()
            bw = New System.IO.BinaryWriter(System.IO.File.Open(mask_file(filename), System.IO.FileMode.Create))
            bw.Write(System.Text.Encoding.ASCII.GetBytes(fileheader))
            bw.Write(binheader)
            bw.Write(binsize)
            Form1.progr.Minimum = 0
            Form1.progr.Maximum = h - 1
            For y = 0 To h - 1
                Form1.progr.Value = y
                My.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
                For x = 0 To cols - 1
                    px = x * 2
                    pbyte = GetMask4(px, y) Or GetMask4(px + 1, y) * &H10
                    bw.Write(pbyte)
                Next
            Next
            bw.Close()
        End If
    End Function

#End Region

#Region "Convert to code PF"

    ''' <summary>
    ''' Builds the same plane data as ConvertAndSavePF, but as text. It starts with "GROB" and the
    ''' header fields, adds each byte through import_byte, and ends with a space.
    ''' </summary>
    Public Function ConvertAndImportPF(ByVal pcnt) As Object
        Dim x, y As Object
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim lines As Object
        Dim res As String
        w = Form1.pic.Width
        h = Form1.pic.Height * pcnt
        cols = w \ 8
        If (w Mod 8) > 0 Then
            cols += 1
        End If
        bufsize = ((2 * cols) * h) + 15
        ' The size field here is bufsize-5, so 2191 is written from &H88A. Height and width each
        ' pass through add_lead_char and reverse.
        res = "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = (h / pcnt) - 1
        For y = pcnt - 1 To 0 Step -1
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For lines = 0 To (h / pcnt) - 1
                Form1.progr.Value = lines
                For x = 0 To cols - 1
                    px = x * 8
                    pbyte = GetPF(pcnt, y, px, lines) Or GetPF(pcnt, y, (px + 1), lines) * 2 Or GetPF(pcnt, y, (px + 2), lines) * 4 Or GetPF(pcnt, y, (px + 3), lines) * 8 Or GetPF(pcnt, y, (px + 4), lines) * 16 Or GetPF(pcnt, y, (px + 5), lines) * 32 Or GetPF(pcnt, y, (px + 6), lines) * 64 Or GetPF(pcnt, y, (px + 7), lines) * 128
                    res &= import_byte(pbyte)
                Next
            Next
            ' Raises the pass counter once per plane, as in ConvertAndSavePF.
            Form1.pass.Text = 1 + Form1.pass.Text
        Next
        Return res & " "
    End Function

#End Region

#Region "Convert to code 1 bit"

    ''' <summary>
    ''' Text form of ConvertAndSave1. The header and bytes use the same packing, and an optional
    ''' mask follows.
    ''' </summary>
    Public Function ConvertAndImport1() As Object
        Dim x, y As Object
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim res As String
        w = Form1.pic.Width
        h = Form1.pic.Height
        cols = w \ 8
        If (w Mod 8) > 0 Then
            cols += 1
        End If
        bufsize = ((2 * cols) * h) + 15
        res = "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = h - 1
        For y = 0 To h - 1
            Form1.progr.Value = y
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For x = 0 To cols - 1
                px = x * 8
                pbyte = Get1bit(px, y) Or Get1bit(px + 1, y) * 2 Or Get1bit(px + 2, y) * 4 Or Get1bit(px + 3, y) * 8 Or Get1bit(px + 4, y) * 16 Or Get1bit(px + 5, y) * 32 Or Get1bit(px + 6, y) * 64 Or Get1bit(px + 7, y) * 128
                res &= import_byte(pbyte)
            Next
        Next
        If mask = 1 Then
            Form1.pass.Text = 2
            Form1.sta.Refresh()
            ' The mask follows on a new line as a second GROB with identical header text.
            res = res & vbLf & "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
            Form1.progr.Minimum = 0
            Form1.progr.Maximum = h - 1
            For y = 0 To h - 1
                Form1.progr.Value = y
                My.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
                For x = 0 To cols - 1
                    px = x * 8
                    pbyte = GetMask1(px, y) Or GetMask1(px + 1, y) * 2 Or GetMask1(px + 2, y) * 4 Or GetMask1(px + 3, y) * 8 Or GetMask1(px + 4, y) * 16 Or GetMask1(px + 5, y) * 32 Or GetMask1(px + 6, y) * 64 Or GetMask1(px + 7, y) * 128
                    res &= import_byte(pbyte)
                Next
            Next
        End If
        Return res & " "
    End Function

#End Region

#Region "Convert to code 2 bits"

    ''' <summary>
    ''' Text form of ConvertAndSave2, with the width counted in bits as there.
    ''' </summary>
    Public Function ConvertAndImport2() As Object
        Dim x, y As Object
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim res As String
        w = Form1.pic.Width * 2
        h = Form1.pic.Height
        cols = w \ 8
        If (w Mod 8) > 0 Then
            cols += 1
        End If
        bufsize = ((2 * cols) * h) + 15
        res = "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = h - 1
        For y = 0 To h - 1
            Form1.progr.Value = y
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For x = 0 To cols - 1
                px = x * 4
                pbyte = Get2bit(px, y) Or Get2bit(px + 1, y) * 4 Or Get2bit(px + 2, y) * 16 Or Get2bit(px + 3, y) * 64
                res &= import_byte(pbyte)
            Next
        Next
        If mask = 1 Then
            Form1.pass.Text = 2
            Form1.sta.Refresh()
            ' The second GROB carries the low two alpha bits under the same header.
            res = res & vbLf & "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
            Form1.progr.Minimum = 0
            Form1.progr.Maximum = h - 1
            For y = 0 To h - 1
                Form1.progr.Value = y
                My.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
                For x = 0 To cols - 1
                    px = x * 4
                    pbyte = GetMask2(px, y) Or GetMask2(px + 1, y) * 4 Or GetMask2(px + 2, y) * 16 Or GetMask2(px + 3, y) * 64
                    res &= import_byte(pbyte)
                Next
            Next
        End If
        Return res & " "
    End Function

#End Region

#Region "Convert to code 4 bits"

    ''' <summary>
    ''' Text form of ConvertAndSave4. Two pixels go per byte, the left one in the low nibble.
    ''' </summary>
    Public Function ConvertAndImport4() As Object
        Dim x, y As Object
        Dim pbyte As Byte
        Dim bufsize As Object
        Dim h, w As Object
        Dim cols, px As Object
        Dim res As String
        w = Form1.pic.Width * 4
        h = Form1.pic.Height
        cols = w \ 8
        If (w Mod 8) > 0 Then
            cols += 1
        End If
        bufsize = ((2 * cols) * h) + 15
        res = "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
        Form1.progr.Minimum = 0
        Form1.progr.Maximum = h - 1
        For y = 0 To h - 1
            Form1.progr.Value = y
            My.Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor
            For x = 0 To cols - 1
                px = x * 2
                pbyte = Get4bit(px, y) Or Get4bit(px + 1, y) * &H10
                res &= import_byte(pbyte)
            Next
        Next
        If mask = 1 Then
            Form1.pass.Text = 2
            Form1.sta.Refresh()
            ' The second GROB carries the low four alpha bits under the same header.
            res = res & vbLf & "GROB " & add_lead_char(Hex(bufsize - 5), 5, "0") & " " & reverse(add_lead_char(Hex(h), 5, "0")) & reverse(add_lead_char(Hex(w), 5, "0"))
            Form1.progr.Minimum = 0
            Form1.progr.Maximum = h - 1
            For y = 0 To h - 1
                Form1.progr.Value = y
                My.Application.DoEvents()
                Cursor.Current = Cursors.WaitCursor
                For x = 0 To cols - 1
                    px = x * 2
                    pbyte = GetMask4(px, y) Or GetMask4(px + 1, y) * &H10
                    res &= import_byte(pbyte)
                Next
            Next
        End If
        Return res & " "
    End Function

#End Region

#Region "convert to code"

    Public Sub import_to_code()
        If image_loaded = True Then
            ' A new Bitmap is read from the picture box's file on each run, so the pixels match
            ' the image loaded last.
            bmp = New Bitmap(Form1.pic.ImageLocation)
            reset_progress()
            ' With a mask, the gray levels are left uninverted.
            If mask = 1 Then inverter = 0
            Select Case gtype
                Case 1
                    ' SelectedText replaces whatever is selected in source with the generated
                    ' text.
                    Form1.source.SelectedText = ConvertAndImport4()
                Case 2
                    Form1.source.SelectedText = ConvertAndImport2()
                Case 3
                    Form1.source.SelectedText = ConvertAndImport1()
                Case 4
                    Form1.source.SelectedText = ConvertAndImportPF(2)
                Case 5
                    Form1.source.SelectedText = ConvertAndImportPF(3)
                Case 6
                    Form1.source.SelectedText = ConvertAndImportPF(4)
                Case 7
                    Form1.source.SelectedText = ConvertAndImportPF(5)
            End Select
            ' The pixels are let go at once, so the image file is not held open.
            bmp.Dispose()
            ' Restores the default inversion so that later runs without a mask are unaffected.
            inverter = 255
            reset_progress()
            ' Moves the caret past the selection and collapses it, so a later import lands after
            ' this one.
            Form1.source.SelectionStart += Form1.source.SelectionLength
            Form1.source.SelectionLength = 0
            Cursor.Current = Cursors.Default
            Form1.status.Text = "DONE... Imported to code !"
            Form1.tab.SelectTab(0)
        Else
            ' Without an image, OK on the prompt only opens the file dialog; the conversion is not
            ' run afterwards.
            If MsgBox("Image not loaded" & vbLf & "to load the image click OK !", _
                    MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Image Converter :") = MsgBoxResult.Ok _
             Then import_image()
        End If
    End Sub

#End Region

#Region "convert to file"

    Public Sub convert_to_file()
        If image_loaded = True Then
            Form1.export.Title = "Image Converter Export :"
            If Form1.export.ShowDialog() = DialogResult.OK Then
                Dim name As String = Form1.export.FileName
                ' Nothing is read or written if the dialog is cancelled.
                bmp = New Bitmap(Form1.pic.ImageLocation)
                reset_progress()
                If mask = 1 Then inverter = 0
                ' fileheader must be set before the ConvertAndSave functions run, since they write
                ' it first.
                If dtype = 1 Then fileheader = "HPHP48-X" Else fileheader = "HPHP49-X"
                Select Case gtype
                    Case 1
                        ConvertAndSave4(name)
                    Case 2
                        ConvertAndSave2(name)
                    Case 3
                        ConvertAndSave1(name)
                    Case 4
                        ConvertAndSavePF(2, name)
                    Case 5
                        ConvertAndSavePF(3, name)
                    Case 6
                        ConvertAndSavePF(4, name)
                    Case 7
                        ConvertAndSavePF(5, name)
                End Select
                bmp.Dispose()
                inverter = 255
                reset_progress()
                Cursor.Current = Cursors.Default
                Form1.status.Text = "DONE... Converted to file !"
            End If
        Else
            If MsgBox("Image not loaded" & vbLf & "to load the image click OK !", _
                     MsgBoxStyle.OkCancel Or MsgBoxStyle.Information, "Image Converter :") = MsgBoxResult.Ok _
             Then import_image()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Works like convert_to_file, but uses the given name and shows no dialog. If no image is
    ''' loaded it does nothing.
    ''' </summary>
    Public Sub batch_convert_to_file(ByVal name)
        If image_loaded = True Then
            bmp = New Bitmap(Form1.pic.ImageLocation)
            reset_progress()
            If mask = 1 Then inverter = 0
            If dtype = 1 Then fileheader = "HPHP48-X" Else fileheader = "HPHP49-X"
            Select Case gtype
                Case 1
                    ConvertAndSave4(name)
                Case 2
                    ConvertAndSave2(name)
                Case 3
                    ConvertAndSave1(name)
                Case 4
                    ConvertAndSavePF(2, name)
                Case 5
                    ConvertAndSavePF(3, name)
                Case 6
                    ConvertAndSavePF(4, name)
                Case 7
                    ConvertAndSavePF(5, name)
            End Select
            bmp.Dispose()
            inverter = 255
            reset_progress()
            Cursor.Current = Cursors.Default
            Form1.status.Text = "DONE... Converted to file !"
        End If
    End Sub

    ''' <summary>
    ''' Every image of the folder is written beside it, with the extension that "to File" gives the
    ''' current format.
    ''' </summary>
    Public Sub batch_convert(ByVal path As String)
        ' GetFiles lists only the folder's own files, not those in subfolders.
        For Each name As String In IO.Directory.GetFiles(path)
            Dim ext As String = LCase(IO.Path.GetExtension(name))
            ' ext <> "" skips files with no extension, whose lone "." would match anywhere. ".PNG"
            ' is lower-cased and ".png." is found, while ".jp" gives ".jp." and is not.
            If ext <> "" And InStr(image_extensions & ".", ext & ".") > 0 Then
                ' load_image switches the tab and updates the status line for each file.
                load_image(name)
                ' Choose is 1-based on gtype, so gtype 3 turns "a.png" into "a.gro".
                batch_convert_to_file(IO.Path.ChangeExtension(name, Choose(gtype, "gro4", "gro2", "gro", "pf2", "pf3", "pf4", "pf5")))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets the progress bar to its minimum and the pass counter to 1. It runs both before and
    ''' after each conversion.
    ''' </summary>
    Private Sub reset_progress()
        Form1.progr.Value = Form1.progr.Minimum
        Form1.pass.Text = 1
    End Sub

End Module
