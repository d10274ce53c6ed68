' Drives frmMain.SerialPort1 as a command-and-reply link. InitCom stores a port number and speed
' index, OpenCom applies them, opens the port and raises RTS/DTR, and CloseCom lowers both lines
' and closes it. SendCmdCom drains pending input, writes a CR/LF-terminated command through
' PutsCom and waits for one reply line through CommRead, retrying failed attempts. Module flags
' record whether the port is open and whether a complete line arrived. InitCom must run before
' OpenCom, because OpenCom reads only the stored values.
Imports System.IO.Ports

Module ComSupport
    Dim bComOpen As Boolean
    Dim iComNumber As Integer
    Dim iComSpeed As Integer
    Dim bComRxValid As Boolean
    Dim sRxBuff As String

    Function InitCom(ByRef ComPort As Short, ByRef ComSpeed As Short)
        ' Any open port is closed but not reopened, so OpenCom must be called again after changing
        ' settings.
        Call QuitCom()
        iComNumber = ComPort
        ' The stored index is one above the caller's value, so ComSpeed 0 selects 4800 baud and 3
        ' selects 38400. Values outside -1..3 match no case, and the port keeps its earlier
        ' settings.
        iComSpeed = ComSpeed + 1
        bComRxValid = False
        sRxBuff = ""
        Return Nothing
    End Function

    Function QuitCom()
        If (bComOpen) Then
            ' Close comm port
            CloseCom()
        End If
        Return Nothing
    End Function

    Function OpenCom() As Boolean
        Select Case iComSpeed
            Case 0
                frmMain.SerialPort1.BaudRate = 2400
                frmMain.SerialPort1.Parity = Parity.None
                frmMain.SerialPort1.DataBits = 8
                frmMain.SerialPort1.StopBits = StopBits.One
            Case 1
                frmMain.SerialPort1.BaudRate = 4800
                frmMain.SerialPort1.Parity = Parity.None
                frmMain.SerialPort1.DataBits = 8
                frmMain.SerialPort1.StopBits = StopBits.One
            Case 2
                frmMain.SerialPort1.BaudRate = 9600
                frmMain.SerialPort1.Parity = Parity.None
                frmMain.SerialPort1.DataBits = 8
                frmMain.SerialPort1.StopBits = StopBits.One
            Case 3
                frmMain.SerialPort1.BaudRate = 19200
                frmMain.SerialPort1.Parity = Parity.None
                frmMain.SerialPort1.DataBits = 8
                frmMain.SerialPort1.StopBits = StopBits.One
            Case 4
                frmMain.SerialPort1.BaudRate = 38400
                frmMain.SerialPort1.Parity = Parity.None
                frmMain.SerialPort1.DataBits = 8
                frmMain.SerialPort1.StopBits = StopBits.One
        End Select

        ' For example, iComNumber 3 gives the port name "COM3".
        frmMain.SerialPort1.PortName = "COM" & iComNumber


        ' Open comm port
        Try
            frmMain.SerialPort1.Open()
        Catch ex As Exception
            ' MainModule.iLangMode picks the caption language. On failure bComOpen is left
            ' unchanged and False is returned.
            If (MainModule.iLangMode = 0) Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, "PAT-001通信")
            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical, "PAT-001 LINK")
            End If
            Return (False)
        End Try

        ' Set open flag
        frmMain.SerialPort1.RtsEnable = True
        frmMain.SerialPort1.DtrEnable = True
        ' Bytes that arrived before the port was marked open are dropped, so they cannot be read
        ' as a reply.
        frmMain.SerialPort1.DiscardInBuffer()
        bComOpen = True
        Return True
    End Function

    Function CloseCom()
        ' Reset all ports to default state
        frmMain.SerialPort1.RtsEnable = False
        frmMain.SerialPort1.DtrEnable = False
        ' Close comm port
        frmMain.SerialPort1.Close()
        ' Reset open flag
        bComOpen = False
        Return Nothing
    End Function

    Function GetOpenStatusCom() As Boolean
        Return bComOpen
    End Function

    Function SendCmdCom(ByRef cmdstr As String, ByRef rcvstr As String) As Boolean
        Dim retcode As Boolean = False
        Dim trys As Short
        trys = 5
        ' Each failed send or read uses one of five tries. The result is that of the last attempt,
        ' and rcvstr keeps whatever CommRead stored, including partial text after a timeout.
        Do While ((Not retcode) And (trys <> 0))

            ' Clear RX queue
            Dim dumbstr As String
            dumbstr = " "
            ' ReadExisting is called until it returns an empty string, because a nonzero length
            ' counts as True.
            Do While (Len(dumbstr))
                dumbstr = frmMain.SerialPort1.ReadExisting
            Loop

            ' clear global comm variables
            bComRxValid = False
            rcvstr = ""

            ' Send command to controller
            retcode = PutsCom(cmdstr)

            ' If failed, bail (if no more trys to go)
            If (Not retcode) And (trys = 1) Then
                ' Because cmdstr is ByRef, a failed final send also empties the caller's variable.
                cmdstr = ""
            End If

            ' Get return
            If (retcode) Then
                retcode = GetsCom(rcvstr)
            End If

            ' If failed or error have more trys
            If (Not retcode) Then
                trys = trys - 1
            End If
        Loop

        Return retcode

    End Function

    Public Function PutsCom(ByRef str As String) As Boolean
        ' Write a CR/LF terminated string to the command port
        If (frmMain.SerialPort1.CtsHolding) Then
            frmMain.SerialPort1.Write(str & vbCr & vbLf)
            PutsCom = True
        Else
            PutsCom = False
        End If
        Return PutsCom
    End Function

    Public Function GetsCom(ByRef str As String) As Boolean
        GetsCom = CommRead(str)
    End Function

    Public Function IntHandlerCom()
        ' Read the buffer
        Try
            Dim newstr As String
            Dim char1 As String
            Dim waiting_lf As Boolean
            Dim x As Short

            newstr = frmMain.SerialPort1.ReadExisting()
            ' waiting_lf starts over on each call, so a CR and LF split across two reads does not
            ' set bComRxValid.
            waiting_lf = False

            For x = 1 To Len(newstr)
                char1 = Mid(newstr, x, 1)
                Select Case Asc(char1)
                    Case 13 ' <cr>
                        If Not (waiting_lf) Then
                            ' A second CR clears the wait, so CR CR LF does not mark a line.
                            waiting_lf = True
                        Else
                            waiting_lf = False
                        End If
                    Case 10 ' <lf>
                        If (waiting_lf) Then
                            bComRxValid = True
                        Else
                            waiting_lf = False
                        End If
                    Case 32 ' space
                    Case 8  ' <bs>
                    Case Else
                        ' Spaces, backspaces, CR and LF are dropped. For example, "A B" CR LF
                        ' appends "AB" and sets bComRxValid. In this module only InitCom clears
                        ' sRxBuff.
                        sRxBuff = sRxBuff & char1
                End Select

            Next x
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
        Return Nothing
    End Function

    Private Function sleep(ByRef iTime As Short)
        MainModule.iWaitTime = iTime
        ' Returns only after MainModule.iWaitTime becomes zero, and this loop never changes it.
        ' DoEvents keeps the form's events running meanwhile.
        Do While (MainModule.iWaitTime <> 0)
            System.Windows.Forms.Application.DoEvents()
        Loop
        Return Nothing
    End Function

    Public Function CommRead(ByRef Rcmd As String) As Boolean
        Dim bExitFlag = True
        ' Any runtime error jumps to ReadError and returns False, leaving Rcmd as last assigned.
        On Error GoTo ReadError
        Dim buff As String

        Dim newstr As String = Nothing
        Dim fStart As Double = Microsoft.VisualBasic.DateAndTime.Timer
        Do While (bExitFlag)
            buff = frmMain.SerialPort1.ReadExisting()
            If buff <> "" Then newstr = newstr & buff

            ' A reply counts as complete once CR/LF appears, and only the text before it is kept,
            ' so "OK" CR LF yields "OK". A bare CR/LF of length two is returned unchanged.
            If InStr(1, newstr, vbCrLf) <> 0 Then
                If Len(newstr) > 2 Then
                    newstr = Mid(newstr, 1, InStr(1, newstr, vbCrLf) - 1)
                End If
                Rcmd = newstr
                bExitFlag = False
            End If

            ' Timer starts again from 0 at midnight.
            If Microsoft.VisualBasic.DateAndTime.Timer < fStart Then fStart = fStart - 86400
            ' After five seconds without CR/LF, the partial text is returned with False. For
            ' example, with fStart 86399 and Timer 2 after midnight, fStart becomes -1 and the
            ' deadline is 4.
            If Microsoft.VisualBasic.DateAndTime.Timer > fStart + 5 Then
                Rcmd = newstr
                Return False
            End If
        Loop

        ' A complete line has been taken, so the flag set by IntHandlerCom is reset.
        If bComRxValid Then bComRxValid = False
        Return True
ReadError:
        Return False
    End Function

End Module
