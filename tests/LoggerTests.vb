''' <summary>
''' The logger jobs, with the commands of Button9 (COM3), run through the stand-ins in stubs/ for
''' cmd and for avrdude with the logger, in a fresh logger and a fresh working folder.
''' </summary>
Public Class LoggerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty logger folder and
    ''' its own working folder. LOGGER_DIR points at the logger folder, and Memory reads from it.
    ''' </summary>
    Private ReadOnly logger As String = TempFolder()
    Private ReadOnly work As String = TempFolder()
    ''' <summary>
    ''' PATH and the current folder belong to the whole process, so their old values are kept here
    ''' for Dispose to put back.
    ''' </summary>
    Private ReadOnly oldPath As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly oldFolder As String = Environment.CurrentDirectory
    Private ReadOnly form As Form1

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the output folder to the first ancestor that holds stubs. Such a folder
        ' must exist somewhere above it.
        Do Until IO.Directory.Exists(IO.Path.Combine(root, "stubs"))
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        ' With stubs first on PATH, the commands the form runs find the programs there before any
        ' installed ones.
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(root, "stubs") & IO.Path.PathSeparator & oldPath)
        Environment.SetEnvironmentVariable("LOGGER_DIR", logger)
        Environment.CurrentDirectory = work
        form = ShowForm1()
        ' Port 3 makes Button9 put -P COM3 into the command boxes.
        form.TextBox19.Text = "3"
        Press(form.Button9)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Environment.CurrentDirectory = oldFolder
        Environment.SetEnvironmentVariable("PATH", oldPath)
    End Sub

    Private Function Memory(name As String) As Byte()
        Return IO.File.ReadAllBytes(IO.Path.Combine(logger, name))
    End Function

    ''' <summary>
    ''' Bytes 0 to 250, repeating. Since 251 divides no power of two, a copy that restarts at any
    ''' such boundary would not compare equal.
    ''' </summary>
    Private Shared Function Pattern(length As Integer) As Byte()
        Return Enumerable.Range(0, length).Select(Function(i) CByte(i Mod 251)).ToArray()
    End Function

    <Fact>
    Public Sub Button2_ShowsTheCommandTheFusesAndTheTransferLog()
        Press(form.Button2)
        Dim shown = form.TextBox20.Text
        ' The header comes first, then the working folder and > before TextBox21's command, as a
        ' command prompt shows it.
        Assert.StartsWith("Kommando und Ergebnisse" & vbCrLf & work & ">" & form.TextBox21.Text, shown)
        Assert.Contains(":010000009966" & vbLf & ":00000001FF" & vbLf & ":01000000629D" & vbLf & ":00000001FF" & vbLf &
                        ":01000000FF00" & vbLf & ":00000001FF" & vbLf & ":01000000FF00", shown)
        Assert.Matches("Übertragungsprotokoll:(.|\n)*hfuse", shown)
    End Sub

    <Fact>
    Public Sub Button3_WritesTheDefaultFusesAndShowsAllThreeCommands()
        Press(form.Button3)
        ' Splitting gives one piece more than there are headers, so three commands give four
        ' pieces.
        Assert.Equal(3, form.TextBox20.Text.Split({"Kommando und Ergebnisse"}, StringSplitOptions.None).Length - 1)
        Assert.Contains(form.TextBox24.Text, form.TextBox20.Text)
        Assert.Equal(New Byte() {&HD5, &HFF, &HFF}, {Memory("hfuse")(0), Memory("lfuse")(0), Memory("efuse")(0)})

        Press(form.Button2)
        Assert.Contains(":01000000D52A", form.TextBox20.Text)
    End Sub

    <Fact>
    Public Sub Button5_ErasesTheChipAndWritesFreesolHex()
        ' A flash of all zeros shows whether the erase ran: every byte past the 16 plus 2 data
        ' bytes of the hex records must read FF.
        IO.File.WriteAllBytes(IO.Path.Combine(logger, "flash"), New Byte(131071) {})
        IO.File.WriteAllText("Freesol.hex", ":100000000C9446000C945E000C945E000C945E0010" & vbCrLf & ":02001000FFCF20" & vbCrLf & ":00000001FF" & vbCrLf)
        Press(form.Button5)
        Dim flash = Memory("flash")
        Assert.Equal(New Byte() {&HC, &H94, &H46, 0, &HC, &H94, &H5E, 0, &HC, &H94, &H5E, 0, &HC, &H94, &H5E, 0, &HFF, &HCF}, flash.Take(18))
        Assert.All(flash.Skip(18), Sub(b) Assert.Equal(&HFF, b))
        Assert.Contains("18 bytes", form.TextBox20.Text)
    End Sub

    <Fact>
    Public Sub Button5_ShowsAnErrorTextLargerThanThePipeHolds()
        ' timeout ends the command should the form stop reading while the errors fill the pipe.
        form.TextBox25.Text = "timeout 20 sh -c 'seq 20000 >&2; echo fertig'"
        Press(form.Button5)
        ' The last stdout line appears and the text ends with the last stderr line, so the whole
        ' error text was read.
        Assert.Contains(vbLf & "fertig" & vbLf, form.TextBox20.Text)
        Assert.EndsWith(vbLf & "20000" & vbLf, form.TextBox20.Text)
    End Sub

    <Fact>
    Public Sub Button6_ReadsTheEepromIntoEepromTxt()
        IO.File.WriteAllBytes(IO.Path.Combine(logger, "eeprom"), Pattern(4096))
        Press(form.Button6)
        Assert.Equal(Pattern(4096), IO.File.ReadAllBytes(IO.Path.Combine(work, "eeprom.txt")))
    End Sub

    <Fact>
    Public Sub Button7_AfterOkWritesTheConfigurationThatButton6AndButton1GiveBack()
        Press(form.Button8)
        form.TextBox2.Text = "eeprom.txt"
        Press(form.Button4)
        Dim written = IO.File.ReadAllBytes("eeprom.txt")
        ' OK answers the single warning, whose text is checked, and lets the write go ahead.
        Assert.StartsWith("Die Ertragsdaten des Konfigurationsfiles eeprom.txt", Press(form.Button7, DialogResult.OK).Single())
        Assert.Equal(written, Memory("eeprom"))

        ' Button6 recreates the deleted file from the logger's eeprom. The emptied boxes then show
        ' that Button1 refills them from it.
        IO.File.Delete("eeprom.txt")
        Press(form.Button6)
        form.TextBox3.Text = ""
        form.TextBox12.Text = ""
        form.TextBox1.Text = "eeprom.txt"
        Assert.Empty(Press(form.Button1))
        Assert.Equal("FreeSol-Demo", form.TextBox3.Text)
        Assert.Equal("meinesendemail@abc.de", form.TextBox12.Text)
    End Sub

    <Fact>
    Public Sub Button7_WritesNothingWhenTheWarningIsAnsweredWithItsDefaultCancel()
        IO.File.WriteAllBytes("eeprom.txt", Pattern(4096))
        ' No answer clicks the warning's default button, which stops the job: no memory file
        ' appears and no output is shown.
        Assert.Single(Press(form.Button7))
        Assert.Empty(IO.Directory.GetFiles(logger))
        Assert.Equal("", form.TextBox20.Text)
    End Sub

    <Fact>
    Public Sub Button7_WithoutEepromTxtShowsTheError()
        ' With no eeprom.txt in the working folder, the command's error text follows the log
        ' header.
        Press(form.Button7, DialogResult.OK)
        Assert.Matches("Übertragungsprotokoll:(.|\n)*error: cannot open the input file ""eeprom.txt""", form.TextBox20.Text)
    End Sub
End Class
