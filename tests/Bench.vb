Imports System.Reflection

' The forms share one driver and one message loop, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the stand-in driver's list of attached units, a message pump, and a
''' catcher for the message boxes that TUSBKRL_ErrorDisp shows.
''' </summary>
Module Bench
    Private ReadOnly UnitsFile As String = IO.Path.GetTempFileName()
    Private TickFailure As Exception

    ''' <summary>Attaches exactly these unit IDs to the stand-in driver.</summary>
    Sub Plug(ByVal ParamArray ids As Integer())
        IO.File.WriteAllText(UnitsFile, String.Join(" ", ids))
        Environment.SetEnvironmentVariable("TUSBKRL_UNITS", UnitsFile)
    End Sub

    ''' <summary>The unit's output byte as the driver holds it.</summary>
    Function UnitByte(ByVal id As Short) As Integer
        Dim data As Byte
        Assert.Equal(0S, TUSBKDIO.TUSBKRL_Read(id, data))
        Return data
    End Function

    ''' <summary>Runs the message loop (timers included) until done holds or 5 s pass.</summary>
    Function PumpUntil(ByVal done As Func(Of Boolean)) As Boolean
        Dim clock = Diagnostics.Stopwatch.StartNew()
        AddHandler Application.ThreadException, AddressOf RecordTickFailure
        Try
            While Not done() AndAlso clock.ElapsedMilliseconds < 5000 AndAlso TickFailure Is Nothing
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            End While
        Finally
            RemoveHandler Application.ThreadException, AddressOf RecordTickFailure
        End Try
        If TickFailure IsNot Nothing Then
            Dim failure = TickFailure
            TickFailure = Nothing
            Throw New Exception("an event handler threw", failure)
        End If
        Return done()
    End Function

    Private Sub RecordTickFailure(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        TickFailure = e.Exception
    End Sub

    ''' <summary>Runs action and returns the text of each message box it shows, closing each.</summary>
    Function MessagesOf(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                    ' Mono's message box keeps its text in this field.
                    texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                    box.Close()
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>True when the picture box shows image 0 of the list, the lamp of a set bit.</summary>
    Function IsLit(ByVal lamps As ImageList, ByVal lamp As PictureBox) As Boolean
        Return lamp.Image IsNot Nothing AndAlso
            CType(lamp.Image, Bitmap).GetPixel(8, 8) = CType(lamps.Images(0), Bitmap).GetPixel(8, 8)
    End Function

    ''' <summary>Closes every form a test left open and unloads the driver.</summary>
    Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        TUSBKDIO.TUSBKRL_Unload()
    End Sub
End Module
