Imports PC_meter

' Form1's timers and events need the message loop: the tests run one at a time and pump it
' themselves, and an exception thrown in a handler fails the test that pumped it.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ui

    Private thrown As Exception

    ''' <summary>
    ''' A shown Form1 whose InitialDirectory is a new empty folder.
    ''' </summary>
    Function ShowForm(Optional ByVal folder As String = Nothing) As Form1
        Dim f As New Form1
        f.InitialDirectory = If(folder, NewFolder())
        f.Show()
        Pump(200)
        Return f
    End Function

    Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
    End Function

    Sub Pump(ByVal ms As Integer)
        PumpUntil(Function() False, ms)
    End Sub

    Function PumpUntil(ByVal done As Func(Of Boolean), ByVal ms As Integer) As Boolean
        Static hooked As Boolean
        If Not hooked Then
            AddHandler Application.ThreadException, Sub(s, e) thrown = e.Exception
            hooked = True
        End If
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do Until done() OrElse watch.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(5)
            If thrown IsNot Nothing Then
                Dim ex = thrown
                thrown = Nothing
                Throw New Exception("a handler threw", ex)
            End If
        Loop
        Return done()
    End Function

End Module
