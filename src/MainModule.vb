' Holds the program's shared state: mode flags, communication settings and every configuration and
' identity field of the connected unit. Main resets these to defaults, reads command-line options,
' then sets up the main form, starts its 20 ms timer, opens the serial port and sizes the fixed
' arrays in the file records. GetCmdLine has to run after the defaults are set and before the
' title is built and InitCom is called, because its options can change the language, extended mode
' and port.
Option Strict Off
Option Explicit On

Module MainModule
    Public Const PROG_VER As String = "Ver 2.01"
    Public Const PROG_VERMAJ As Integer = 2
    Public Const PROG_VERMIN As Integer = 0
    Public Const TARGET_VER As Double = 1.1
    Public Const PATFILE_EXT As String = "PAT"

    Public bSysModeLoad As Boolean
    Public bSysModeWrCheck As Boolean
    Public bSysModeSerCheck As Boolean
    ''' <summary>
    ''' 0 selects the Japanese texts and 1 the English ones.
    ''' </summary>
    Public iLangMode As Integer

    ''' <summary>
    ''' Port number from 1 to 16; a /COM option can replace it before the port is opened.
    ''' </summary>
    Public iDefComPort As Integer
    Public iDefComSpeed As Integer

    Public bSysFileLoad As Boolean
    Public sSysFileName As String

    Public bChgData As Boolean

    Public iComTime As Integer
    Public iWaitTime As Integer

    Public bExtMode As Boolean

    Public bPATValid As Boolean

    Public sPATName As String
    Public sPATSerial As String
    Public sPATVer As String
    Public fPATVer As Double
    Public sPATRev As String
    Public sPATBuild As String

    Public lPATDefSpeedMin As Long
    Public lPATDefSpeedMax As Long
    Public iPATDefSpeedTime As Integer

    Public lPATORGSpeedMin As Long
    Public lPATORGSpeedMax As Long
    Public iPATORGSpeedTime As Integer

    Public lPATJOGSpeedMin As Long
    Public lPATJOGSpeedMax As Long
    Public iPATJOGSpeedTime As Integer

    Public bPATStartPower As Boolean
    Public bPATAutoPower As Boolean
    Public bPATEMGStopMode As Boolean
    Public bPATExtJOG As Boolean
    Public bPATAutoCfgMode As Boolean

    Public iPATSIOSpeed As Integer
    Public bPATSIOFlow As Boolean

    Public iPATORGMode As Integer
    Public lPATORGOffset As Long
    ''' <summary>
    ''' Upper bound 1 gives two elements, indexes 0 and 1.
    ''' </summary>
    Public iPATLSMode(1) As Integer

    Public bPATDIRMode As Boolean

    Public iPATMotSplit As Integer
    Public iPATMotRun As Integer
    Public iPATMotStop As Integer
    Public iPATMotTime As Integer
    Public iPATMotRunLimit As Integer
    Public iPATMotStopLimit As Integer
    Public iPATMotFactor As Integer
    ''' <summary>
    ''' Declared without a type, so under Option Strict Off it is an Object.
    ''' </summary>
    Public iPATMotTFactor

    Public bPATStageMode As Boolean
    Public bPATJDialMode As Boolean
    Public iPATJDialPulse As Integer

    Sub Main()
        Dim str As String

        bPATValid = False
        Call InitPATConfig()
        Call InitPATID()

        bSysModeLoad = False
        bSysModeWrCheck = True
        bSysModeSerCheck = True

        iLangMode = 0

        bSysFileLoad = False
        sSysFileName = ""

        bChgData = False

        bExtMode = False

        iDefComPort = 1             'COM1
        iDefComSpeed = 1            'Hi

        ' Runs after iLangMode and bExtMode are reset, so the options override those defaults.
        Call GetCmdLine()

        If iLangMode = 0 Then
            str = "PAT-001 設定プログラム  "
        Else
            str = "PAT-001 Configuration  "
        End If
        frmMain.Text = str & PROG_VER & "  Copyright (c) 2004-2011  Example Devices CO.,LTD."
        frmMain.mnuFileClose.Enabled = False
        frmMain.mnuFileSave.Enabled = False
        frmMain.DispStatusMsg(0)

        iComTime = 0
        iWaitTime = 0

        '通信用タイマ
        frmMain.Timer1.Interval = 20
        frmMain.Timer1.Enabled = True

        '通信を初期化
        Call InitCom(iDefComPort, iDefComSpeed)

        ' ReDim takes upper bounds, so sIDMsg gets 6 elements, sPATSerial 17 and sComment 64.
        ReDim FileModule.rHeader.sIDMsg(5)
        ReDim FileModule.rHeader.sPATSerial(16)
        ReDim FileModule.rHeader.sComment(63)
        ReDim FileModule.rHeader.cRSV(19)
        ReDim FileModule.rPATCfg.cRSV(47)
        ReDim FileModule.rStageCfg.iLSMode(1)
        ReDim FileModule.rStageCfg.cRSV(9)

    End Sub

    Sub GetCmdLine()
        Dim str As String
        Dim sLine As String
        Dim cmdStr As String
        Dim n As Long

        ' Uppercasing makes options case-insensitive, so "/l:e" works the same as "/L:E".
        sLine = UCase(Command())
        cmdStr = ""
        For n = 1 To Len(sLine)
            str = Mid(sLine, n, 1)

            ' A slash starts a new token and drops any unfinished one, so "/EXT/L:E" yields only
            ' "/L:E". Characters outside a token are ignored.
            If str = "/" Then
                cmdStr = "/"
            ElseIf Left(cmdStr, 1) = "/" Then
                '全角
                If str = "　" Or str = " " Then
                    Call OptionCmd(cmdStr)
                    cmdStr = ""
                Else
                    cmdStr = cmdStr & str
                End If
            End If
        Next

        ' The last token has no trailing space, so it is handled here.
        If Left(cmdStr, 1) = "/" Then
            Call OptionCmd(cmdStr)
        End If
    End Sub

    Sub OptionCmd(ByVal str As String)
        Dim nPort As Integer

        ' Tab labels use the language set at the time /EXT is read, so "/EXT /L:E" gives Japanese
        ' labels. Any other option blanks the labels while extended mode is off.
        If str = "/EXT" Then
            bExtMode = True
            If iLangMode = 1 Then
                frmMain.TabPage4.Text = "EXTEND 1/2"
                frmMain.TabPage5.Text = "EXTEND 2/2"
            Else
                frmMain.TabPage4.Text = "拡張設定１"
                frmMain.TabPage5.Text = "拡張設定２"
            End If
        ElseIf bExtMode = False Then
            frmMain.TabPage4.Text = ""
            frmMain.TabPage5.Text = ""
        End If
        ' Accepts one or two digits: "/COM:12" has length 7 and gives 12. A value outside 1 to 16,
        ' or text that Val reads as 0, keeps the current port.
        If Left(str, 5) = "/COM:" And (Len(str) = 6 Or Len(str) = 7) Then
            nPort = Val(Mid(str, 6, Len(str) - 5))
            If nPort >= 1 And nPort <= 16 Then
                iDefComPort = nPort
            End If
        End If

        If str = "/L:E" Then
            iLangMode = 1
        End If

    End Sub

    Sub InitPATID()
        ' Resets the identity to placeholder text and the version to zero.
        sPATName = "xxxxxxxxxxxxxxxx"
        sPATSerial = "xxxxxxxxxx"
        sPATVer = "x.xx"
        fPATVer = 0
    End Sub

    ''' <summary>
    ''' Loads the default configuration values into the shared fields; Main calls it at startup,
    ''' before any port or file is used.
    ''' </summary>
    Sub InitPATConfig()

        lPATDefSpeedMin = 500
        lPATDefSpeedMax = 5000
        iPATDefSpeedTime = 200

        lPATORGSpeedMin = 500
        lPATORGSpeedMax = 5000
        iPATORGSpeedTime = 200

        bPATEMGStopMode = True
        bPATStartPower = True
        bPATAutoPower = False
        bPATExtJOG = True

        lPATJOGSpeedMin = 500
        lPATJOGSpeedMax = 500
        iPATJOGSpeedTime = 0

        bPATAutoCfgMode = False

        iPATSIOSpeed = 1
        bPATSIOFlow = True

        iPATORGMode = 0
        lPATORGOffset = 0
        iPATLSMode(0) = 0
        iPATLSMode(1) = 0

        bPATDIRMode = False

        iPATMotSplit = 1
        iPATMotRun = 350
        iPATMotStop = 175
        iPATMotTime = 20
        iPATMotRunLimit = 800
        iPATMotStopLimit = 100
        iPATMotFactor = 480
        iPATMotTFactor = 5

        bPATStageMode = False
        bPATJDialMode = False
        iPATJDialPulse = 10
    End Sub

End Module
