<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on a thread of its own, as the program's UI thread (the forms' default instances
''' belong to it), then closes the forms it left open, and answers the dialogs that the code opens
''' there.
''' </summary>
Friend Module UI

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               Finally
                                                   ' The forms are hidden; Form1 is closed too (its question answered), as Mono would
                                                   ' close it at exit, and its tray icon disposed here, on its own thread, as Mono
                                                   ' leaves that out of the form's components and its finalizer would hang.
                                                   For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                                                       form.Hide()
                                                       Dim main = TryCast(form, OBVALIX.Form1)
                                                       If main Is Nothing Then Continue For
                                                       TrayIcon(main).Dispose()
                                                       Answer("OK")
                                                       main.Close()
                                                   Next
                                               End Try
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        Assert.True(thread.Join(60000), "the UI thread did not finish")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog: fill sees it first, then its button with this caption is
    ''' clicked. The list gets the dialog's title and the texts it shows.
    ''' </summary>
    Function Answer(ByVal button As String, Optional ByVal fill As Action(Of Form) = Nothing) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   shown.Add(dialog.Text)
                                   For Each field In dialog.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                       If field.FieldType Is GetType(String) Then shown.Add(CStr(field.GetValue(dialog)))
                                   Next
                                   If fill IsNot Nothing Then fill(dialog)
                                   Controls(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
                               End Sub
        timer.Start()
        Return shown
    End Function

    ''' <summary>
    ''' Puts a desktop opener first on PATH that only writes down the address it is handed, and
    ''' returns the file it writes to.
    ''' </summary>
    Function FakeOpener() As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim opener = IO.Path.Combine(folder, "xdg-open")
        IO.File.WriteAllText(opener, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & folder & "/opened" & vbLf)
        Process.Start("chmod", "+x " & opener).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return IO.Path.Combine(folder, "opened")
    End Function

    ''' <summary>Form1's tray icon (a private field of the form).</summary>
    Function TrayIcon(ByVal main As OBVALIX.Form1) As NotifyIcon
        Return CType(GetType(OBVALIX.Form1).GetProperty("NotifyIcon1", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(main), NotifyIcon)
    End Function

    ''' <summary>The control and all those inside it.</summary>
    Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return {parent}.Concat(parent.Controls.Cast(Of Control)().SelectMany(AddressOf Controls))
    End Function

    ''' <summary>Lets the message loop run until the condition holds, for five seconds at most.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

End Module
