''' <summary>
''' Starts the program twice, each time in an application domain of its own, through the Main that
''' the compiler gives My.MyApplication, with its settings in a fresh folder.
''' </summary>
Public Class StartTests

    Private Shared Function Remembered(form As Form1) As String
        Return String.Join("|", {form.TextBox1, form.TextBox2, form.TextBox19, form.TextBox21, form.TextBox22, form.TextBox23,
                                 form.TextBox24, form.TextBox25, form.TextBox26, form.TextBox27}.Select(Function(box) box.Text.Trim()))
    End Function

    ''' <summary>
    ''' Runs in the program's domain before it starts: once its window is shown and idle, notes the
    ''' remembered boxes as "shown", edits them when the domain's data asks for it, notes them as
    ''' "closed" and closes the window, as a user would.
    ''' </summary>
    Private Shared Sub UseWindowWhenShown()
        Dim domain = AppDomain.CurrentDomain
        Dim idle As EventHandler = Nothing
        idle = Sub()
                   If Application.OpenForms.Count = 0 OrElse Not Application.OpenForms(0).Visible Then Return
                   RemoveHandler Application.Idle, idle
                   Dim form = CType(Application.OpenForms(0), Form1)
                   domain.SetData("shown", Remembered(form))
                   If domain.GetData("edit") IsNot Nothing Then
                       form.TextBox1.Text = "ein.txt"
                       form.TextBox2.Text = "aus.txt"
                       form.TextBox19.Text = "5"
                       Press(form.Button9)
                   End If
                   domain.SetData("closed", Remembered(form))
                   form.Close()
               End Sub
        AddHandler Application.Idle, idle
    End Sub

    Private Shared Function Start(edit As Boolean) As AppDomain
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Dim domain = AppDomain.CreateDomain("FreeSolSetup.exe", Nothing, New AppDomainSetup With {.ApplicationBase = folder})
        If edit Then domain.SetData("edit", True)
        domain.DoCallBack(AddressOf UseWindowWhenShown)
        domain.ExecuteAssembly(IO.Path.Combine(folder, "FreeSolSetup.exe"))
        Return domain
    End Function

    <Fact>
    Public Sub TheWindowShowsWhatItHeldWhenItWasLastClosed()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", TempFolder())
        Dim first = Start(True)
        Assert.Equal("eeprom.txt|eeprom.txt||||||||", first.GetData("shown"))
        Assert.Contains("COM5", CStr(first.GetData("closed")))

        Assert.Equal(first.GetData("closed"), Start(False).GetData("shown"))
    End Sub
End Class
