''' <summary>The mask jobs of the main page: defaults, saving, loading, command presets, help.</summary>
Public Class MaskTests

    ''' <summary>
    ''' Returns count bytes from start, or fewer if the array ends first.
    ''' </summary>
    Private Shared Function Slice(bytes As Byte(), start As Integer, count As Integer) As Byte()
        Return bytes.Skip(start).Take(count).ToArray()
    End Function

    ''' <summary>
    ''' Pads the ASCII text with zero bytes up to length, so Ascii("frees", 6) gives five letters
    ''' and one zero. Length must be at least the text's length.
    ''' </summary>
    Private Shared Function Ascii(text As String, length As Integer) As Byte()
        Return System.Text.Encoding.ASCII.GetBytes(text).Concat(New Byte(length - text.Length - 1) {}).ToArray()
    End Function

    ''' <summary>Button8 then Button4 into a new file; returns the file's path.</summary>
    Private Shared Function SaveDefaults(form As Form1) As String
        Press(form.Button8)
        form.TextBox2.Text = IO.Path.Combine(TempFolder(), "eeprom.txt")
        Assert.Empty(Press(form.Button4))
        Return form.TextBox2.Text
    End Function

    <Fact>
    Public Sub Button8_FillsTheMaskAndWritesNothing()
        Using form = ShowForm1()
            form.TextBox2.Text = IO.Path.Combine(TempFolder(), "eeprom.txt")
            Press(form.Button8)
            Assert.Equal("FreeSol-Demo", form.TextBox3.Text)
            Assert.Equal("aa:bb:cc:dd:ee:ff", form.TextBox4.Text)
            Assert.Equal("587", form.TextBox11.Text)
            Assert.Equal("1.1.2011", form.TextBox33.Text)
            Assert.Equal("frees", form.TextBox35.Text)
            ' Button8 only fills the boxes, so the file named in TextBox2 stays absent.
            Assert.False(IO.File.Exists(form.TextBox2.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Button4_WritesEachFieldAtItsOffset()
        Using form = ShowForm1()
            Dim image = IO.File.ReadAllBytes(SaveDefaults(form))
            ' The saved image is 4096 bytes, with each field at a fixed offset within it.
            Assert.Equal(4096, image.Length)
            Assert.Equal(Ascii("FreeSol-Demo", 12), Slice(image, 1, 12))
            ' The MAC's hex pairs become six raw bytes. The five addresses from offset 20 on take
            ' four bytes each.
            Assert.Equal(New Byte() {&HAA, &HBB, &HCC, &HDD, &HEE, &HFF}, Slice(image, 14, 6))
            Assert.Equal(New Byte() {192, 168, 1, 87, 255, 255, 255, 0, 192, 168, 1, 1, 192, 168, 1, 1, 195, 145, 119, 188}, Slice(image, 20, 20))
            ' The SMTP server sits at 200, then port 587 with the high byte first: 2*256+75.
            Assert.Equal(New Byte() {213, 165, 64, 20, 2, 75}, Slice(image, 200, 6))
            ' Mail addresses are stored inside angle brackets and padded with zeros. Button1 shows
            ' them without the brackets.
            Assert.Equal(Ascii("<meinesendemail@abc.de>", 31), Slice(image, 206, 31))
            ' The texts at 238 and 286 end in CRLF and come back as 1234567 and abcdefg when
            ' Button1 loads the file.
            Assert.Equal(Ascii("MTIzNDU2Nw==" & vbCrLf, 47), Slice(image, 238, 47))
            Assert.Equal(Ascii("YWJjZGVmZw==" & vbCrLf, 31), Slice(image, 286, 31))
            Assert.Equal(Ascii("<meineempfangsmail@gmx.de>", 31), Slice(image, 318, 31))
            ' Numbers from 571 on are stored low byte first: 10000 = 39*256+16 and 1000 =
            ' 3*256+232.
            Assert.Equal(New Byte() {16, 39, 0, 0, 0, 0, 232, 3, 0, 0, 0, 0}, Slice(image, 571, 12))
            Assert.Equal(Ascii("Alarm", 40), Slice(image, 583, 40))
            ' The date 1.1.2011 sits at 625 as 4018, low byte first (15*256+178).
            Assert.Equal(New Byte() {0, 0, 178, 15, 0, 0}, Slice(image, 623, 6))
            Assert.Equal(New Byte() {0, 0}, Slice(image, 1061, 2))
            Assert.Equal(Ascii("frees", 6), Slice(image, 4051, 6))
            Assert.Equal(0, image(4058))
        End Using
    End Sub

    <Fact>
    Public Sub Button4_StoresNumbersInTheirByteOrderAndKeepsOnlyKnownFlags()
        Using form = ShowForm1()
            Press(form.Button8)
            form.TextBox11.Text = "258"
            form.TextBox16.Text = "258"
            form.TextBox17.Text = "100000"
            form.TextBox29.Text = "2"
            form.TextBox28.Text = "2"
            form.TextBox30.Text = "300"
            form.TextBox33.Text = "27.8.2011"
            form.TextBox34.Text = "1"
            form.TextBox36.Text = "1"
            form.TextBox2.Text = IO.Path.Combine(TempFolder(), "eeprom.txt")
            Press(form.Button4)
            Dim image = IO.File.ReadAllBytes(form.TextBox2.Text)
            ' 258 = 1*256+2, so the port at 204 is stored high byte first and the same value at
            ' 571 low byte first.
            Assert.Equal(New Byte() {1, 2}, Slice(image, 204, 2))
            ' 100000 = 1*65536+134*256+160 fills four bytes, and 300 = 256+44.
            Assert.Equal(New Byte() {2, 1, 160, 134, 1, 0, 232, 3, 2, 0, 44, 1}, Slice(image, 571, 12))
            ' 27.8.2011 is stored as 4256 (16*256+160). That is 238 more than the 4018 for
            ' 1.1.2011, matching the 238 days between the two dates.
            Assert.Equal(New Byte() {&HA0, &H10, 0, 0}, Slice(image, 625, 4))
            ' A 1 in TextBox34 and TextBox36 sets the flag bytes at 1061 and 4058.
            Assert.Equal(New Byte() {1, 0}, Slice(image, 1061, 2))
            Assert.Equal(1, image(4058))

            ' A 3 in TextBox29 and a 2 in TextBox34 and TextBox36 are each stored as zero.
            form.TextBox29.Text = "3"
            form.TextBox34.Text = "2"
            form.TextBox36.Text = "2"
            Press(form.Button4)
            image = IO.File.ReadAllBytes(form.TextBox2.Text)
            Assert.Equal(0, image(579))
            Assert.Equal(New Byte() {0, 0}, Slice(image, 1061, 2))
            Assert.Equal(0, image(4058))
        End Using
    End Sub

    <Fact>
    Public Sub Button4_ShowsWhatItCannotSplitOrParseAndKeepsTheOldBytes()
        Using form = ShowForm1()
            ' Button8 inside SaveDefaults overwrites this date, so the file holds 1.1.2011.
            form.TextBox33.Text = "27.8.2011"
            Dim file = SaveDefaults(form)
            ' A MAC with three parts, an IP with three parts and an SMTP server with five parts
            ' each fail to split.
            form.TextBox4.Text = "aa:bb:cc"
            form.TextBox5.Text = "10.0.0"
            form.TextBox10.Text = "1.2.3.4.5"
            form.TextBox33.Text = "kein Datum"
            ' One message appears for each bad field, in this order, and the file keeps its
            ' earlier bytes for those fields.
            Assert.Equal({"Fehler beim Zerlegen der MAC-Adresse, wird nicht abgespeichert.",
                          "Fehler beim Zerlegen der IP-Adresse, wird nicht abgespeichert.",
                          "Fehler beim Zerlegen des SMTP Servers, wird nicht abgespeichert.",
                          "Speicherdatum Minuten ist kein gültiges Datum!"}, Press(form.Button4))
            Dim image = IO.File.ReadAllBytes(file)
            Assert.Equal(New Byte() {&HAA, &HBB, &HCC, &HDD, &HEE, &HFF, 192, 168, 1, 87}, Slice(image, 14, 10))
            Assert.Equal(New Byte() {213, 165, 64, 20}, Slice(image, 200, 4))
            Assert.Equal(New Byte() {178, 15, 0, 0}, Slice(image, 625, 4))
            ' The box then shows the date the file holds, not the text that failed.
            Assert.Equal("01.01.2011", form.TextBox33.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Button4_KeepsTheLoadedBytesOutsideTheMaskUnlessCheckBox1ZeroesThem()
        Using form = ShowForm1()
            Dim file = SaveDefaults(form)
            Dim image = IO.File.ReadAllBytes(file)
            ' These offsets are written by no box: before, between and after the fields.
            For Each outside In {0, 100, 630, 2000, 4095}
                image(outside) = &H55
            Next
            IO.File.WriteAllBytes(file, image)
            form.TextBox1.Text = file
            ' Loading the file through Button1 brings these bytes into the form, so that Button4
            ' keeps them in the image it writes.
            Assert.Empty(Press(form.Button1))

            form.TextBox31.Text = "Stromausfall am Wechselrichter im Keller, bitte pruefen"
            Press(form.Button4)
            ' The 55-character text is cut to 40 bytes with no closing zero. "Stromausfall am
            ' Wechselrichter im Keller" is exactly 40 characters.
            Array.Copy(Ascii("Stromausfall am Wechselrichter im Keller", 40), 0, image, 583, 40)
            Assert.Equal(image, IO.File.ReadAllBytes(file))

            form.CheckBox1.Checked = True
            ' With CheckBox1 set, the bytes outside the mask become zero, while fields such as the
            ' name keep theirs.
            Press(form.Button4)
            Dim cleared = IO.File.ReadAllBytes(file)
            Assert.Equal(New Byte() {0, 0, 0, 0, 0}, {cleared(0), cleared(100), cleared(630), cleared(2000), cleared(4095)})
            Assert.Equal(Slice(image, 1, 12), Slice(cleared, 1, 12))
        End Using
    End Sub

    <Fact>
    Public Sub Button1_FillsEveryBoxFromTheFile()
        Dim file As String
        Using form = ShowForm1()
            ' A second, fresh form shows that the values come from the file, not from boxes left
            ' filled.
            file = SaveDefaults(form)
        End Using
        Using form = ShowForm1()
            form.TextBox1.Text = file
            Assert.Empty(Press(form.Button1))
            ' The MAC reads back in upper case, and the date reads back as 01.01.2011.
            Assert.Equal({"FreeSol-Demo", "AA:BB:CC:DD:EE:FF", "192.168.1.87", "255.255.255.0", "192.168.1.1", "192.168.1.1",
                          "195.145.119.188", "213.165.64.20", "587", "meinesendemail@abc.de", "1234567", "abcdefg",
                          "meineempfangsmail@gmx.de", "10000", "0", "1000", "0", "0", "0", "Alarm", "0", "01.01.2011", "0", "frees", "0"},
                         {form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7, form.TextBox8,
                          form.TextBox9, form.TextBox10, form.TextBox11, form.TextBox12, form.TextBox13, form.TextBox14,
                          form.TextBox15, form.TextBox16, form.TextBox17, form.TextBox18, form.TextBox29, form.TextBox28,
                          form.TextBox30, form.TextBox31, form.TextBox32, form.TextBox33, form.TextBox34, form.TextBox35,
                          form.TextBox36}.Select(Function(box) box.Text))
        End Using
    End Sub

    <Fact>
    Public Sub Button1_ShowsTheMessageOfAMissingOrShortFile()
        Using form = ShowForm1()
            Dim file = SaveDefaults(form)
            form.TextBox1.Text = file & ".fehlt"
            ' A missing file gives one message, and that message names the path.
            Assert.Contains(form.TextBox1.Text, Press(form.Button1).Single())

            ' A file of 4059 bytes gives the message of IndexOutOfRangeException, while one byte
            ' more (4060) loads. So Button1 reads up to offset 4059.
            IO.File.WriteAllBytes(file, IO.File.ReadAllBytes(file).Take(4059).ToArray())
            form.TextBox1.Text = file
            Assert.Equal(New IndexOutOfRangeException().Message, Press(form.Button1).Single())

            IO.File.WriteAllBytes(file, IO.File.ReadAllBytes(file).Concat({CByte(0)}).ToArray())
            Assert.Empty(Press(form.Button1))
        End Using
    End Sub

    <Fact>
    Public Sub Button9AndButton10_FillTheSevenCommands()
        Using form = ShowForm1()
            form.TextBox19.Text = "7"
            Press(form.Button9)
            Dim commands = {form.TextBox21, form.TextBox22, form.TextBox23, form.TextBox24, form.TextBox25, form.TextBox26, form.TextBox27}
            ' Port 7 puts -P COM7 into all seven commands. Button10 then takes every -P part out.
            Assert.All(commands, Sub(box) Assert.Contains("-P COM7 ", box.Text))
            Assert.Equal(" avrdude -c avrispv2 -p atmega1284P -P COM7 -U eeprom:w:eeprom.txt:r", form.TextBox27.Text)

            Press(form.Button10)
            Assert.All(commands, Sub(box) Assert.DoesNotContain("-P", box.Text))
            Assert.Equal(" avrdude -v -p atmega1284P -c usbasp  -U hfuse:w:0xd5:m", form.TextBox22.Text)
        End Using
    End Sub

    <Fact>
    Public Sub HoveringOverALabel_ShowsItsHelp()
        Using form = ShowForm1()
            ' OnMouseHover is protected, so it is invoked by reflection to act as the mouse
            ' resting on Label1.
            GetType(Control).GetMethod("OnMouseHover", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.Label1, {EventArgs.Empty})
            ' ToolTip keeps its window in a non-public field, named tooltip_window in the Windows
            ' Forms these tests run on. The text of that window is the help shown.
            Dim tip = CType(GetType(ToolTip).GetField("tooltip_window", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form.ToolTip1), Control)
            Assert.True(tip.Visible)
            Assert.StartsWith("Name des Prozessorboards, z.B. freesol.", tip.Text)
        End Using
    End Sub
End Class
