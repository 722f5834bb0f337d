<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module UiHelpers

    ' Raises a control's Click event the way a mouse click does, for controls without PerformClick.
    Sub ClickOn(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ' Runs answer on the first form of type T that opens while the caller's modal loop runs.
    Function WhenOpen(Of T As Form)(ByVal answer As Action(Of T)) As Timer
        Dim tick As New Timer With {.Interval = 100}
        AddHandler tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If TypeOf f Is T Then
                                          tick.Stop()
                                          answer(CType(f, T))
                                          Exit For
                                      End If
                                  Next
                              End Sub
        tick.Start()
        Return tick
    End Function

End Module
