''' <summary>
''' Edits a 4096-byte EEPROM image for a logger board and runs avrdude command lines that read or
''' write that image and the chip's fuses and flash. Button1_Click loads a file into the shared
''' Hexfile buffer and decodes fields at fixed byte offsets into text boxes. Button4_Click encodes
''' the text boxes back into the same offsets and writes the whole buffer to the output path, so
''' both handlers must agree on every offset, length and byte order. Field access in both goes
''' through MidByteGet, MidBytePut and MidBytePutByte. The command buttons pass text box contents to
''' CMD_Aufrufen, which runs them through cmd and shows the output in TextBox20, while Form1_Load
''' and Form1_FormClosing carry paths, port and commands through My.Settings.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Shared by Button1_Click and Button4_Click. Button1_Click replaces it with the array read
    ''' from the input file, so its length then equals that file's length. Button4_Click patches
    ''' fields in place and writes all of it out. Bytes that no field covers pass through unchanged
    ''' unless CheckBox1 clears the buffer.
    ''' </summary>
    Private Hexfile(4095) As Byte               '4k Byte Buffer, entspricht EEPROM-Speicher
    ''' <summary>
    ''' Scratch array for one field at a time. Each assignment replaces it with the array returned
    ''' by MidByteGet or by an encoding call, so its declared size of 51 is not kept.
    ''' </summary>
    Private hextemp(50) As Byte
    Private procID As Integer


    ''' <summary>
    ''' Copies the persisted My.Settings values into the path, COM port and command text boxes.
    ''' Form1_FormClosing writes the same nine settings back, so a new setting needs a line in both
    ''' handlers.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Uebergabe der Settings
        TextBox1.Text = My.Settings.Inputfile
        TextBox2.Text = My.Settings.Outputfile
        TextBox19.Text = My.Settings.COMPort
        TextBox21.Text = My.Settings.FusesLesen
        TextBox22.Text = My.Settings.FusesSchreiben1
        TextBox23.Text = My.Settings.FusesSchreiben2
        TextBox24.Text = My.Settings.FusesSchreiben3
        TextBox25.Text = My.Settings.ProgrammSchreiben
        TextBox26.Text = My.Settings.KonfigurationLesen
        TextBox27.Text = My.Settings.KonfigurationSchreiben

    End Sub

    ''' <summary>
    ''' Copies the text boxes back into My.Settings as the form closes, so the values shown at that
    ''' moment are what the settings hold when the application ends.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Settings setzen beim Beenden des Programms

        My.Settings.Inputfile = TextBox1.Text
        My.Settings.Outputfile = TextBox2.Text
        My.Settings.FusesLesen = TextBox21.Text
        My.Settings.FusesSchreiben1 = TextBox22.Text
        My.Settings.FusesSchreiben2 = TextBox23.Text
        My.Settings.FusesSchreiben3 = TextBox24.Text
        My.Settings.ProgrammSchreiben = TextBox25.Text
        My.Settings.KonfigurationLesen = TextBox26.Text
        My.Settings.KonfigurationSchreiben = TextBox27.Text
        My.Settings.COMPort = TextBox19.Text


    End Sub

    ''' <summary>
    ''' Decodes the image field by field in the offset order Button4_Click writes it. Any exception
    ''' ends decoding at that field and shows the message: for example a missing file, a file
    ''' shorter than an offset, or text that is not valid Base64. Boxes filled before that field
    ''' keep their new values and later ones keep their old ones.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try




            ' ReadAllBytes returns a new array of the file's length, replacing the 4096-byte
            ' buffer. Decoding every field reads up to index 4059, so a shorter file raises
            ' IndexOutOfRangeException at the first field past its end, caught below.
            Hexfile = My.Computer.FileSystem.ReadAllBytes(TextBox1.Text)

            ' MidByteGet returns Länge+1 bytes, so this reads indices 1 through 13. Zero bytes
            ' after a shorter name, written by MidBytePut's fill, stay in the string as NUL
            ' characters.
            TextBox3.Text = System.Text.Encoding.Default.GetString(MidByteGet(Hexfile, 1, 12))

            hextemp = MidByteGet(Hexfile, 14, 6)
            ' Hex prints each of the six MAC bytes without leading zeros, so 10 becomes A rather
            ' than 0A. Convert.ToInt32 with base 16 in Button4_Click reads either form back.
            TextBox4.Text = Hex(hextemp(0)) + ":" + Hex(hextemp(1)) + ":" + Hex(hextemp(2)) + ":" + Hex(hextemp(3)) + ":" + Hex(hextemp(4)) + ":" + Hex(hextemp(5))

            hextemp = MidByteGet(Hexfile, 20, 4)
            ' Bytes 20 to 23 become dotted decimal in stored order. The four-byte blocks at 24,
            ' 28, 32, 36 and 200 follow the same pattern.
            TextBox5.Text = hextemp(0).ToString + "." + hextemp(1).ToString + "." + hextemp(2).ToString + "." + hextemp(3).ToString

            hextemp = MidByteGet(Hexfile, 24, 4)
            TextBox6.Text = hextemp(0).ToString + "." + hextemp(1).ToString + "." + hextemp(2).ToString + "." + hextemp(3).ToString

            hextemp = MidByteGet(Hexfile, 28, 4)
            TextBox7.Text = hextemp(0).ToString + "." + hextemp(1).ToString + "." + hextemp(2).ToString + "." + hextemp(3).ToString

            hextemp = MidByteGet(Hexfile, 32, 4)
            TextBox8.Text = hextemp(0).ToString + "." + hextemp(1).ToString + "." + hextemp(2).ToString + "." + hextemp(3).ToString

            hextemp = MidByteGet(Hexfile, 36, 4)
            TextBox9.Text = hextemp(0).ToString + "." + hextemp(1).ToString + "." + hextemp(2).ToString + "." + hextemp(3).ToString

            hextemp = MidByteGet(Hexfile, 200, 4)
            TextBox10.Text = hextemp(0).ToString + "." + hextemp(1).ToString + "." + hextemp(2).ToString + "." + hextemp(3).ToString

            hextemp = MidByteGet(Hexfile, 204, 2)
            ' The port at 204 is big-endian: hextemp(0) is the high byte, so bytes 2 and 75 give
            ' 2*256+75 = 587. Every other 16-bit field below is low byte first.
            TextBox11.Text = (Convert.ToInt16(hextemp(0)) * 256 + Convert.ToInt16(hextemp(1))).ToString

            ' Reads 32 bytes, indices 206 through 237. That is the 31-byte field Button4_Click
            ' writes at 206 plus byte 237, which Button4_Click does not write.
            hextemp = MidByteGet(Hexfile, 206, 31)
            TextBox12.Text = System.Text.Encoding.Default.GetString(hextemp)
            ' Drops the first and the last character read, the "<" and ">" written by Button4_Click.
            TextBox12.Text = Mid$(TextBox12.Text, 2, Len(TextBox12.Text) - 2)

            TextBox13.Text = System.Text.Encoding.Default.GetString(MidByteGet(Hexfile, 238, 47))
            ' The field holds Base64 text followed by CR LF, and FromBase64String skips the CR and
            ' LF. The decoded bytes are turned back into text with the same Default encoding
            ' Button4_Click used.
            hextemp = Convert.FromBase64String(TextBox13.Text)
            TextBox13.Text = System.Text.Encoding.Default.GetString(hextemp)

            ' Same Base64 round trip as the field at 238, here for the 31-byte field at 286.
            TextBox14.Text = System.Text.Encoding.Default.GetString(MidByteGet(Hexfile, 286, 31))
            hextemp = Convert.FromBase64String(TextBox14.Text)
            TextBox14.Text = System.Text.Encoding.Default.GetString(hextemp)

            hextemp = MidByteGet(Hexfile, 318, 31)
            TextBox15.Text = System.Text.Encoding.Default.GetString(hextemp)
            ' Same trimming as the field at 206, removing the angle brackets Button4_Click puts
            ' around the text stored at 318.
            TextBox15.Text = Mid$(TextBox15.Text, 2, Len(TextBox15.Text) - 2)

            hextemp = MidByteGet(Hexfile, 571, 2)
            ' Little-endian: hextemp(1) is the high byte, so bytes 16 and 39 give 39*256+16 =
            ' 10000.
            TextBox16.Text = (Convert.ToInt16(hextemp(1)) * 256 + Convert.ToInt16(hextemp(0))).ToString


            hextemp = MidByteGet(Hexfile, 573, 4)
            ' Four bytes, low byte first, combined in Int64 so a high byte above 127 cannot
            ' overflow. For example, bytes 160, 134, 1, 0 give 1*65536+134*256+160 = 100000.
            TextBox17.Text = (Convert.ToInt64(hextemp(3)) * 256 * 256 * 256 + Convert.ToInt64(hextemp(2)) * 256 * 256 + Convert.ToInt64(hextemp(1)) * 256 + Convert.ToInt64(hextemp(0))).ToString

            hextemp = MidByteGet(Hexfile, 577, 2)
            TextBox18.Text = (Convert.ToInt16(hextemp(1)) * 256 + Convert.ToInt16(hextemp(0))).ToString

            hextemp = MidByteGet(Hexfile, 579, 1)
            ' Single-byte fields at 579 and 580 are shown as plain numbers. Button4_Click keeps
            ' only 0, 1 or 2 at 579 and only 0 or 1 at 580.
            TextBox29.Text = hextemp(0).ToString
            hextemp = MidByteGet(Hexfile, 580, 1)
            TextBox28.Text = hextemp(0).ToString
            hextemp = MidByteGet(Hexfile, 581, 2)
            TextBox30.Text = (Convert.ToInt16(hextemp(1)) * 256 + Convert.ToInt16(hextemp(0))).ToString


            ' Reads 41 bytes, 583 through 623, for the 40-byte text field. The last of them is the
            ' low byte of the 16-bit value at 623.
            TextBox31.Text = System.Text.Encoding.Default.GetString(MidByteGet(Hexfile, 583, 40))

            hextemp = MidByteGet(Hexfile, 623, 2)
            TextBox32.Text = (Convert.ToInt16(hextemp(1)) * 256 + Convert.ToInt16(hextemp(0))).ToString

            Dim dt1 As Date
            ' The reference day is parsed from a string, so the result depends on the current
            ' culture's date format. Button4_Click uses the same day as a date literal.
            dt1 = "27.8.2011"
            hextemp = MidByteGet(Hexfile, 625, 4)
            Dim diff1 As Integer
            ' diff1 is Integer, so the Int64 sum is narrowed on assignment, and a stored value
            ' above 2147483647 raises OverflowException.
            diff1 = Convert.ToInt64(hextemp(3)) * 256 * 256 * 256 + Convert.ToInt64(hextemp(2)) * 256 * 256 + Convert.ToInt64(hextemp(1)) * 256 + Convert.ToInt64(hextemp(0))
            ' The stored value counts days with 4256 at the reference day. So 4256 shows that day,
            ' 4257 the next, and 4018 the day 238 days before it.
            diff1 = diff1 - 4256

            ' The resulting day is shown in the current culture's short date format, which
            ' Button4_Click parses back.
            TextBox33.Text = dt1.AddDays(diff1).Date

            hextemp = MidByteGet(Hexfile, 1061, 2)
            ' Two bytes at 1061, low byte first. Button4_Click writes only 0 or 1 here.
            TextBox34.Text = (Convert.ToInt16(hextemp(1)) * 256 + Convert.ToInt16(hextemp(0))).ToString


            ' Reads 7 bytes, 4051 through 4057, for the 6-character field. Byte 4057 is not
            ' written by Button4_Click.
            TextBox35.Text = System.Text.Encoding.Default.GetString(MidByteGet(Hexfile, 4051, 6))
            hextemp = MidByteGet(Hexfile, 4058, 1)
            TextBox36.Text = hextemp(0).ToString


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns Länge+1 bytes, because the array bound is Länge and the loop runs from Start to
    ''' Start+Länge inclusive. For example, Start 20 and Länge 4 copies indices 20 to 24 into
    ''' hexout(0) to hexout(4). Any index past the end of Hex1 raises IndexOutOfRangeException.
    ''' Numeric callers use only the leading bytes, while text fields decode the whole slice.
    ''' </summary>
    Public Function MidByteGet(ByRef Hex1() As Byte, Start As Integer, Länge As Integer) As Byte()
        ' Ausgabe einer Inhaltsregion des Byte-Arrays als Byte-Array
        Dim hexout(Länge) As Byte
        Dim i As Integer

        For i = Start To Start + Länge
            hexout(i - Start) = Hex1(i)
        Next
        Return hexout
    End Function

    ''' <summary>
    ''' Writes at most Länge characters of Inhalt, so a longer string is cut at the end of the field.
    ''' The zero fill only runs when Inhalt is shorter than Länge.
    ''' </summary>
    Public Sub MidBytePut(ByRef Hex1() As Byte, Start As Integer, Länge As Integer, Inhalt As String)
        ' Einspeicherung eines ASCII-Strings aus Inhalt in das vorgegebene Byte-Array
        ' ist der String zu lang, wird er abgeschnitten
        ' ist der String zu kurz, werden die restlichen Zeichen gefüllt
        ' mit #0 == Nullbyte

        Dim Inhaltslänge As Integer
        Dim i As Integer

        ' Len returns 0 for Nothing, so an empty or Nothing string only runs the zero fill.
        Inhaltslänge = Len(Inhalt)
        If Inhaltslänge > Länge Then Inhaltslänge = Länge

        For i = Start To Start + Inhaltslänge - 1
            ' Each Char is converted by its character code. Convert.ToByte throws
            ' OverflowException for a code above 255, and Button4_Click does not catch it.
            Hex1(i) = Convert.ToByte(Inhalt(i - Start))
        Next

        ' Fills the rest of the field. With Inhalt "abc" and Länge 6 at Start 10, bytes 10 to 12
        ' hold the letters and bytes 13 to 15 are set to 0.
        For i = Start + Inhaltslänge To Start + Länge - 1
            Hex1(i) = 0
        Next
    End Sub

    ''' <summary>
    ''' CByte rounds a fractional value and raises OverflowException outside 0 to 255. The
    ''' multi-byte fields in Button4_Click split their values into bytes before calling this.
    ''' </summary>
    Public Sub MidBytePutByte(ByRef Hex1() As Byte, Start As Integer, Inhalt As Integer)
        ' Einspeicherung des Byte-Arrays Inhalt in das vorgegebene Byte-Array
        ' Boundarycheck ist hierbei nicht enthalten.
        Hex1(Start) = CByte(Inhalt)

    End Sub

    ''' <summary>
    ''' Encodes every text box into its fixed offset in Hexfile and writes the whole buffer to the
    ''' output path. Fields are written in place, so a field that fails its format check keeps
    ''' whatever the buffer already held there: the last loaded file, or zeros after CheckBox1
    ''' clears it. Only the final file write is inside a Try, so a conversion exception earlier ends
    ''' the handler before the file is written.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Vergleich As Date
        Dim i As Integer
        Dim stringtemp As String
        Dim Zahl As Integer
        Dim Restwert As Long
        Dim Wert As Long
        Dim Dividend As Long
        Dim stringarray(-1) As String
        Dim eReadinterval As Integer
        Dim eByteStatus As Integer
        '
        ' Zerlegung des Datenstroms in Anteile und Einspeicherung des Werts des Anteils
        ' in das Hexfile
        ' und anschliessende BufferEinspeicherung in die Datei.
        '

        ' Input aus der Textbox in das Byte-Array Hexfile einspeichern


        If CheckBox1.Checked = True Then

            ' Zeroes all 4096 positions before the fields are written, so only bytes this handler
            ' sets survive. This needs Hexfile to hold at least 4096 bytes, otherwise Array.Clear
            ' throws ArgumentException.
            Array.Clear(Hexfile, 0, 4096)
        End If


        ' Writes 12 characters at indices 1 through 12; Button1_Click reads 1 through 13.
        MidBytePut(Hexfile, 1, 12, TextBox3.Text)


        ' Zerlegung einer MAC-Adresse in einzelne Bytes

        stringarray = TextBox4.Text.Split(New Char() {":"c})
        ' An upper bound of 5 means exactly six parts. Each part is parsed as hexadecimal, so "ff"
        ' and "FF" both give 255. A non-hex part throws FormatException, and a part above ff makes
        ' CByte throw.
        If stringarray.GetUpperBound(0) = 5 Then
            For i = 0 To 5
                MidBytePutByte(Hexfile, 14 + i, Convert.ToInt32(stringarray(i), 16))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen der MAC-Adresse, wird nicht abgespeichert.")
        End If

        ' Zerlegung einer IP-Adresse in einzelne Bytes


        ReDim stringarray(0)
        ' Val reads the leading number of each part and returns 0 for text that does not start
        ' with one, so "x" is stored as 0 while 256 makes CByte throw. The same four-part check
        ' and parsing repeat for the blocks at 24, 28, 32, 36 and 200.
        stringarray = TextBox5.Text.Split(New Char() {"."c})
        ' Exactly four parts are needed. "192.168.1" fails the check and leaves bytes 20 to 23 as
        ' they were.
        If stringarray.GetUpperBound(0) = 3 Then
            For i = 0 To 3
                MidBytePutByte(Hexfile, 20 + i, Val(stringarray(i)))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen der IP-Adresse, wird nicht abgespeichert.")
        End If

        ' Zerlegung einer Subnet Mask in einzelne Bytes

        ReDim stringarray(0)
        stringarray = TextBox6.Text.Split(New Char() {"."c})
        If stringarray.GetUpperBound(0) = 3 Then
            For i = 0 To 3
                MidBytePutByte(Hexfile, 24 + i, Val(stringarray(i)))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen der Subnet Mask, wird nicht abgespeichert.")
        End If

        ' Zerlegung eines Defaultgateway in einzelne Bytes

        ReDim stringarray(0)
        stringarray = TextBox7.Text.Split(New Char() {"."c})
        If stringarray.GetUpperBound(0) = 3 Then
            For i = 0 To 3
                MidBytePutByte(Hexfile, 28 + i, Val(stringarray(i)))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen des Default Gateway, wird nicht abgespeichert.")
        End If

        ' Zerlegung eines Name Servers in einzelne Bytes

        ReDim stringarray(0)
        stringarray = TextBox8.Text.Split(New Char() {"."c})
        If stringarray.GetUpperBound(0) = 3 Then
            For i = 0 To 3
                MidBytePutByte(Hexfile, 32 + i, Val(stringarray(i)))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen des Name Servers, wird nicht abgespeichert.")
        End If

        ' Zerlegung eines NTP Servers in einzelne Bytes

        ReDim stringarray(0)
        stringarray = TextBox9.Text.Split(New Char() {"."c})
        If stringarray.GetUpperBound(0) = 3 Then
            For i = 0 To 3
                MidBytePutByte(Hexfile, 36 + i, Val(stringarray(i)))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen des NTP Servers, wird nicht abgespeichert.")
        End If

        ' Zerlegung eines SMTP Servers in einzelne Bytes

        ReDim stringarray(0)
        stringarray = TextBox10.Text.Split(New Char() {"."c})
        If stringarray.GetUpperBound(0) = 3 Then
            For i = 0 To 3
                MidBytePutByte(Hexfile, 200 + i, Val(stringarray(i)))
            Next
        Else
            MessageBox.Show("Fehler beim Zerlegen des SMTP Servers, wird nicht abgespeichert.")
        End If


        ReDim stringarray(0)
        ' Einspeicherung des SMTP Serverports
        Zahl = CInt(Val(TextBox11.Text))
        ' Stored big-endian to match Button1_Click: 587 gives 2 at 204 and 587-2*256 = 75 at 205.
        ' A port above 65535 makes the high byte exceed 255 and CByte throws.
        MidBytePutByte(Hexfile, 204, CInt(Int((Zahl) / 256)))
        MidBytePutByte(Hexfile, 205, CInt(Zahl - (Int(Zahl / 256)) * 256))

        ' Einbearbeitung eines maximal 31 langen Strings in das Hexfile
        ' und Ergänzung auf die Länge 31 mit Nullen
        '

        stringtemp = TextBox12.Text

        ' The address is cut to 29 characters, so with "<" and ">" it fills at most the 31 bytes.
        If Len(stringtemp) > 29 Then stringtemp = Strings.Left(stringtemp, 29)

        stringtemp = "<" & stringtemp & ">"
        ' With 29 characters plus brackets the text fills all 31 bytes and no zero byte is left.
        ' Shorter text is zero-filled up to index 236.
        MidBytePut(Hexfile, 206, 31, stringtemp)

        ' Einbearbeitung eines maximal 47/( 48=ohne \r\n )) langen Strings in das Hexfile

        hextemp = System.Text.Encoding.Default.GetBytes(TextBox13.Text)
        ' The text is converted with the Default encoding before Base64, matching Button1_Click's
        ' decode. For example, 7 input bytes give 12 Base64 characters, CR LF makes 14, and the
        ' remaining 33 bytes are zero-filled.
        stringtemp = Convert.ToBase64String(hextemp)
        stringtemp = stringtemp + vbCrLf

        ' Up to 33 input bytes fit whole (44 Base64 characters plus CR LF = 46). Longer input is
        ' cut inside the Base64 text and loses its CR LF.
        If Len(stringtemp) > 47 Then stringtemp = Strings.Left(stringtemp, 47)

        MidBytePut(Hexfile, 238, 47, stringtemp)

        ' Einbearbeitung eines maximal 31 langen Strings in das Hexfile

        hextemp = System.Text.Encoding.Default.GetBytes(TextBox14.Text)
        stringtemp = Convert.ToBase64String(hextemp)
        stringtemp = stringtemp + vbCrLf

        ' In the 31-byte field at 286, up to 21 input bytes fit whole (28 characters plus CR LF =
        ' 30).
        If Len(stringtemp) > 31 Then stringtemp = Strings.Left(stringtemp, 31)

        MidBytePut(Hexfile, 286, 31, stringtemp)

        '
        ' Einbearbeitung eines maximal 31 langen Strings in das Hexfile
        ' und Ergänzung auf die Länge 31 mit Nullen
        '
        stringtemp = TextBox15.Text

        ' Same 29-character limit as the sender field, so with the brackets the text fits indices
        ' 318 through 348.
        If Len(stringtemp) > 29 Then stringtemp = Strings.Left(stringtemp, 29)

        stringtemp = "<" & stringtemp & ">"
        MidBytePut(Hexfile, 318, 31, stringtemp)
        '  #######################################################################################################

        '
        ' Einspeicherung der Anlagenleistung

        Zahl = CInt(Val(TextBox16.Text))
        ' Little-endian, high byte at 572: 10000 gives 39 at 572 and 10000-39*256 = 16 at 571. A
        ' negative value yields a high part of -1, which CByte rejects.
        MidBytePutByte(Hexfile, 572, CInt(Int((Zahl) / 256)))
        MidBytePutByte(Hexfile, 571, CInt(Zahl - (Int(Zahl / 256)) * 256))

        ' Einspeicherung der S0-Zählerstand
        Wert = CLng(Val(TextBox17.Text))
        ' Splits the count into four bytes, low byte first, taking the remainder and quotient by
        ' 256 at each step; 100000 yields 160, 134, 1, 0 for bytes 573 to 576. Each byte is a
        ' floor-based remainder, so it stays within 0 to 255. A count of 2^32 or more loses its
        ' higher bits, and -1 is stored as 255, 255, 255, 255.
        Restwert = CLng(Wert - (Int(Wert / 256)) * 256)
        Dividend = CLng(Int(Wert / 256))

        MidBytePutByte(Hexfile, 573, CInt(Restwert))
        Restwert = CLng(Dividend - (Int(Dividend / 256)) * 256)
        Dividend = CLng(Int(Dividend / 256))

        MidBytePutByte(Hexfile, 574, CInt(Restwert))
        Restwert = CLng(Dividend - (Int(Dividend / 256)) * 256)
        Dividend = CLng(Int(Dividend / 256))

        MidBytePutByte(Hexfile, 575, CInt(Restwert))
        Restwert = CLng(Dividend - (Int(Dividend / 256)) * 256)
        Dividend = CLng(Int(Dividend / 256))

        MidBytePutByte(Hexfile, 576, CInt(Restwert))


        ' Einspeicherung der Pulse pro kWH
        Zahl = CInt(Val(TextBox18.Text))
        ' Pulses per kWh, low byte at 577: 1000 gives 3 at 578 and 232 at 577.
        MidBytePutByte(Hexfile, 578, CInt(Int((Zahl) / 256)))
        MidBytePutByte(Hexfile, 577, CInt(Zahl - (Int(Zahl / 256)) * 256))

        ' Einspeicherung des Displaywerts

        Zahl = CInt(Val(TextBox29.Text))

        ' Only 1 and 2 are kept. Any other entry, including text that Val reads as 0, stores 0 at
        ' 579.
        Select Case Zahl
            Case 1
                MidBytePutByte(Hexfile, 579, 1)
            Case 2
                MidBytePutByte(Hexfile, 579, 2)

            Case Else
                MidBytePutByte(Hexfile, 579, 0)
        End Select

        ' Einspeicherung des Modulwerts

        Zahl = CInt(Val(TextBox28.Text))
        ' Only 1 is kept; every other entry stores 0 at 580.
        Select Case Zahl
            Case 1
                MidBytePutByte(Hexfile, 580, 1)
            Case Else
                MidBytePutByte(Hexfile, 580, 0)
        End Select

        ' Einspeicherung der Schaltschwelle

        Zahl = CInt(Val(TextBox30.Text))
        ' Same low-byte-first split for the threshold at 581: 1500 gives 5 at 582 and 220 at 581.
        MidBytePutByte(Hexfile, 582, CInt(Int((Zahl) / 256)))
        MidBytePutByte(Hexfile, 581, CInt(Zahl - (Int(Zahl / 256)) * 256))

        ' Einspeicherung des Mailtexts
        MidBytePut(Hexfile, 583, 40, TextBox31.Text)
        '  ########################################################################################

        ' Einspeicherung der Schaltverzögerung
        Zahl = CInt(Val(TextBox32.Text))
        ' Switching delay at 623 and 624, low byte first. Byte 623 is also the last byte
        ' Button1_Click reads with the 40-byte text field.
        MidBytePutByte(Hexfile, 624, CInt(Int((Zahl) / 256)))
        MidBytePutByte(Hexfile, 623, CInt(Zahl - (Int(Zahl / 256)) * 256))

        ' Einspeicherung des Datums als Tageszahl (Integer) ab Byte 626
        Vergleich = #8/27/2011#
        Dim dt As Date
        Try
            ' Convert.ToDateTime throws for text that is not a date in the current culture, and
            ' that selects the fallback. The assignment below then converts the same text again.
            Convert.ToDateTime(TextBox33.Text)
            dt = TextBox33.Text
        Catch ex As Exception
            MsgBox("Speicherdatum Minuten ist kein gültiges Datum!")
            ' The fallback day lies 238 days before the reference day, so it is stored as 4018; it
            ' is also shown back in the box.
            dt = #1/1/2011#
            TextBox33.Text = dt.Date
        End Try


        ' Stores the day count relative to the reference day plus 4256, the inverse of
        ' Button1_Click. A day 238 days earlier gives 4018 = 15*256+178, written as 178, 15, 0, 0
        ' to bytes 625 to 628. A day more than 4256 days earlier gives a negative value, stored in
        ' the same wrapped form.
        Wert = DateDiff(DateInterval.Day, Vergleich, dt) + 4256
        Restwert = CLng(Wert - (Int(Wert / 256)) * 256)
        Dividend = CLng(Int(Wert / 256))

        MidBytePutByte(Hexfile, 625, CInt(Restwert))
        Restwert = CLng(Dividend - (Int(Dividend / 256)) * 256)
        Dividend = CLng(Int(Dividend / 256))

        MidBytePutByte(Hexfile, 626, CInt(Restwert))
        Restwert = CLng(Dividend - (Int(Dividend / 256)) * 256)
        Dividend = CLng(Int(Dividend / 256))

        MidBytePutByte(Hexfile, 627, CInt(Restwert))
        Restwert = CLng(Dividend - (Int(Dividend / 256)) * 256)
        Dividend = CLng(Int(Dividend / 256))

        MidBytePutByte(Hexfile, 628, CInt(Restwert))


        ' Einspeicherung der eReadinterval-Variable ab Byte 1062

        eReadinterval = CInt(Val(TextBox34.Text))
        ' Only 1 is kept, so the high byte at 1062 is always 0.
        If eReadinterval <> 1 Then eReadinterval = 0
        MidBytePutByte(Hexfile, 1062, CInt(Int((eReadinterval) / 256)))
        MidBytePutByte(Hexfile, 1061, CInt(eReadinterval - (Int(eReadinterval / 256)) * 256))

        ' Einspeicherung des vertraulichen Dateikennungsstrings
        MidBytePut(Hexfile, 4051, 6, TextBox35.Text)

        ' Einspeicherung der Byte-Variable eByteStatus ab Byte 4058

        eByteStatus = CInt(Val(TextBox36.Text))
        ' Only 1 stores 1 at 4058; every other value stores 0.
        If eByteStatus = 1 Then
            MidBytePutByte(Hexfile, 4058, 1)
        Else
            MidBytePutByte(Hexfile, 4058, 0)
        End If

        ' Schreiben des Files
        Try
            ' Overwrites the output file (append is False) with the whole buffer at its current
            ' length. After a load, that is the loaded file's length.
            My.Computer.FileSystem.WriteAllBytes(TextBox2.Text, Hexfile, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    
    ''' <summary>
    ''' Runs the fuse-read command line exactly as typed in TextBox21.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CMD_Aufrufen(TextBox21.Text)
    End Sub

    ''' <summary>
    ''' Runs the three fuse-write lines in order. Each CMD_Aufrufen call replaces TextBox20, so its
    ''' text is saved after each run and the three outputs are joined at the end. A failing command
    ''' does not stop the next one.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim temp As String
        CMD_Aufrufen(TextBox22.Text)

        temp = TextBox20.Text
        CMD_Aufrufen(TextBox23.Text)

        temp = temp & TextBox20.Text
        CMD_Aufrufen(TextBox24.Text)

        temp = temp & TextBox20.Text
        TextBox20.Text = temp
    End Sub


    ''' <summary>
    ''' Runs the flash-programming line from TextBox25.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        CMD_Aufrufen(TextBox25.Text)
    End Sub

    ''' <summary>
    ''' Runs the EEPROM-read line from TextBox26.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        CMD_Aufrufen(TextBox26.Text)
    End Sub

    ''' <summary>
    ''' Asks for confirmation before running the EEPROM-write line. The default button is Cancel,
    ''' and choosing Cancel or closing the dialog ends the handler without running the line.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Dim rückgabe As DialogResult

        rückgabe = MessageBox.Show("Die Ertragsdaten des Konfigurationsfiles eeprom.txt aus dem Verzeichnis dieses Programms (!) überschreiben nun die Ertragsdaten in Ihrem Logger. Eventuell sollten Sie ein aktuelles Konfigurationsfile vom Logger einlesen und abändern. Wollen Sie wirklich weitermachen?", "Warnung", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)

        If rückgabe = Windows.Forms.DialogResult.Cancel Then Exit Sub

        CMD_Aufrufen(TextBox27.Text)

    End Sub

    ''' <summary>
    ''' Starts cmd with all three standard streams redirected, writes Kommando as one input line and
    ''' closes the input. The UI thread blocks until the command finishes. TextBox20's text is then
    ''' replaced by the standard output followed by the standard error text.
    ''' </summary>
    Private Sub CMD_Aufrufen(ByVal Kommando As String)


        Dim proc As Process = New Process()
        proc.StartInfo.FileName = "cmd"
        proc.StartInfo.RedirectStandardOutput = True
        proc.StartInfo.RedirectStandardError = True
        proc.StartInfo.RedirectStandardInput = True
        ' UseShellExecute must be False for stream redirection to be allowed.
        proc.StartInfo.UseShellExecute = False
        proc.Start()

        Dim input As System.IO.StreamWriter = proc.StandardInput
        input.WriteLine(Kommando)
        ' Closing standard input ends cmd's input, so it exits after the command instead of
        ' waiting for more lines.
        input.Close()

        ' The error text is read while the output is read to its end, so a tool that writes more
        ' errors than the pipe holds does not wait for this form, nor the form for it.
        Dim errorText = proc.StandardError.ReadToEndAsync()
        Dim output1 As String
        Using reader As System.IO.StreamReader = proc.StandardOutput
            output1 = reader.ReadToEnd()
        End Using
        Dim output2 As String
        ' This Using only disposes the error stream after the asynchronous read; Result waits for
        ' that read to complete.
        Using reader As System.IO.StreamReader = proc.StandardError
            output2 = errorText.Result
        End Using

        ' Both streams have been read to their end here, so WaitForExit returns once the process
        ' has exited.
        proc.WaitForExit()
        proc.Close()

        TextBox20.Text = "Kommando und Ergebnisse" & vbCrLf & output1 & vbCrLf & "Übertragungsprotokoll:" & output2
    End Sub

    ''' <summary>
    ''' Fills the configuration boxes with demo values. TextBox34 is left as it is, and numeric
    ''' values are converted to text on assignment.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TextBox3.Text = "FreeSol-Demo"
        TextBox4.Text = "aa:bb:cc:dd:ee:ff"
        TextBox5.Text = "192.168.1.87"
        TextBox6.Text = "255.255.255.0"
        TextBox7.Text = "192.168.1.1"
        TextBox8.Text = "192.168.1.1"
        TextBox9.Text = "195.145.119.188"
        TextBox10.Text = "213.165.64.20"
        TextBox11.Text = 587
        TextBox12.Text = "meinesendemail@abc.de"
        TextBox13.Text = "1234567"
        TextBox14.Text = "abcdefg"
        TextBox15.Text = "meineempfangsmail@gmx.de"
        TextBox16.Text = 10000
        TextBox17.Text = 0
        TextBox18.Text = 1000
        TextBox28.Text = 0
        TextBox29.Text = 0
        TextBox30.Text = 0
        TextBox31.Text = "Alarm"
        TextBox32.Text = 0
        TextBox33.Text = "1.1.2011"
        TextBox35.Text = "frees"
        TextBox36.Text = 0

    End Sub

    ''' <summary>
    ''' Builds command lines for an avrispv2 programmer on a serial port. TextBox19 is appended
    ''' right after "COM", so that box holds only the port number. The EEPROM lines read and write
    ''' eeprom.txt in raw format in the working directory, the file named in Button7_Click's
    ''' warning.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TextBox21.Text = " avrdude  -c avrispv2 -p atmega1284P -P COM" + TextBox19.Text + " -U hfuse:r:-:i -U lfuse:r:-:i -U lock:r:-:i -U efuse:r:-:i"
        TextBox22.Text = " avrdude -v -p atmega1284P -P COM" + TextBox19.Text + " -c avrispv2  -U hfuse:w:0xd5:m"
        TextBox23.Text = " avrdude -v -p atmega1284P -P COM" + TextBox19.Text + " -c avrispv2  -U lfuse:w:0xff:m"
        TextBox24.Text = " avrdude -v -p atmega1284P -P COM" + TextBox19.Text + " -c avrispv2  -U efuse:w:0xff:m"
        TextBox25.Text = " avrdude -p  atmega1284P -P COM" + TextBox19.Text + " -c avrispv2 -e -U flash:w:Freesol.hex -v"
        TextBox26.Text = " avrdude -c avrispv2 -p atmega1284P -P COM" + TextBox19.Text + " -U eeprom:r:eeprom.txt:r"
        TextBox27.Text = " avrdude -c avrispv2 -p atmega1284P -P COM" + TextBox19.Text + " -U eeprom:w:eeprom.txt:r"
    End Sub

    ''' <summary>
    ''' Same command set for a usbasp programmer, which takes no port option, so TextBox19 is not
    ''' used.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TextBox21.Text = " avrdude  -c usbasp -p atmega1284P -U hfuse:r:-:i -U lfuse:r:-:i -U lock:r:-:i -U efuse:r:-:i"
        TextBox22.Text = " avrdude -v -p atmega1284P -c usbasp  -U hfuse:w:0xd5:m"
        TextBox23.Text = " avrdude -v -p atmega1284P -c usbasp  -U lfuse:w:0xff:m"
        TextBox24.Text = " avrdude -v -p atmega1284P -c usbasp  -U efuse:w:0xff:m"
        TextBox25.Text = " avrdude -p  atmega1284P -c usbasp -e -U flash:w:Freesol.hex -v"
        TextBox26.Text = " avrdude -c usbasp -p atmega1284P -U eeprom:r:eeprom.txt:r"
        TextBox27.Text = " avrdude -c usbasp -p atmega1284P -U eeprom:w:eeprom.txt:r"
    End Sub

    ''' <summary>
    ''' Each MouseHover handler shows a help text for its label through ToolTip1, placed using the
    ''' current mouse position.
    ''' </summary>
    Private Sub Label1_MouseHover(sender As Object, e As System.EventArgs) Handles Label1.MouseHover
        ToolTip1.Show("Name des Prozessorboards, z.B. freesol." & vbNewLine & _
                      "Taucht z.B. im Router auf und kann dann als Internetadresse " & vbNewLine & _
                      "im internen Netz aufgerufen werden, z.B. http://freesol", Me, MousePosition.X, MousePosition.Y)

    End Sub
    ''' <summary>
    ''' The help asks for hexadecimal entry, the form Button4_Click parses for the six MAC bytes.
    ''' </summary>
    Private Sub Label2_MouseHover(sender As Object, e As System.EventArgs) Handles Label2.MouseHover
        ToolTip1.Show("MAC-Adresse des Chips. Bitte hexadezimal eingeben. " & vbNewLine & _
                      "Der gekaufte Austauschprozessor ATMega1284P hat keine MAC-Adresse, " & vbNewLine & _
                      "am besten verwendet man hier die Adresse, die auf den kleinen ATMega32-Prozessor " & vbNewLine & _
                      "aufgeklebt war, der ursprünglich im Board war.", Me, MousePosition.X, MousePosition.Y)


    End Sub
    Private Sub Label3_MouseHover(sender As Object, e As System.EventArgs) Handles Label3.MouseHover
        ToolTip1.Show("IP-Adresse des Boards. " & vbNewLine & _
                      "Diese Adresse ist nur zu Beginn gültig und wird ggf. durch eine " & vbNewLine & _
                      "mittels DHCP zugewiesene Adresse überschrieben oder " & vbNewLine & _
                      "zumindest diese DHCP-Adresse verwendet.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label4_MouseHover(sender As Object, e As System.EventArgs) Handles Label4.MouseHover
        ToolTip1.Show("Subnetmask, hier setzt man in der Regel 255.255.255.0", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label5_MouseHover(sender As Object, e As System.EventArgs) Handles Label5.MouseHover
        ToolTip1.Show("Defaultgateway. Hier steht in der Regel die IP-Adresse des Routers. " & vbNewLine & _
                      "Meistens ist das fast IP-Adresse des Boards, " & vbNewLine & _
                      "nur die letzte der ist Zahlen ist eine 1.", Me, MousePosition.X, MousePosition.Y)

    End Sub
    Private Sub Label10_MouseHover(sender As Object, e As System.EventArgs) Handles Label10.MouseHover
        ToolTip1.Show("Nameserver. In der Regel dieselbe IP-Adresse wie der Router.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label9_MouseHover(sender As Object, e As System.EventArgs) Handles Label9.MouseHover
        ToolTip1.Show("NTP-Server. Dieser Server stellt die Uhrzeit zur Verfügung. " & vbNewLine & _
                      "Es gibt viele Server im Internet, die das können, " & vbNewLine & _
                      "bei mir funktioniert 192.145.119.188", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label8_MouseHover(sender As Object, e As System.EventArgs) Handles Label8.MouseHover
        ToolTip1.Show("IP-Adresse des sendenden Mailservers, nur für GMX getestet", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label7_MouseHover(sender As Object, e As System.EventArgs) Handles Label7.MouseHover
        ToolTip1.Show("Portadresse des Mailservers", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label6_MouseHover(sender As Object, e As System.EventArgs) Handles Label6.MouseHover
        ToolTip1.Show("Absendermailadresse", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label15_MouseHover(sender As Object, e As System.EventArgs) Handles Label15.MouseHover
        ToolTip1.Show("Benutzerkennung des Mailkontos. " & vbNewLine & _
                      "ACHTUNG: Nicht die Mailadresse eingeben, die Benutzerkennung ist eine Nummer. " & vbNewLine & _
                      "Die Benutzerkennung findet sich als Kundennummer bei gmx.de unter 'Mein Account'.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label14_MouseHover(sender As Object, e As System.EventArgs) Handles Label14.MouseHover
        ToolTip1.Show("Passwort des Mailkontos", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label13_MouseHover(sender As Object, e As System.EventArgs) Handles Label13.MouseHover
        ToolTip1.Show("Empfängermailadresse", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label12_MouseHover(sender As Object, e As System.EventArgs) Handles Label12.MouseHover
        ToolTip1.Show("Die Peak-Anlagenleistung in Wh. Errechnet sich aus der Nennleistung aller Module.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label11_MouseHover(sender As Object, e As System.EventArgs) Handles Label11.MouseHover
        ToolTip1.Show("Hier wird jeweils der S0-Zählerstand um Mitternacht abgespeichert. " & vbNewLine & _
                      "Kann verwendet werden, um ein Zähleroffset zu setzen.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label16_MouseHover(sender As Object, e As System.EventArgs) Handles Label16.MouseHover
        ToolTip1.Show("S0-Pulse pro kWh, typischerweise 1000.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    ''' <summary>
    ''' Lists 0, 1 and 2, the same three values Button4_Click keeps for the byte at 579.
    ''' </summary>
    Private Sub Label26_MouseHover(sender As Object, e As System.EventArgs) Handles Label26.MouseHover
        ToolTip1.Show("0 wenn kein LCD, 1 wenn spezielles 3-Ziffern-LCD mit I2C, 2 wenn LCD TC1604E-01 von Pollin.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label25_MouseHover(sender As Object, e As System.EventArgs) Handles Label25.MouseHover
        ToolTip1.Show("Im Normalbetrieb = 0. Falls der Wert manuell auf 1 gesetzt ist, " & vbNewLine & _
                        "wird alle 5 min eine Testmail geschickt. " & vbNewLine & _
                        "Hilft beim Einrichten und Testen des Mailaccounts.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label27_MouseHover(sender As Object, e As System.EventArgs) Handles Label27.MouseHover
        ToolTip1.Show("Schaltschwelle für Ausgang Pin2 (EXT) in W (aktuelle Leistung in Watt, Mittelwert über 5 min)." & vbNewLine & _
                        "Wird 1, wenn Wert die letzten 5 min >= Schaltschwelle war.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label28_MouseHover(sender As Object, e As System.EventArgs) Handles Label28.MouseHover
        ToolTip1.Show("Text für Alarmierungsmail beim Anliegen eines 0V-Signals auf Pin4 (EXT). " & vbNewLine & _
                        "Wird einmal pro Minute ausgelesen, ca. bei 22 Sekunden. " & vbNewLine & _
                        "Mail wird erneut erst nach zwischenzeitlichem Rücksetzen des Signals versandt " & vbNewLine & _
                        "(auch dies wird nur einmal pro Minute abgefragt). Unbeschaltet gilt als 1.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label29_MouseHover(sender As Object, e As System.EventArgs) Handles Label29.MouseHover
        ToolTip1.Show("Zahl der 5min-Intervalle, nach denen das Schaltsignal nach Überschreiten der Schaltschwelle an bleibt. O bedeutet Funktion ist aus.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label30_MouseHover(sender As Object, e As System.EventArgs) Handles Label30.MouseHover
        ToolTip1.Show("Tag, an dem die letzen gültigen 5-Minutenwerte abgespeichert wurden. Hilft bei Stromausfällen, wenn Tag gleich dem heutigen tag ist, werden nach dem Booten die Minutenwerte nicht gelöscht.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    ''' <summary>
    ''' Describes the Array.Clear at the start of Button4_Click. It affects only the file written
    ''' there, not the later EEPROM write through Button7.
    ''' </summary>
    Private Sub CheckBox1_MouseHover(sender As Object, e As System.EventArgs) Handles CheckBox1.MouseHover
        ToolTip1.Show("Wenn das Häkchen gesetzt ist, werden in dem Moment, in dem die Daten AUS DEM PROGRAMM AUF FILE AUF DER FESTPLATTE geschrieben werden, die Ertragsdaten gelöscht. " & vbNewLine & _
                        "Auf den Moment des Übertragens des Festplattenfiles in den Chip durch den Knopf 'Konfiguration schreiben' hat das Häkchen keinen Einfluss.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label31_MouseHover(sender As Object, e As System.EventArgs) Handles Label31.MouseHover
        ToolTip1.Show("1: DHCP ausgeschalten, alle anderen Werte : DHCP eingeschalten. Sollte im Normalfall auf 0 stehen.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label32_MouseHover(sender As Object, e As System.EventArgs) Handles Label32.MouseHover
        ' The maximum of 6 characters matches the 6-byte field that MidBytePut writes at 4051.
        ToolTip1.Show("Vorsilbe für vertrauliche Webseiten für den Eigenverbrauch. Maximal 6 Zeichen Länge." & vbNewLine & _
                        "Beispiel: Eingabe von 'frees' erzeugt dann z.B. Webseite 'frees_b.js' für die 5-Minutenwerte des Bezugs.", Me, MousePosition.X, MousePosition.Y)
    End Sub
    Private Sub Label33_MouseHover(sender As Object, e As System.EventArgs) Handles Label33.MouseHover
        ToolTip1.Show("SML-Zählertyp. Sollte im Normalfall auf 0 stehen (automatisch). 1: Itron.", Me, MousePosition.X, MousePosition.Y)
    End Sub

  End Class
