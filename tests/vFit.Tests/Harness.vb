Imports System.IO
Imports System.Reflection
Imports VectorData

' Shared by the tests: the main window as the program opens it, and the stand-in engine behind the licence check.
Friend Module Harness
    Friend Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' Form1 made as My.Forms makes it and shown (Form1_Load) with the vFit.ini beside the tests. The licence check
    ' refuses at start and says so in a message box, which is answered as a user would; Boxes counts those answered.
    Friend Function OpenMain(Optional ByRef Boxes As Integer = 0) As Global.vFit.Form1
        Dim main As New Global.vFit.Form1
        Dim answered As New List(Of Form)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f.Modal And Not answered.Contains(f) Then answered.Add(f)
                                    Next
                                    answered.ForEach(Sub(box) box.Close())
                                End Sub
        answer.Start()
        main.Show()
        answer.Stop()
        Boxes = answered.Count
        ' Mono leaves the box undisposed; its finalizer would reach for the main window later.
        answered.ForEach(Sub(box) box.Dispose())
        Return main
    End Function

    Friend Sub CloseMain(ByVal main As Global.vFit.Form1)
        CType(main.GetType().GetProperty("TmrVectorConnected", Hidden).GetValue(main), Timer).Stop()
        main.Dispose()
    End Sub

    ' Begins behind the licence check, as the test's own call: sets vData's private SecurityPassed and its engine
    ' process, maps the memory and starts the stand-in engine (shots are given on its stdin; Arguments: its firmware
    ' version and calibration answer).
    Friend Function StartEngine(ByVal v As vData, Optional ByVal Passed As Boolean = True, Optional ByVal Arguments As String = "") As Process
        GetType(vData).GetField("SecurityPassed", Hidden).SetValue(v, Passed)
        v.StartFileMapping(5414900)
        Dim engine As Process = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "vpProcess.exe"), Arguments) With {.UseShellExecute = False, .RedirectStandardInput = True})
        GetType(vData).GetField("engineProcess", Hidden).SetValue(v, engine)
        Return engine
    End Function

    Friend Sub StopEngine(ByVal v As vData, ByVal engine As Process)
        v.Engine_ShutDown()
        If Not engine.WaitForExit(5000) Then engine.Kill()
        v.VectorDataActive = False
    End Sub

    ' pumps the messages (the timers) until Done or 10 s
    Friend Sub PumpUntil(ByVal Done As Func(Of Boolean))
        Dim Limit As Date = Now.AddSeconds(10)
        Do Until Done() Or Now > Limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
