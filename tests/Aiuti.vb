Imports System.Reflection

' The forms share the program's module state and one X display: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Aiuti
    ''' <summary>
    ''' The test host's base folder lacks the final separator that the program's exe folder has;
    ''' both parts append paths to it directly.
    ''' </summary>
    Sub Prepara()
        App_Path = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & IO.Path.DirectorySeparatorChar
        ByteCtl.Module1.App_Path = App_Path
    End Sub

    ''' <summary>Raises Click on a control, as a mouse click on it does.</summary>
    Sub Clic(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Reads a private field of a form.</summary>
    Function Campo(ByVal oggetto As Object, ByVal nome As String) As Object
        Return oggetto.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oggetto)
    End Function

    ''' <summary>Runs an action that opens message boxes, and answers each box with OK.</summary>
    Sub ConOk(ByVal azione As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                   box.DialogResult = DialogResult.OK
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Dispose()
        End Try
    End Sub

    ''' <summary>Runs the message loop for a while, so that timers tick.</summary>
    Sub Attendi(ByVal ms As Integer)
        Dim fine As Date = Now.AddMilliseconds(ms)
        While Now < fine
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module
