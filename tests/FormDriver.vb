<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows Form1 as the program does, presses its buttons and answers the message boxes they show.
''' </summary>
Friend Module FormDriver

    Friend Function ShowForm1() As Form1
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Clicks the button. Each message box it shows is answered with the button for answer, or with
    ''' its default button when answer is None. Returns the texts of the message boxes in order.
    ''' </summary>
    Friend Function Press(button As Button, Optional answer As DialogResult = DialogResult.None) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" AndAlso box.Visible Then
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        If answer = DialogResult.None Then CType(box.ActiveControl, Button).PerformClick() Else box.DialogResult = answer
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            If TypeOf button.Parent Is TabPage Then CType(button.Parent.Parent, TabControl).SelectedTab = CType(button.Parent, TabPage)
            Application.DoEvents()
            button.PerformClick()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Friend Function TempFolder() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "freesol-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module
