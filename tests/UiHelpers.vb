<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module UiHelpers

    ' Raises a control's Click event the way a mouse click does, for controls without PerformClick.
    Sub ClickOn(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ' Copies the program's empty db.gbt from the test output to a new folder and returns the
    ' strPath value for it, as a form's Load makes from the program's own folder.
    Function FreshDb() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim file As String = IO.Path.Combine(folder, "db.gbt")
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db.gbt"), file)
        Return file & ";"
    End Function

    Sub UseDb(ByVal form As Form, ByVal strPath As String)
        form.GetType().GetField("strPath", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(form, strPath)
    End Sub

    Function Texts(ByVal items As IEnumerable) As String()
        Return items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
    End Function

    ' Clicks button and answers Yes to the message box that it asks.
    Sub ClickYes(ByVal button As Button)
        WhenOpen(Of Form)(Sub(box) box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Yes").PerformClick(),
                          Function(f) f.GetType().Name = "MessageBoxForm")
        button.PerformClick()
    End Sub

    ' Runs answer on the first form of type T that opens while the caller's modal loop runs.
    Sub WhenOpen(Of T As Form)(ByVal answer As Action(Of T), Optional ByVal which As Func(Of Form, Boolean) = Nothing)
        Dim tick As New Timer With {.Interval = 100}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If TypeOf f Is T AndAlso (which Is Nothing OrElse which(f)) Then
                                          tick.Stop()
                                          answer(CType(f, T))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        tick.Start()
    End Sub

End Module
