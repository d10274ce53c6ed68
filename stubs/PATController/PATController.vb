' Stand-in for the PAT-001 controller, a device that is not here. It reads the controller's
' commands on standard input, one a line, answers each with a line ending CR LF on standard
' output, and keeps the settings it is sent. Its serial number and firmware version can be given
' when it starts: PATController.exe [serial] [version], e.g. PATController.exe 0123456789 1.10.
Module PATController

    Sub Main(ByVal args() As String)
        Dim dSetting As New System.Collections.Generic.Dictionary(Of String, String)
        Dim sSerial As String = "0123456789"
        Dim sVer As String = "1.10"
        Dim lOffset As Long = 0
        Dim sLine As String
        Dim sKey As String
        Dim sValue As String
        Dim sReply As String

        If args.Length > 0 Then sSerial = args(0)
        If args.Length > 1 Then sVer = args(1)

        ' A controller's defaults. The program scales CR, CS and CT by CF and CC, so these give
        ' 350 mA, 175 mA and 20.
        For Each sKey In Split("D0=500 D1=5000 D2=200 J0=500 J1=500 J2=0 O0=500 O1=5000 O2=200 " &
                               "EP=1 EA=0 EF=1 EJ=1 IS=1 IF=1 MO=0 ML0=0 ML1=0 MD=0 MS=1 " &
                               "CF=480 CC=5 CR=729 CS=365 CT=4 CH=800 CL=100 MT=0 ED=0 EM=10")
            dSetting(Split(sKey, "=")(0)) = Split(sKey, "=")(1)
        Next

        sLine = Console.ReadLine()
        Do While sLine IsNot Nothing
            sReply = "NG"
            If sLine = "Z:IE0" Or sLine = "Z:UW" Then
                sReply = "OK"
            ElseIf sLine = "?:N" Then
                sReply = "PAT001"
            ElseIf sLine = "?:B" Then
                sReply = "110301"
            ElseIf sLine = "?:S" Then
                sReply = sSerial
            ElseIf sLine = "?:V" Then
                sReply = "Ver" & sVer
            ElseIf sLine = "?:-" Then
                sReply = "A"
            ElseIf sLine = "V:N" Then
                sReply = CStr(lOffset)
            ElseIf Left(sLine, 3) = "S:N" And IsNumeric(Mid(sLine, 4)) Then
                lOffset = CLng(Mid(sLine, 4))
                sReply = "OK"
            ElseIf Left(sLine, 2) = "?:" And dSetting.ContainsKey(Mid(sLine, 3)) Then
                sReply = dSetting(Mid(sLine, 3))
            ElseIf Left(sLine, 2) = "Z:" Then
                For Each sKey In dSetting.Keys
                    sValue = Mid(sLine, 3 + Len(sKey))
                    If Mid(sLine, 3, Len(sKey)) = sKey And IsNumeric(sValue) Then
                        dSetting(sKey) = CStr(CLng(sValue))
                        sReply = "OK"
                        Exit For
                    End If
                Next
            End If
            Console.Write(sReply & vbCrLf)
            sLine = Console.ReadLine()
        Loop
    End Sub

End Module
