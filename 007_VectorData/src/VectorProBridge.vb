' Bridges this program and another process through a named shared-memory block, "VectorProIF",
' whose byte layout SharedMemory mirrors. StartFileMapping maps the block and seeds the last-seen
' counters. After that, a 100 ms timer copies the block into VectorProMem, and when ops, ShotNum
' or UpdateNum has moved, Status_Update_Msg turns the status code into a Mem_status_update event.
' Commands go the other way: VectorProAction sets cmd, Param1, Param2 and paramStr on the local
' copy and writes the whole structure back into the view, and until a view exists, reads and
' writes touch only the local copy.
Imports System.Runtime.InteropServices

Friend Class VectorProBridge

#Region "APIs & structures"
   '
   ' APIs to create and map shared memory
   '
   Private Declare Function RegisterWindowMessage Lib "user32" Alias "RegisterWindowMessageA" ( _
      ByVal lpString As String) As Integer

   ''' <summary>
   ''' Called with INVALID_HANDLE_VALUE, the mapping is backed by the paging file rather than a disk
   ''' file, and if a mapping of the same name already exists, that one is opened instead.
   ''' </summary>
   Public Declare Function CreateFileMapping Lib "kernel32" Alias "CreateFileMappingA" (ByVal hFile As IntPtr, ByVal _
                                                lpAttributes As IntPtr, ByVal flProtect As Integer, _
                                                       ByVal dwMaximumSizeHigh As Integer, ByVal _
                                                          dwMaximumSizeLow As Integer, ByVal lpName As String) As IntPtr

   ''' <summary>
   ''' A byte count of zero maps the whole mapping object from the given offset.
   ''' </summary>
   Public Declare Function MapViewOfFile Lib "Kernel32.dll" (ByVal hFileMappingObject As IntPtr _
       , ByVal dwDesiredAccess As UInteger, ByVal dwFileOffsetHigh As _
         UInteger, ByVal dwFileOffsetLow As UInteger, ByVal _
            dwNumberOfBytesToMap As UInteger) As IntPtr
   '
   ' this is the shared memory structure
   '
   <StructLayout(LayoutKind.Sequential)> _
   Public Class SharedMemory
      ''' <summary>
      ''' With sequential layout, the field order, the types and each array's SizeConst fix every
      ''' byte offset, so they must match what the other process writes; reordering or resizing one
      ''' field shifts every field after it.
      ''' </summary>
      Public cmd As Integer
      Public result As Integer
      Public Param1 As Integer
      Public Param2 As Integer
      ''' <summary>
      ''' paramStr is 128 characters, and VectorProAction always fills it to exactly that length.
      ''' </summary>
      <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> _
      Public paramStr As Char()
      Public ops As Integer
      Public err As Integer
      Public warnings As Integer
      Public visible As Integer
      Public connected As Integer
      Public calibrated As Integer
      Public trueLevelOK As Integer
      Public WindowWidth As Integer
      Public WindowHeight As Integer
      <MarshalAs(UnmanagedType.ByValArray, SizeConst:=21)>
      Public Serial As Char()
      Public TrueLevelTilt As Double
      Public TrueLevelRot As Double
      ''' <summary>
      ''' ShotNum and UpdateNum are the counters the poll compares with ShotNumLast and
      ''' UpdateNumLast.
      ''' </summary>
      Public ShotNum As Integer
      Public UpdateNum As Integer
      Public SpeedFPS As Double
      Public SpeedMPH As Double
      Public VAngle As Double
      Public SAngle As Double
      Public TotalSpin As Double
      Public SpinAxis As Double
      Public BackSpin As Double
      Public SideSpin As Double
      Public RifleSpin As Double
      Public ClubSpeedFPS As Double
      Public ClubSpeedMPH As Double
      Public EffectiveLoft As Double
      Public AngleOfAttack As Double
      Public AngleOfFace As Double
      Public AngleOfPath As Double
      <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)>
      Public ValidScore As Char()
      Public PTI As Double
      Public LE As Double
      Public PPI As Double
      Public AvgDistance As Double
      <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)>
      Public SpinAlgorithm As Char()
      Public ProcessingTime As Double
      Public AbsDate As Integer
      Public HiResSeconds As Double
      Public DataFrame0Time As Double
      Public DataFrame1Time As Double
      Public Firm_Major As Integer
      Public Firm_Minor As Integer
      Public Firm_Fix As Integer
      Public Firm_Special As Integer
      Public Trigger_DefaultFlag As Integer
      Public Trigger_Level As Integer
      Public Trigger_Gain As Integer
      Public LensAlignment_XBot As Integer
      Public LensAlignment_YBot As Integer
      Public LensAlignment_XTop As Integer
      Public LensAlignment_YTop As Integer
      Public LensAlignment_DiamBot As Integer
      Public LensAlignment_DiamTop As Integer
      Public ImageNum As Integer
      Public Width As Integer
      Public Height As Integer
      Public BotBrightnessForeground As Integer
      Public BotBrightnessBackground As Integer
      Public BotBrightnessOverall As Integer
      Public BotFrameCount As Integer
      Public TopBrightnessForeground As Integer
      Public TopBrightnessBackground As Integer
      Public TopBrightnessOverall As Integer
      Public TopFrameCount As Integer
   End Class

   '
   ' Enumerated constants
   '
   Enum Cmd
      ''' <summary>
      ''' Command codes written to cmd start at 4096 (&amp;H1000); 4111, 4128 and 4129 are not
      ''' assigned.
      ''' </summary>
      VP_CMD_NONE = 4096
      VP_CMD_EXIT = 4097
      VP_CMD_CALIBRATE = 4098
      VP_CMD_READ_INI = 4099
      VP_CMD_READ_TRUELEVEL = 4100
      VP_CMD_SHOW = 4101
      VP_CMD_HIDE = 4102
      VP_CMD_SHOW_BASIC_BOT = 4103
      VP_CMD_SHOW_BASIC_TOP = 4104
      VP_CMD_SHOW_BASIC_COMP = 4105
      VP_CMD_SHOW_ADV = 4106
      VP_CMD_SHOW_MFG = 4107
      VP_CMD_FOCUS = 4108
      VP_CMD_FOCUS_CANCEL = 4109
      VP_CMD_WINDOW_POS = 4110
      VP_CMD_TLCAL_NORMAL = 4112
      VP_CMD_TLCAL_HANDLE = 4113
      VP_CMD_TLCAL_CONNDOWN = 4114
      VP_CMD_TLCAL_CONNUP = 4115
      VP_CMD_TLCAL_FACEDOWN = 4116
      VP_CMD_TLCAL_FACEUP = 4117
      VP_CMD_TLCAL_START = 4118
      VP_CMD_TLCAL_WRITE = 4119
      VP_CMD_RESET_FRAME_CNT = 4120
      VP_CMD_LOAD_IMAGE_FILE = 4121
      VP_CMD_PROCESS_CUR_IMAGE = 4122
      VP_CMD_GET_IMAGE = 4123
      VP_CMD_SET_TRIGGER = 4124
      VP_CMD_SHOW_SC = 4125
      VP_CMD_TRIGGERUNIT = 4126
      VP_CMD_SHOW_PRODCON = 4127
      VP_CMD_CLICK = 4130
   End Enum

   Enum Status
      VP_OPS_WAITING = &H2001    '// Alignment
      VP_OPS_TEE_OFF = 301
      VP_OPS_ANALYSIS_COMPLETE = 303
      VP_OPS_ANALYSIS_TERMINATED = 302
      VP_OPS_FOCUS_MODE = &H2005  ' // Alignment
      VP_OPS_VPRO_TOPIMAGEREADY = 201
      VP_OPS_VPRO_BOTTOMIMAGEREADY = 202
      VP_OPS_VPRO_COMPIMAGEREADY = 203
      VP_OPS_VPRO_ALLIMAGEREADY = 205
      VP_OPS_VPRO_CONNECTED = 305
      VP_OPS_VPRO_DISCONNECTED = 306
      VP_OPS_VPRO_FOCUSMODE_ENDED = 307
      VP_CALIBRATE_SUCCESS = 402
      VP_CALIBRATE_ERROR = 403
   End Enum

   ''' <summary>
   ''' Bit flags for the warnings field, so several can be set at once: 3 means VP_WARN_CONTRAST
   ''' plus VP_WARN_BALL_ILLUM, and 512 (1 &lt;&lt; 9) alone means VP_WARN_VANGLE.
   ''' </summary>
   Enum Warning
      VP_WARN_NONE = 0
      VP_WARN_CONTRAST = 1 << 0
      VP_WARN_BALL_ILLUM = 1 << 1
      VP_WARN_BALL_SIZE = 1 << 2
      VP_WARN_EDGE_QUALITY = 1 << 3
      VP_WARN_TOO_CLOSE = 1 << 4
      VP_WARN_TOO_FAR = 1 << 5
      VP_WARN_NO_PLANES = 1 << 6
      VP_WARN_LOW_PLANES = 1 << 7
      VP_WARN_SPEED = 1 << 8
      VP_WARN_VANGLE = 1 << 9
      VP_WARN_SANGLE = 1 << 10
   End Enum

   ''' <summary>
   ''' Error codes for err are numbered from &amp;H3000, so VP_ERR_NONE is &amp;H3000, and an err of
   ''' zero does not mean success.
   ''' </summary>
   Enum Errs
      VP_ERR_NONE = &H3000
      VP_ERR_NO_VECTORPRO = &H3001
      VP_ERR_INVALID_CAL = &H3002
      VP_ERR_CAL_NOT_READY = &H3003
      VP_ERR_INVALID_TL_CAL = &H3004
      VP_ERR_INVALID_IMAGE_FILE = &H3005
   End Enum

   Enum Connect
      VP_NOT_CONNECTED = 0
      VP_CONNECTED = 1
   End Enum

#End Region
   ' pre-defined constants
   Const INVALID_HANDLE_VALUE = -1
   Const PAGE_READWRITE = 4

   ' internal variables
   Private hMapping As IntPtr
   ''' <summary>
   ''' Address of the mapped view; it stays zero until StartFileMapping maps successfully, and every
   ''' read or write of the shared block checks it first.
   ''' </summary>
   Private pView As IntPtr

   ''' <summary>
   ''' Local copy of the block. PtrToStructure fills it in place and StructureToPtr writes it back,
   ''' so callers read fields here rather than from the view.
   ''' </summary>
   Public VectorProMem As SharedMemory = New SharedMemory()

   ''' <summary>
   ''' Last-seen counters; StartFileMapping seeds them from the block so values already present at
   ''' start are not treated as new.
   ''' </summary>
   Private ShotNumLast As Integer = 0
   Private UpdateNumLast As Integer = 0
   Private ImageNumLast As Integer = 0
   Private OpsLast As Integer = 0

   ''' <summary>
   ''' The initial value is replaced in New by the id RegisterWindowMessage returns.
   ''' </summary>
   Private msgId As Integer = -22 ' user message message identifier (VectorProIF)

   WithEvents tmrData As New Windows.Forms.Timer()
   ' events or other requests
   Event Mem_status_update(ByVal msg_OPS As String, ByVal TwoClick As Boolean)

   Friend showVPMsgs As Boolean = False

   ' ini file access
   Dim ini As New cFileIni.cFileIni

   ''' <summary>
   ''' Pushes the whole structure, not only these four fields, into the view, so every other field
   ''' goes back as it stood after the last poll.
   ''' </summary>
   Public Sub VectorProAction(ByVal Command As Cmd, Optional ByVal Param1 As Integer = 0, Optional ByVal Param2 As Integer = 0, Optional ByVal LoadPathFile As String = "")
      VectorProMem.cmd = Command
      VectorProMem.Param1 = Param1
      ' The padding makes paramStr exactly 128 characters to match SizeConst: a 10-character path
      ' gets 117 spaces and then the null. A path longer than 127 characters would give Space a
      ' negative count.
      VectorProMem.Param2 = Param2
      ' Pass path & filename here. Full path & filename string must be < 127 characters long
      VectorProMem.paramStr = LoadPathFile + Space(127 - Len(LoadPathFile)) & vbNullChar
      ' pView is zero until mapping succeeds. Until then the command is only stored in the local
      ' copy.
      If pView <> 0 Then
         Marshal.StructureToPtr(VectorProMem, pView, True)
      End If
   End Sub

   Public ReadOnly Property CurrCommand() As Integer
      Get
         ' Reads the local copy, so it reflects the shared block only as of the last poll or
         ' UpdateDataFromvpProcess call.
         CurrCommand = VectorProMem.cmd
      End Get
   End Property

   ''' <summary>
   ''' Size is only the maximum for a newly created mapping; an existing one keeps its own size. The
   ''' timer is enabled even if mapping failed, and polls then leave VectorProMem unchanged.
   ''' </summary>
   Sub StartFileMapping(Optional ByVal Size As Integer = 5414900)
      hMapping = CreateFileMapping(INVALID_HANDLE_VALUE, New IntPtr(0), PAGE_READWRITE, 0, _
         Size, "VectorProIF")
      ' Access &H2 is FILE_MAP_WRITE, which allows reading and writing. If this fails, pView is
      ' zero and the block is not read, so the counters are seeded from the local copy.
      pView = MapViewOfFile(hMapping, &H2, 0, 0, 0)
      If pView <> 0 Then
         Marshal.PtrToStructure(pView, VectorProMem)
      End If
      '
      ' set start counters
      '
      ShotNumLast = VectorProMem.ShotNum
      UpdateNumLast = VectorProMem.UpdateNum
      ImageNumLast = VectorProMem.ImageNum
      OpsLast = VectorProMem.ops
      '
      ' start monitoring it
      '
      tmrData.Enabled = True
   End Sub

   ''' <summary>
   ''' Pausing stops both the refresh of VectorProMem and the events; it does not unmap the view.
   ''' </summary>
   Public Property PollEnabled() As Boolean
      Get
         PollEnabled = tmrData.Enabled
      End Get
      Set(ByVal Value As Boolean)
         tmrData.Enabled = Value
      End Set
   End Property

   Sub New()

      ' The timer stays off until StartFileMapping enables it. RegisterWindowMessage returns the
      ' same id for "vpMsg" in every process that registers that string, and vpMsgId hands it out.
      tmrData.Enabled = False
      tmrData.Interval = 100
      ' get window message id to listen for
      msgId = RegisterWindowMessage("vpMsg")
      ' Val of the trimmed ShowVPMsgs value decides: a missing key, empty text, "0" or non-numeric
      ' text keeps messages hidden, while any non-zero number such as "1" shows them.
      Dim fIni As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Bratetec\VectorPro\VectorPro.ini"

      ' Display VP messages only if in INI says so
      showVPMsgs = IIf(Val(Trim(ini.GetIniKeyValue(fIni, "StartUp", "ShowVPMsgs", ""))) = 0, False, True)

      ' set up window to display review VP messages
      Dim msgForm As frmMsg = New frmMsg
      msgForm.SetRef(Me)
      If Not showVPMsgs Then
         ' Placing the form off-screen and then showing and hiding it makes it create its window
         ' without ever appearing.
         msgForm.Left = -2000
         msgForm.Top = -2000
         msgForm.Show()
         msgForm.Hide()
      Else
         msgForm.Left = 0
         msgForm.Top = 0
         msgForm.Width = 300
         msgForm.Height = 385
         msgForm.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
         msgForm.Show()
      End If

   End Sub


   ' The poll: re-reads the shared memory and passes on the engine's status when it changed
   ' or a shot (ShotNum) or its re-analysis (UpdateNum) moved on.
   Private Sub tmrData_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrData.Tick
      ' The block is copied first so the comparisons below see fresh values.
      UpdateDataFromvpProcess()
      ' Or here does not short-circuit, so all three tests run. Only OpsLast is updated on this
      ' path, and the shot counters move only in the analysis cases of Status_Update_Msg. So a
      ' changed ShotNum under any other ops value passes that ops again on later ticks.
      If VectorProMem.ops <> OpsLast Or VectorProMem.ShotNum <> ShotNumLast Or VectorProMem.UpdateNum <> UpdateNumLast Then
         OpsLast = VectorProMem.ops
         ' The Integer ops is passed as a Status; codes with no case there are ignored.
         Status_Update_Msg(VectorProMem.ops)
      End If
   End Sub


   Friend ReadOnly Property vpMsgId() As Integer
      Get
         vpMsgId = msgId
      End Get
   End Property


   ''' <summary>
   ''' Overwrites the local copy in place; it does nothing before a view exists.
   ''' </summary>
   Friend Sub UpdateDataFromvpProcess()

      If pView <> 0 Then
         Marshal.PtrToStructure(pView, VectorProMem)
      End If

   End Sub


   ''' <summary>
   ''' Turns a status code into a Mem_status_update event. VP_OPS_WAITING, VP_OPS_FOCUS_MODE,
   ''' VP_OPS_VPRO_COMPIMAGEREADY and any unlisted value raise nothing. TwoClick is False except in
   ''' one analysis-complete branch.
   ''' </summary>
   Friend Sub Status_Update_Msg(ByVal msg As Status)
      Dim TwoClick As Boolean = False

      Select Case msg
         Case Status.VP_OPS_TEE_OFF
            RaiseEvent Mem_status_update(Status.VP_OPS_TEE_OFF, TwoClick)

         Case Status.VP_OPS_ANALYSIS_COMPLETE
            ' VP_OPS_ANALYSIS_COMPLETE
            ShotNumLast = VectorProMem.ShotNum
            ' The block is re-read so the UpdateNum test below uses the latest value. TwoClick is
            ' True only when UpdateNum has risen past the recorded value: with UpdateNumLast 3 and
            ' UpdateNum 4 the event carries True, while 4 and 4, or a counter back at 0, carries
            ' False. Either way, UpdateNumLast takes the new value.
            If pView <> 0 Then
               Marshal.PtrToStructure(pView, VectorProMem)
            End If
            ' There is, the following answers to this question: What
            ' are we going to do with messages that have the same information?
            If UpdateNumLast < VectorProMem.UpdateNum Then
               TwoClick = True
               UpdateNumLast = VectorProMem.UpdateNum
               RaiseEvent Mem_status_update(Status.VP_OPS_ANALYSIS_COMPLETE, TwoClick)
               TwoClick = False
            Else
               UpdateNumLast = VectorProMem.UpdateNum
               RaiseEvent Mem_status_update(Status.VP_OPS_ANALYSIS_COMPLETE, TwoClick)
            End If

         ' Records both counters as seen, so neither shot counter alone triggers another report,
         ' and raises the event with TwoClick False.
         Case Status.VP_OPS_ANALYSIS_TERMINATED
            ' VP_OPS_ANALYSIS_TERMINATED
            ' done waiting to tee-off. no analysis done.
            ShotNumLast = VectorProMem.ShotNum
            UpdateNumLast = VectorProMem.UpdateNum
            RaiseEvent Mem_status_update(Status.VP_OPS_ANALYSIS_TERMINATED, TwoClick)

         Case Status.VP_CALIBRATE_ERROR
            ' tell form that there was an error in calibration
            RaiseEvent Mem_status_update(Status.VP_CALIBRATE_ERROR, TwoClick)
         Case Status.VP_CALIBRATE_SUCCESS
            RaiseEvent Mem_status_update(Status.VP_CALIBRATE_SUCCESS, TwoClick)
         Case Status.VP_OPS_VPRO_CONNECTED
            RaiseEvent Mem_status_update(Status.VP_OPS_VPRO_CONNECTED, TwoClick)

         Case Status.VP_OPS_VPRO_DISCONNECTED
            RaiseEvent Mem_status_update(Status.VP_OPS_VPRO_DISCONNECTED, TwoClick)

         Case Status.VP_OPS_VPRO_FOCUSMODE_ENDED
            RaiseEvent Mem_status_update(Status.VP_OPS_VPRO_FOCUSMODE_ENDED, TwoClick)

         Case Status.VP_OPS_VPRO_BOTTOMIMAGEREADY
            RaiseEvent Mem_status_update(Status.VP_OPS_VPRO_BOTTOMIMAGEREADY, TwoClick)

         Case Status.VP_OPS_VPRO_TOPIMAGEREADY
            RaiseEvent Mem_status_update(Status.VP_OPS_VPRO_TOPIMAGEREADY, TwoClick)

         Case Status.VP_OPS_VPRO_ALLIMAGEREADY
            RaiseEvent Mem_status_update(Status.VP_OPS_VPRO_ALLIMAGEREADY, TwoClick)
      End Select
   End Sub


End Class
