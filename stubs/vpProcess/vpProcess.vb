' Stand-in for vpProcess.exe, the engine program of the launch monitor, and for the device behind it.
' It shares the "VectorProIF" memory with VectorData (VectorData's own VectorProBridge.SharedMemory layout),
' reports the unit connected with its firmware version, carries out the commands written to cmd, and plays
' the shots given to it on stdin, one a line: ball speed (ft/s), launch angle, back spin, side spin, side angle.
' Like the engine it leaves the camera images of each shot in its folder (Program Files\Bratetec\vpProcess).
' Arguments, both optional: the unit's firmware version (6.0.1.0 unless given) and the calibration's answer
' (402, success, unless given), e.g. vpProcess 6.0.1.0 403. A calibration passes through waiting before its answer,
' so that each one is answered even when the last answer is the same.
Imports System.Runtime.InteropServices
Imports System.Threading

Module vpProcess

    Declare Function CreateFileMapping Lib "kernel32" Alias "CreateFileMappingA" (ByVal hFile As IntPtr, ByVal lpAttributes As IntPtr, ByVal flProtect As Integer, ByVal dwMaximumSizeHigh As Integer, ByVal dwMaximumSizeLow As Integer, ByVal lpName As String) As IntPtr
    Declare Function MapViewOfFile Lib "kernel32" (ByVal hFileMappingObject As IntPtr, ByVal dwDesiredAccess As UInteger, ByVal dwFileOffsetHigh As UInteger, ByVal dwFileOffsetLow As UInteger, ByVal dwNumberOfBytesToMap As UInteger) As IntPtr

    Const VP_CMD_NONE = &H1000, VP_CMD_EXIT = &H1001, VP_CMD_CALIBRATE = &H1002, VP_CMD_SHOW = &H1005, VP_CMD_HIDE = &H1006, VP_CMD_CLICK = &H1022
    Const VP_OPS_WAITING = &H2001, VP_OPS_TEE_OFF = 301, VP_OPS_ANALYSIS_COMPLETE = 303, VP_OPS_VPRO_CONNECTED = 305, VP_OPS_VPRO_DISCONNECTED = 306, VP_CALIBRATE_SUCCESS = 402
    Const VP_ERR_NONE = &H3000
    ' each status is held this long, so that VectorData's 100 ms poll sees it
    Const HoldMs = 400

    ' the structure VectorData marshals (Friend there, so its public fields are reached late-bound)
    Private Mem As Object = Activator.CreateInstance(GetType(VectorData.vData).Assembly.GetType("VectorData.VectorProBridge+SharedMemory"))
    Private View As IntPtr
    Private ReadOnly Folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bratetec\vpProcess"

    Sub Main(ByVal Args() As String)
        Dim Firm() As String = If(Args.Length > 0, Args(0), "6.0.1.0").Split("."c)
        Dim Calibration As Integer = If(Args.Length > 1, CInt(Args(1)), VP_CALIBRATE_SUCCESS)
        View = MapViewOfFile(CreateFileMapping(New IntPtr(-1), IntPtr.Zero, 4, 0, 5414900, "VectorProIF"), &H2, 0, 0, 0)
        If View = IntPtr.Zero Then
            Console.Error.WriteLine("vpProcess: can't map VectorProIF")
            Exit Sub
        End If
        Change(Sub(m)
                   m.cmd = VP_CMD_NONE : m.err = VP_ERR_NONE : m.connected = 1 : m.ops = VP_OPS_VPRO_CONNECTED
                   m.Firm_Major = CInt(Firm(0)) : m.Firm_Minor = CInt(Firm(1)) : m.Firm_Fix = CInt(Firm(2)) : m.Firm_Special = CInt(Firm(3))
               End Sub)
        Dim Shots As New Thread(AddressOf PlayShots)
        Shots.IsBackground = True
        Shots.Start()
        Dim Command As Integer
        Do
            Thread.Sleep(20)
            Change(Sub(m)
                       Command = m.cmd
                       Select Case Command
                           Case VP_CMD_EXIT : m.connected = 0 : m.ops = VP_OPS_VPRO_DISCONNECTED
                           Case VP_CMD_CALIBRATE : m.ops = VP_OPS_WAITING
                           Case VP_CMD_SHOW : m.visible = 1
                           Case VP_CMD_HIDE : m.visible = 0
                           Case VP_CMD_CLICK : m.UpdateNum += 1 : m.ops = VP_OPS_ANALYSIS_COMPLETE
                       End Select
                       If Command <> 0 Then m.cmd = VP_CMD_NONE
                   End Sub)
            If Command = VP_CMD_CALIBRATE Then
                Thread.Sleep(HoldMs)
                Change(Sub(m)
                           m.calibrated = If(Calibration = VP_CALIBRATE_SUCCESS, 1, 0) : m.ops = Calibration
                       End Sub)
            End If
        Loop Until Command = VP_CMD_EXIT
    End Sub

    ' reads the shared memory, lets Edit change it, and writes it back
    Private Sub Change(ByVal Edit As Action(Of Object))
        SyncLock Mem
            Marshal.PtrToStructure(View, Mem)
            Edit(Mem)
            Marshal.StructureToPtr(Mem, View, False)
        End SyncLock
    End Sub

    ' plays each shot line of stdin: tee-off, then the shot's data with the analysis complete
    Private Sub PlayShots()
        Dim Line As String = Console.ReadLine()
        Do Until Line Is Nothing
            Dim v() As String = Line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If v.Length = 5 Then
                Dim Speed As Double = Val(v(0)), Launch As Double = Val(v(1)), Back As Double = Val(v(2)), Side As Double = Val(v(3)), SideAngle As Double = Val(v(4))
                Change(Sub(m) m.ops = VP_OPS_TEE_OFF)
                Thread.Sleep(HoldMs)
                WriteImages(Speed, Launch)
                Change(Sub(m)
                           m.SpeedFPS = Speed : m.SpeedMPH = Speed * 3600 / 5280 : m.VAngle = Launch : m.SAngle = SideAngle
                           m.BackSpin = Back : m.SideSpin = Side : m.TotalSpin = Math.Sqrt(Back * Back + Side * Side)
                           m.SpinAxis = Math.Atan2(Side, Back) * 180 / Math.PI
                           m.ShotNum += 1 : m.UpdateNum = 0 : m.ops = VP_OPS_ANALYSIS_COMPLETE
                       End Sub)
                Thread.Sleep(HoldMs)
            End If
            Line = Console.ReadLine()
        Loop
    End Sub

    ' the camera's view of the ball leaving the tee in four frames, along the launch angle and as far apart as its
    ' speed takes it: vpComp.bmp and vpProcess.bmp, and vpCompOverlay.bmp with the launch line drawn over it
    Private Sub WriteImages(ByVal Speed As Double, ByVal Launch As Double)
        IO.Directory.CreateDirectory(Folder)
        Dim Up As Double = Launch * Math.PI / 180
        Using Picture As New Bitmap(640, 480), g As Graphics = Graphics.FromImage(Picture)
            g.Clear(Color.DimGray)
            For Frame As Integer = 0 To 3
                Dim Travel As Double = Frame * Speed / 2
                g.FillEllipse(Brushes.White, CSng(60 + Travel * Math.Cos(Up)), CSng(400 - Travel * Math.Sin(Up)), 24, 24)
            Next
            Save(Picture, "vpComp.bmp")
            Save(Picture, "vpProcess.bmp")
            g.DrawLine(Pens.Yellow, 72, 412, CSng(72 + 600 * Math.Cos(Up)), CSng(412 - 600 * Math.Sin(Up)))
            Save(Picture, "vpCompOverlay.bmp")
        End Using
    End Sub

    Private Sub Save(ByVal Picture As Bitmap, ByVal Name As String)
        Using f As New IO.FileStream(Folder & "\" & Name, IO.FileMode.Create)
            Picture.Save(f, Imaging.ImageFormat.Bmp)
        End Using
    End Sub

End Module
